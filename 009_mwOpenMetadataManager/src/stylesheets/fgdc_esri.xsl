<?xml version="1.0" encoding="UTF-8"?>
<!-- FGDC ESRI: the record in three parts, Description, Spatial and Attributes, with links between
     them; the attributes of each entity type in a table. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform">
  <xsl:output method="html" encoding="UTF-8"/>

  <xsl:template match="/metadata">
    <html>
      <head><title><xsl:value-of select="idinfo/citation/citeinfo/title"/></title></head>
      <body>
        <h1><xsl:value-of select="idinfo/citation/citeinfo/title"/></h1>
        <p><a href="#Description">Description</a> | <a href="#Spatial">Spatial</a> | <a href="#Attributes">Attributes</a></p>

        <a name="Description"/>
        <h2>Description</h2>
        <p><b>Abstract:</b><xsl:text> </xsl:text><xsl:value-of select="idinfo/descript/abstract"/></p>
        <p><b>Purpose:</b><xsl:text> </xsl:text><xsl:value-of select="idinfo/descript/purpose"/></p>
        <dl><xsl:apply-templates select="idinfo/*[not(self::descript or self::spdom)] | dataqual | distinfo | metainfo"/></dl>

        <a name="Spatial"/>
        <h2>Spatial</h2>
        <table border="1" cellpadding="4">
          <tr><th>West</th><th>East</th><th>North</th><th>South</th></tr>
          <tr>
            <td><xsl:value-of select="idinfo/spdom/bounding/westbc"/></td>
            <td><xsl:value-of select="idinfo/spdom/bounding/eastbc"/></td>
            <td><xsl:value-of select="idinfo/spdom/bounding/northbc"/></td>
            <td><xsl:value-of select="idinfo/spdom/bounding/southbc"/></td>
          </tr>
        </table>
        <dl><xsl:apply-templates select="idinfo/spdom/dsgpoly | spdoinfo | spref"/></dl>

        <a name="Attributes"/>
        <h2>Attributes</h2>
        <xsl:for-each select="eainfo/detailed">
          <h3><xsl:value-of select="enttyp/enttypl"/></h3>
          <p><xsl:value-of select="enttyp/enttypd"/></p>
          <table border="1" cellpadding="4">
            <tr><th>Attribute</th><th>Definition</th><th>Source</th><th>Details</th></tr>
            <xsl:for-each select="attr">
              <tr>
                <td><xsl:value-of select="attrlabl"/></td>
                <td><xsl:value-of select="attrdef"/></td>
                <td><xsl:value-of select="attrdefs"/></td>
                <td><dl><xsl:apply-templates select="*[not(self::attrlabl or self::attrdef or self::attrdefs)]"/></dl></td>
              </tr>
            </xsl:for-each>
          </table>
        </xsl:for-each>
        <xsl:for-each select="eainfo/overview">
          <p><xsl:value-of select="eaover"/></p>
          <xsl:for-each select="eadetcit"><p><i><xsl:value-of select="."/></i></p></xsl:for-each>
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
</xsl:stylesheet>
