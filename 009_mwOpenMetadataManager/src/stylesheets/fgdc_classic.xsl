<?xml version="1.0" encoding="UTF-8"?>
<!-- FGDC Classic: a numbered table of contents linked to the sections, then each section as an
     indented outline of its elements, each ending with a link back to the top. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform">
  <xsl:output method="html" encoding="UTF-8"/>

  <xsl:template match="/metadata">
    <html>
      <head><title><xsl:value-of select="idinfo/citation/citeinfo/title"/></title></head>
      <body>
        <a name="Top"/>
        <h1><xsl:value-of select="idinfo/citation/citeinfo/title"/></h1>
        <ol>
          <xsl:for-each select="*">
            <li><a href="#{generate-id()}"><xsl:apply-templates select="." mode="name"/></a></li>
          </xsl:for-each>
        </ol>
        <xsl:for-each select="*">
          <hr/>
          <a name="{generate-id()}"/>
          <h2><xsl:value-of select="position()"/>. <xsl:apply-templates select="." mode="name"/></h2>
          <ul><xsl:apply-templates select="*"/></ul>
          <p><a href="#Top">Back to Top</a></p>
        </xsl:for-each>
      </body>
    </html>
  </xsl:template>

  <xsl:template match="*">
    <li>
      <i><xsl:value-of select="name()"/>:</i>
      <xsl:text> </xsl:text>
      <xsl:if test="not(*)"><xsl:value-of select="."/></xsl:if>
      <xsl:if test="*"><ul><xsl:apply-templates select="*"/></ul></xsl:if>
    </li>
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
