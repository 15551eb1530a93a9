<?xml version="1.0" encoding="UTF-8"?>
<!-- FGDC Geography Network: a catalogue entry, the title and abstract over a table of the facts a
     searcher weighs (who, when, where, what about, how to get it), then the full record. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform">
  <xsl:output method="html" encoding="UTF-8"/>

  <xsl:template match="/metadata">
    <html>
      <head><title><xsl:value-of select="idinfo/citation/citeinfo/title"/></title></head>
      <body>
        <table width="100%" bgcolor="#336699"><tr><td>
          <font color="white" size="5"><b><xsl:value-of select="idinfo/citation/citeinfo/title"/></b></font>
        </td></tr></table>
        <p><xsl:value-of select="idinfo/descript/abstract"/></p>
        <table border="1" cellpadding="4">
          <tr><th align="left">Publisher</th><td><xsl:value-of select="idinfo/citation/citeinfo/pubinfo/publish"/></td></tr>
          <tr><th align="left">Publication date</th><td><xsl:value-of select="idinfo/citation/citeinfo/pubdate"/></td></tr>
          <tr><th align="left">Contact</th><td><xsl:value-of select="idinfo/ptcontac/cntinfo/*/cntorg"/></td></tr>
          <tr><th align="left">Theme keywords</th><td><xsl:for-each select="idinfo/keywords/theme/themekey"><xsl:value-of select="."/>; </xsl:for-each></td></tr>
          <tr><th align="left">Place keywords</th><td><xsl:for-each select="idinfo/keywords/place/placekey"><xsl:value-of select="."/>; </xsl:for-each></td></tr>
          <tr>
            <th align="left">Extent</th>
            <td>West <xsl:value-of select="idinfo/spdom/bounding/westbc"/>,
              East <xsl:value-of select="idinfo/spdom/bounding/eastbc"/>,
              North <xsl:value-of select="idinfo/spdom/bounding/northbc"/>,
              South <xsl:value-of select="idinfo/spdom/bounding/southbc"/></td>
          </tr>
          <tr><th align="left">Online</th><td><xsl:for-each select="idinfo/citation/citeinfo/onlink"><a href="{.}"><xsl:value-of select="."/></a><br/></xsl:for-each></td></tr>
          <tr><th align="left">Access constraints</th><td><xsl:value-of select="idinfo/accconst"/></td></tr>
          <tr><th align="left">Use constraints</th><td><xsl:value-of select="idinfo/useconst"/></td></tr>
        </table>
        <h2>Full Metadata</h2>
        <xsl:for-each select="*">
          <h3><xsl:apply-templates select="." mode="name"/></h3>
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
