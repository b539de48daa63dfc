-- Radio: the internet radio stations, for SQLite (the OleDb stand-in in stubs/OleDb/ runs this script
-- when |DataDirectory|\Radio.mdb is missing). Read by position: name, location, format, website, uri.
CREATE TABLE station (
  name TEXT COLLATE NOCASE, location TEXT COLLATE NOCASE, format TEXT COLLATE NOCASE,
  website TEXT COLLATE NOCASE, uri TEXT COLLATE NOCASE);

-- The Radio tab lists the genres (format) of the stations there are, so it needs one to start with.
INSERT INTO station (name, location, format, website, uri)
  VALUES ('SomaFM Groove Salad', 'San Francisco', 'Ambient', 'https://somafm.com/groovesalad/', 'https://ice1.somafm.com/groovesalad-128-mp3');
