<?xml version="1.0" encoding="utf-8"?>
<!-- Shows an RSS 2.0 (or 0.9x) feed as one HTML page: the channel, then every item. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform">
  <xsl:output method="html" encoding="utf-8" indent="yes"/>

  <xsl:template match="/">
    <html>
      <head>
        <title><xsl:value-of select="rss/channel/title"/></title>
        <style type="text/css">
          body { font-family: Verdana, Arial, sans-serif; font-size: 10pt; margin: 10px; }
          h1 { font-size: 16pt; }
          h2 { font-size: 12pt; margin: 16px 0 2px 0; }
          .date { font-size: 8pt; color: #777777; }
        </style>
      </head>
      <body>
        <xsl:apply-templates select="rss/channel"/>
      </body>
    </html>
  </xsl:template>

  <xsl:template match="channel">
    <h1><a href="{link}"><xsl:value-of select="title"/></a></h1>
    <p><xsl:value-of select="description" disable-output-escaping="yes"/></p>
    <xsl:for-each select="item">
      <h2><a href="{link}"><xsl:value-of select="title"/></a></h2>
      <div class="date"><xsl:value-of select="author"/><xsl:text> </xsl:text><xsl:value-of select="pubDate"/></div>
      <div><xsl:value-of select="description" disable-output-escaping="yes"/></div>
    </xsl:for-each>
  </xsl:template>
</xsl:stylesheet>
