<?xml version="1.0" encoding="UTF-8"?>
<!-- FGDC Default: the record's title, then each section under its name, with every element under
     its parent in the order of the file. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform">
  <xsl:output method="html" encoding="UTF-8"/>

  <xsl:template match="/metadata">
    <html>
      <head><title><xsl:value-of select="idinfo/citation/citeinfo/title"/></title></head>
      <body>
        <h1><xsl:value-of select="idinfo/citation/citeinfo/title"/></h1>
        <xsl:for-each select="*">
          <h2><xsl:apply-templates select="." mode="name"/></h2>
          <dl><xsl:apply-templates select="*"/></dl>
        </xsl:for-each>
      </body>
    </html>
  </xsl:template>

  <xsl:template match="*">
    <dt><b><xsl:value-of select="name()"/></b></dt>
    <dd>
      <xsl:if test="not(*)"><xsl:value-of select="."/></xsl:if>
      <xsl:if test="*"><dl><xsl:apply-templates select="*"/></dl></xsl:if>
    </dd>
  </xsl:template>

  <xsl:template match="idinfo" mode="name">Identification Information</xsl:template>
  <xsl:template match="dataqual" mode="name">Data Quality Information</xsl:template>
  <xsl:template match="spdoinfo" mode="name">Spatial Data Organization Information</xsl:template>
  <xsl:template match="spref" mode="name">Spatial Reference Information</xsl:template>
  <xsl:template match="eainfo" mode="name">Entity and Attribute Information</xsl:template>
  <xsl:template match="distinfo" mode="name">Distribution Information</xsl:template>
  <xsl:template match="metainfo" mode="name">Metadata Reference Information</xsl:template>
  <xsl:template match="*" mode="name"><xsl:value-of select="name()"/></xsl:template>
</xsl:stylesheet>
