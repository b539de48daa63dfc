<?xml version="1.0" encoding="utf-8"?>
<!-- Turns an Atom feed (1.0 or 0.3) into RSS 2.0: feed -> channel, entry -> item. -->
<xsl:stylesheet version="1.0"
    xmlns:xsl="http://www.w3.org/1999/XSL/Transform"
    xmlns:a="http://www.w3.org/2005/Atom"
    xmlns:a03="http://purl.org/atom/ns#"
    exclude-result-prefixes="a a03">
  <xsl:output method="xml" encoding="utf-8" indent="yes"/>

  <xsl:template match="/">
    <rss version="2.0">
      <xsl:apply-templates select="a:feed | a03:feed"/>
    </rss>
  </xsl:template>

  <xsl:template match="a:feed | a03:feed">
    <channel>
      <title><xsl:value-of select="a:title | a03:title"/></title>
      <link><xsl:call-template name="link"/></link>
      <description><xsl:value-of select="a:subtitle | a03:tagline"/></description>
      <xsl:if test="a:updated | a03:modified">
        <lastBuildDate><xsl:value-of select="a:updated | a03:modified"/></lastBuildDate>
      </xsl:if>
      <xsl:if test="a:rights | a03:copyright">
        <copyright><xsl:value-of select="a:rights | a03:copyright"/></copyright>
      </xsl:if>
      <xsl:if test="a:logo | a:icon">
        <image>
          <url><xsl:value-of select="(a:logo | a:icon)[1]"/></url>
          <title><xsl:value-of select="a:title"/></title>
          <link><xsl:call-template name="link"/></link>
        </image>
      </xsl:if>
      <xsl:apply-templates select="a:entry | a03:entry"/>
    </channel>
  </xsl:template>

  <xsl:template match="a:entry | a03:entry">
    <item>
      <title><xsl:value-of select="a:title | a03:title"/></title>
      <link><xsl:call-template name="link"/></link>
      <description>
        <xsl:choose>
          <xsl:when test="a:content | a03:content"><xsl:value-of select="(a:content | a03:content)[1]"/></xsl:when>
          <xsl:otherwise><xsl:value-of select="(a:summary | a03:summary)[1]"/></xsl:otherwise>
        </xsl:choose>
      </description>
      <xsl:if test="a:author/a:name | a03:author/a03:name">
        <author><xsl:value-of select="(a:author/a:name | a03:author/a03:name)[1]"/></author>
      </xsl:if>
      <xsl:for-each select="a:category">
        <category><xsl:value-of select="@term"/></category>
      </xsl:for-each>
      <xsl:if test="a:id | a03:id">
        <guid isPermaLink="false"><xsl:value-of select="a:id | a03:id"/></guid>
      </xsl:if>
      <xsl:if test="a:published | a:updated | a03:issued | a03:modified">
        <pubDate><xsl:value-of select="(a:published | a:updated | a03:issued | a03:modified)[1]"/></pubDate>
      </xsl:if>
    </item>
  </xsl:template>

  <!-- The alternate link (or the first link without rel) of the current feed or entry. -->
  <xsl:template name="link">
    <xsl:choose>
      <xsl:when test="a:link[@rel='alternate'] | a03:link[@rel='alternate']">
        <xsl:value-of select="(a:link[@rel='alternate'] | a03:link[@rel='alternate'])[1]/@href"/>
      </xsl:when>
      <xsl:when test="a:link[not(@rel)] | a03:link[not(@rel)]">
        <xsl:value-of select="(a:link[not(@rel)] | a03:link[not(@rel)])[1]/@href"/>
      </xsl:when>
      <xsl:otherwise>
        <xsl:value-of select="(a:link | a03:link)[1]/@href"/>
      </xsl:otherwise>
    </xsl:choose>
  </xsl:template>
</xsl:stylesheet>
