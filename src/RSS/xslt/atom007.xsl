<?xml version="1.0" encoding="utf-8"?>
<!-- Shows an Atom feed (1.0 or 0.3) as one HTML page: the feed, then every entry. -->
<xsl:stylesheet version="1.0"
    xmlns:xsl="http://www.w3.org/1999/XSL/Transform"
    xmlns:a="http://www.w3.org/2005/Atom"
    xmlns:a03="http://purl.org/atom/ns#"
    exclude-result-prefixes="a a03">
  <xsl:output method="html" encoding="utf-8" indent="yes"/>

  <xsl:template match="/">
    <html>
      <head>
        <title><xsl:value-of select="a:feed/a:title | a03:feed/a03:title"/></title>
        <style type="text/css">
          body { font-family: Verdana, Arial, sans-serif; font-size: 10pt; margin: 10px; }
          h1 { font-size: 16pt; }
          h2 { font-size: 12pt; margin: 16px 0 2px 0; }
          .date { font-size: 8pt; color: #777777; }
        </style>
      </head>
      <body>
        <xsl:apply-templates select="a:feed | a03:feed"/>
      </body>
    </html>
  </xsl:template>

  <xsl:template match="a:feed | a03:feed">
    <h1><a href="{(a:link[not(@rel) or @rel='alternate'] | a03:link[not(@rel) or @rel='alternate'])[1]/@href}"><xsl:value-of select="a:title | a03:title"/></a></h1>
    <p><xsl:value-of select="a:subtitle | a03:tagline"/></p>
    <xsl:for-each select="a:entry | a03:entry">
      <h2><a href="{(a:link[not(@rel) or @rel='alternate'] | a03:link[not(@rel) or @rel='alternate'])[1]/@href}"><xsl:value-of select="a:title | a03:title"/></a></h2>
      <div class="date">
        <xsl:value-of select="(a:author/a:name | a03:author/a03:name)[1]"/>
        <xsl:text> </xsl:text>
        <xsl:value-of select="(a:updated | a:published | a03:modified | a03:issued)[1]"/>
      </div>
      <div>
        <xsl:choose>
          <xsl:when test="a:content | a03:content"><xsl:value-of select="(a:content | a03:content)[1]" disable-output-escaping="yes"/></xsl:when>
          <xsl:otherwise><xsl:value-of select="(a:summary | a03:summary)[1]" disable-output-escaping="yes"/></xsl:otherwise>
        </xsl:choose>
      </div>
    </xsl:for-each>
  </xsl:template>
</xsl:stylesheet>
