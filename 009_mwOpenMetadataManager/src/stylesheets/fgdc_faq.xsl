<?xml version="1.0" encoding="UTF-8"?>
<!-- FGDC FAQ: the record as questions a reader asks about a data set, each answered by the
     elements that tell it. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform">
  <xsl:output method="html" encoding="UTF-8"/>

  <xsl:template match="/metadata">
    <html>
      <head><title><xsl:value-of select="idinfo/citation/citeinfo/title"/></title></head>
      <body>
        <h1><xsl:value-of select="idinfo/citation/citeinfo/title"/></h1>
        <h2>1. What does this data set describe?</h2>
        <dl>
          <dt><b>Title:</b></dt><dd><xsl:value-of select="idinfo/citation/citeinfo/title"/></dd>
          <dt><b>Abstract:</b></dt><dd><xsl:value-of select="idinfo/descript/abstract"/></dd>
          <xsl:apply-templates select="idinfo/descript/supplinf | idinfo/keywords/theme"/>
        </dl>
        <h3>a. How should this data set be cited?</h3>
        <dl><xsl:apply-templates select="idinfo/citation"/></dl>
        <h3>b. What geographic area does the data set cover?</h3>
        <dl><xsl:apply-templates select="idinfo/spdom | idinfo/keywords/place"/></dl>
        <h3>c. What does it look like?</h3>
        <dl><xsl:apply-templates select="idinfo/browse"/></dl>
        <h3>d. Does the data set describe conditions during a particular time period?</h3>
        <dl><xsl:apply-templates select="idinfo/timeperd | idinfo/status"/></dl>
        <h3>e. What is the general form of this data set?</h3>
        <dl><xsl:apply-templates select="spdoinfo"/></dl>
        <h3>f. How does the data set represent geographic features?</h3>
        <dl><xsl:apply-templates select="spref"/></dl>
        <h3>g. How does the data set describe geographic features?</h3>
        <dl><xsl:apply-templates select="eainfo"/></dl>
        <h2>2. Who produced the data set?</h2>
        <dl><xsl:apply-templates select="idinfo/citation/citeinfo/origin | idinfo/datacred | idinfo/ptcontac"/></dl>
        <h2>3. Why was the data set created?</h2>
        <dl><xsl:apply-templates select="idinfo/descript/purpose"/></dl>
        <h2>4. How was the data set created?</h2>
        <dl><xsl:apply-templates select="dataqual/lineage"/></dl>
        <h2>5. How reliable are the data; what problems remain in the data set?</h2>
        <dl><xsl:apply-templates select="dataqual/*[not(self::lineage)]"/></dl>
        <h2>6. How can someone get a copy of the data set?</h2>
        <dl><xsl:apply-templates select="idinfo/accconst | idinfo/useconst | distinfo"/></dl>
        <h2>7. Who wrote the metadata?</h2>
        <dl><xsl:apply-templates select="metainfo"/></dl>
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
