Partial Class frmPlanarEncoding
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeAlbersToAlaskaStereographicLayout()
        '
        'txtbxMillerLongCM
        '
        Me.txtbxMillerLongCM.Size = New System.Drawing.Size(429, 20)
        Me.txtbxMillerLongCM.TabIndex = 101
        '
        'lblMillerLongCM
        '
        Me.lblMillerLongCM.Location = New System.Drawing.Point(8, 20)
        Me.lblMillerLongCM.Name = "lblMillerLongCM"
        Me.lblMillerLongCM.Size = New System.Drawing.Size(171, 19)
        Me.lblMillerLongCM.TabIndex = 100
        Me.lblMillerLongCM.Text = "Longitude of Central Meridian:"
        '
        'grpbxModifiedStereographicforAlaska
        '
        Me.grpbxModifiedStereographicforAlaska.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxModifiedStereographicforAlaska.Controls.Add(Me.txtbxModifiedStereoFalseNorthing)
        Me.grpbxModifiedStereographicforAlaska.Controls.Add(Me.lblModifiedStereoFalseNorthing)
        Me.grpbxModifiedStereographicforAlaska.Controls.Add(Me.txtbxModifiedStereoFalseEasting)
        Me.grpbxModifiedStereographicforAlaska.Controls.Add(Me.lblModifiedStereoFalseEasting)
        Me.grpbxModifiedStereographicforAlaska.Location = New System.Drawing.Point(12, 36)
        Me.grpbxModifiedStereographicforAlaska.Name = "grpbxModifiedStereographicforAlaska"
        Me.grpbxModifiedStereographicforAlaska.Size = New System.Drawing.Size(609, 70)
        Me.grpbxModifiedStereographicforAlaska.TabIndex = 115
        Me.grpbxModifiedStereographicforAlaska.TabStop = False
        Me.grpbxModifiedStereographicforAlaska.Text = "Modified Stereographic for Alaska"
        '
        'txtbxModifiedStereoFalseNorthing
        '
        Me.txtbxModifiedStereoFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxModifiedStereoFalseNorthing.Location = New System.Drawing.Point(171, 42)
        Me.txtbxModifiedStereoFalseNorthing.Name = "txtbxModifiedStereoFalseNorthing"
        Me.txtbxModifiedStereoFalseNorthing.Size = New System.Drawing.Size(429, 20)
        Me.txtbxModifiedStereoFalseNorthing.TabIndex = 109
        '
        'lblModifiedStereoFalseNorthing
        '
        Me.lblModifiedStereoFalseNorthing.Location = New System.Drawing.Point(8, 45)
        Me.lblModifiedStereoFalseNorthing.Name = "lblModifiedStereoFalseNorthing"
        Me.lblModifiedStereoFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblModifiedStereoFalseNorthing.TabIndex = 108
        Me.lblModifiedStereoFalseNorthing.Text = "False Northing:"
        '
        'txtbxModifiedStereoFalseEasting
        '
        Me.txtbxModifiedStereoFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxModifiedStereoFalseEasting.Location = New System.Drawing.Point(171, 17)
        Me.txtbxModifiedStereoFalseEasting.Name = "txtbxModifiedStereoFalseEasting"
        Me.txtbxModifiedStereoFalseEasting.Size = New System.Drawing.Size(429, 20)
        Me.txtbxModifiedStereoFalseEasting.TabIndex = 107
        '
        'lblModifiedStereoFalseEasting
        '
        Me.lblModifiedStereoFalseEasting.Location = New System.Drawing.Point(8, 20)
        Me.lblModifiedStereoFalseEasting.Name = "lblModifiedStereoFalseEasting"
        Me.lblModifiedStereoFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblModifiedStereoFalseEasting.TabIndex = 106
        Me.lblModifiedStereoFalseEasting.Text = "False Easting:"
        '
        'grpbxMercator
        '
        Me.grpbxMercator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxMercator.Controls.Add(Me.txtbxMercFalseNorthing)
        Me.grpbxMercator.Controls.Add(Me.lblMercFalseNorthing)
        Me.grpbxMercator.Controls.Add(Me.txtbxlMercFalseEasting)
        Me.grpbxMercator.Controls.Add(Me.lblMercFalseEasting)
        Me.grpbxMercator.Controls.Add(Me.txtbxMercLongCM)
        Me.grpbxMercator.Controls.Add(Me.lblMercLongCM)
        Me.grpbxMercator.Controls.Add(Me.txtbxMercStandardParallelOrScaleAtEquator)
        Me.grpbxMercator.Controls.Add(Me.lblMercStandardParallelOrScaleAtEquator)
        Me.grpbxMercator.Controls.Add(Me.rdobtnMercScaleFactorAtEquator)
        Me.grpbxMercator.Controls.Add(Me.rdobtnMercStandardParallel)
        Me.grpbxMercator.Location = New System.Drawing.Point(12, 36)
        Me.grpbxMercator.Name = "grpbxMercator"
        Me.grpbxMercator.Size = New System.Drawing.Size(609, 114)
        Me.grpbxMercator.TabIndex = 114
        Me.grpbxMercator.TabStop = False
        Me.grpbxMercator.Text = "Mercator"
        '
        'txtbxMercFalseNorthing
        '
        Me.txtbxMercFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxMercFalseNorthing.Location = New System.Drawing.Point(307, 88)
        Me.txtbxMercFalseNorthing.Name = "txtbxMercFalseNorthing"
        Me.txtbxMercFalseNorthing.Size = New System.Drawing.Size(292, 20)
        Me.txtbxMercFalseNorthing.TabIndex = 93
        '
        'lblMercFalseNorthing
        '
        Me.lblMercFalseNorthing.Location = New System.Drawing.Point(149, 91)
        Me.lblMercFalseNorthing.Name = "lblMercFalseNorthing"
        Me.lblMercFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblMercFalseNorthing.TabIndex = 92
        Me.lblMercFalseNorthing.Text = "False Northing:"
        '
        'txtbxlMercFalseEasting
        '
        Me.txtbxlMercFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxlMercFalseEasting.Location = New System.Drawing.Point(307, 63)
        Me.txtbxlMercFalseEasting.Name = "txtbxlMercFalseEasting"
        Me.txtbxlMercFalseEasting.Size = New System.Drawing.Size(292, 20)
        Me.txtbxlMercFalseEasting.TabIndex = 91
        '
        'lblMercFalseEasting
        '
        Me.lblMercFalseEasting.Location = New System.Drawing.Point(149, 66)
        Me.lblMercFalseEasting.Name = "lblMercFalseEasting"
        Me.lblMercFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblMercFalseEasting.TabIndex = 90
        Me.lblMercFalseEasting.Text = "False Easting:"
        '
        'txtbxMercLongCM
        '
        Me.txtbxMercLongCM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxMercLongCM.Location = New System.Drawing.Point(307, 38)
        Me.txtbxMercLongCM.Name = "txtbxMercLongCM"
        Me.txtbxMercLongCM.Size = New System.Drawing.Size(292, 20)
        Me.txtbxMercLongCM.TabIndex = 89
        '
        'lblMercLongCM
        '
        Me.lblMercLongCM.Location = New System.Drawing.Point(149, 41)
        Me.lblMercLongCM.Name = "lblMercLongCM"
        Me.lblMercLongCM.Size = New System.Drawing.Size(171, 19)
        Me.lblMercLongCM.TabIndex = 88
        Me.lblMercLongCM.Text = "Longitude of Central Meridian:"
        '
        'txtbxMercStandardParallelOrScaleAtEquator
        '
        Me.txtbxMercStandardParallelOrScaleAtEquator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxMercStandardParallelOrScaleAtEquator.Location = New System.Drawing.Point(307, 13)
        Me.txtbxMercStandardParallelOrScaleAtEquator.Name = "txtbxMercStandardParallelOrScaleAtEquator"
        Me.txtbxMercStandardParallelOrScaleAtEquator.Size = New System.Drawing.Size(292, 20)
        Me.txtbxMercStandardParallelOrScaleAtEquator.TabIndex = 87
        '
        'lblMercStandardParallelOrScaleAtEquator
        '
        Me.lblMercStandardParallelOrScaleAtEquator.Location = New System.Drawing.Point(149, 16)
        Me.lblMercStandardParallelOrScaleAtEquator.Name = "lblMercStandardParallelOrScaleAtEquator"
        Me.lblMercStandardParallelOrScaleAtEquator.Size = New System.Drawing.Size(171, 19)
        Me.lblMercStandardParallelOrScaleAtEquator.TabIndex = 86
        Me.lblMercStandardParallelOrScaleAtEquator.Text = "Standard Parallel:"
        '
        'rdobtnMercScaleFactorAtEquator
        '
        Me.rdobtnMercScaleFactorAtEquator.AutoSize = True
        Me.rdobtnMercScaleFactorAtEquator.Location = New System.Drawing.Point(6, 61)
        Me.rdobtnMercScaleFactorAtEquator.Name = "rdobtnMercScaleFactorAtEquator"
        Me.rdobtnMercScaleFactorAtEquator.Size = New System.Drawing.Size(137, 17)
        Me.rdobtnMercScaleFactorAtEquator.TabIndex = 85
        Me.rdobtnMercScaleFactorAtEquator.Text = "Scale Factor at Equator"
        Me.rdobtnMercScaleFactorAtEquator.UseVisualStyleBackColor = True
        '
        'rdobtnMercStandardParallel
        '
        Me.rdobtnMercStandardParallel.AutoSize = True
        Me.rdobtnMercStandardParallel.Checked = True
        Me.rdobtnMercStandardParallel.Location = New System.Drawing.Point(6, 38)
        Me.rdobtnMercStandardParallel.Name = "rdobtnMercStandardParallel"
        Me.rdobtnMercStandardParallel.Size = New System.Drawing.Size(105, 17)
        Me.rdobtnMercStandardParallel.TabIndex = 84
        Me.rdobtnMercStandardParallel.TabStop = True
        Me.rdobtnMercStandardParallel.Text = "Standard Parallel"
        Me.rdobtnMercStandardParallel.UseVisualStyleBackColor = True
        '
        'grpbxLambertConformalConic
        '
        Me.grpbxLambertConformalConic.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxLambertConformalConic.Controls.Add(Me.txtbxLambertConStandardParallel2)
        Me.grpbxLambertConformalConic.Controls.Add(Me.lblLambertConStandardParallel2)
        Me.grpbxLambertConformalConic.Controls.Add(Me.txtbxLambertConLongCM)
        Me.grpbxLambertConformalConic.Controls.Add(Me.lblLambertConLongCM)
        Me.grpbxLambertConformalConic.Controls.Add(Me.txtbxLambertConFalseNorthing)
        Me.grpbxLambertConformalConic.Controls.Add(Me.txtbxLambertConStandardParallel1)
        Me.grpbxLambertConformalConic.Controls.Add(Me.txtbxLambertConFalseEasting)
        Me.grpbxLambertConformalConic.Controls.Add(Me.txtbxLambertConLatPO)
        Me.grpbxLambertConformalConic.Controls.Add(Me.lblLambertConStandardParallel1)
        Me.grpbxLambertConformalConic.Controls.Add(Me.lblLambertConFalseNorthing)
        Me.grpbxLambertConformalConic.Controls.Add(Me.lblLambertConFalseEasting)
        Me.grpbxLambertConformalConic.Controls.Add(Me.lblLambertConLatPO)
        Me.grpbxLambertConformalConic.Location = New System.Drawing.Point(12, 36)
        Me.grpbxLambertConformalConic.Name = "grpbxLambertConformalConic"
        Me.grpbxLambertConformalConic.Size = New System.Drawing.Size(609, 177)
        Me.grpbxLambertConformalConic.TabIndex = 113
        Me.grpbxLambertConformalConic.TabStop = False
        Me.grpbxLambertConformalConic.Text = "Lambert Conformal Conic"
        '
        'txtbxLambertConStandardParallel2
        '
        Me.txtbxLambertConStandardParallel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxLambertConStandardParallel2.Location = New System.Drawing.Point(167, 39)
        Me.txtbxLambertConStandardParallel2.Name = "txtbxLambertConStandardParallel2"
        Me.txtbxLambertConStandardParallel2.Size = New System.Drawing.Size(430, 20)
        Me.txtbxLambertConStandardParallel2.TabIndex = 119
        '
        'lblLambertConStandardParallel2
        '
        Me.lblLambertConStandardParallel2.Location = New System.Drawing.Point(14, 42)
        Me.lblLambertConStandardParallel2.Name = "lblLambertConStandardParallel2"
        Me.lblLambertConStandardParallel2.Size = New System.Drawing.Size(171, 19)
        Me.lblLambertConStandardParallel2.TabIndex = 118
        Me.lblLambertConStandardParallel2.Text = "Standard Parallel:"
        '
        'txtbxLambertConLongCM
        '
        Me.txtbxLambertConLongCM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxLambertConLongCM.Location = New System.Drawing.Point(167, 65)
        Me.txtbxLambertConLongCM.Name = "txtbxLambertConLongCM"
        Me.txtbxLambertConLongCM.Size = New System.Drawing.Size(430, 20)
        Me.txtbxLambertConLongCM.TabIndex = 117
        '
        'lblLambertConLongCM
        '
        Me.lblLambertConLongCM.Location = New System.Drawing.Point(14, 68)
        Me.lblLambertConLongCM.Name = "lblLambertConLongCM"
        Me.lblLambertConLongCM.Size = New System.Drawing.Size(171, 19)
        Me.lblLambertConLongCM.TabIndex = 116
        Me.lblLambertConLongCM.Text = "Longitude of Central Meridian:"
        '
        'txtbxLambertConFalseNorthing
        '
        Me.txtbxLambertConFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxLambertConFalseNorthing.Location = New System.Drawing.Point(167, 147)
        Me.txtbxLambertConFalseNorthing.Name = "txtbxLambertConFalseNorthing"
        Me.txtbxLambertConFalseNorthing.Size = New System.Drawing.Size(430, 20)
        Me.txtbxLambertConFalseNorthing.TabIndex = 115
        '
        'txtbxLambertConStandardParallel1
        '
        Me.txtbxLambertConStandardParallel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxLambertConStandardParallel1.Location = New System.Drawing.Point(167, 16)
        Me.txtbxLambertConStandardParallel1.Name = "txtbxLambertConStandardParallel1"
        Me.txtbxLambertConStandardParallel1.Size = New System.Drawing.Size(430, 20)
        Me.txtbxLambertConStandardParallel1.TabIndex = 109
        '
        'txtbxLambertConFalseEasting
        '
        Me.txtbxLambertConFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxLambertConFalseEasting.Location = New System.Drawing.Point(167, 120)
        Me.txtbxLambertConFalseEasting.Name = "txtbxLambertConFalseEasting"
        Me.txtbxLambertConFalseEasting.Size = New System.Drawing.Size(430, 20)
        Me.txtbxLambertConFalseEasting.TabIndex = 113
        '
        'txtbxLambertConLatPO
        '
        Me.txtbxLambertConLatPO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxLambertConLatPO.Location = New System.Drawing.Point(167, 94)
        Me.txtbxLambertConLatPO.Name = "txtbxLambertConLatPO"
        Me.txtbxLambertConLatPO.Size = New System.Drawing.Size(430, 20)
        Me.txtbxLambertConLatPO.TabIndex = 111
        '
        'lblLambertConStandardParallel1
        '
        Me.lblLambertConStandardParallel1.Location = New System.Drawing.Point(14, 19)
        Me.lblLambertConStandardParallel1.Name = "lblLambertConStandardParallel1"
        Me.lblLambertConStandardParallel1.Size = New System.Drawing.Size(171, 19)
        Me.lblLambertConStandardParallel1.TabIndex = 108
        Me.lblLambertConStandardParallel1.Text = "Standard Parallel:"
        '
        'lblLambertConFalseNorthing
        '
        Me.lblLambertConFalseNorthing.Location = New System.Drawing.Point(14, 150)
        Me.lblLambertConFalseNorthing.Name = "lblLambertConFalseNorthing"
        Me.lblLambertConFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblLambertConFalseNorthing.TabIndex = 114
        Me.lblLambertConFalseNorthing.Text = "False Northing:"
        '
        'lblLambertConFalseEasting
        '
        Me.lblLambertConFalseEasting.Location = New System.Drawing.Point(14, 123)
        Me.lblLambertConFalseEasting.Name = "lblLambertConFalseEasting"
        Me.lblLambertConFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblLambertConFalseEasting.TabIndex = 112
        Me.lblLambertConFalseEasting.Text = "False Easting:"
        '
        'lblLambertConLatPO
        '
        Me.lblLambertConLatPO.Location = New System.Drawing.Point(14, 97)
        Me.lblLambertConLatPO.Name = "lblLambertConLatPO"
        Me.lblLambertConLatPO.Size = New System.Drawing.Size(171, 19)
        Me.lblLambertConLatPO.TabIndex = 110
        Me.lblLambertConLatPO.Text = "Latitude of Projection Origin:"
        '
        'grpbxLambertAzimuthalEqualArea
        '
        Me.grpbxLambertAzimuthalEqualArea.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxLambertAzimuthalEqualArea.Controls.Add(Me.txtbxLambertAziLongPC)
        Me.grpbxLambertAzimuthalEqualArea.Controls.Add(Me.lblLambertAziLongPC)
        Me.grpbxLambertAzimuthalEqualArea.Controls.Add(Me.txtbxLambertAziFalseNorthing)
        Me.grpbxLambertAzimuthalEqualArea.Controls.Add(Me.txtbxLambertAziFalseEasting)
        Me.grpbxLambertAzimuthalEqualArea.Controls.Add(Me.txtbxLambertAziLatPC)
        Me.grpbxLambertAzimuthalEqualArea.Controls.Add(Me.lblLambertAziFalseNorthing)
        Me.grpbxLambertAzimuthalEqualArea.Controls.Add(Me.lblLambertAziFalseEasting)
        Me.grpbxLambertAzimuthalEqualArea.Controls.Add(Me.lblLambertAziLatPC)
        Me.grpbxLambertAzimuthalEqualArea.Location = New System.Drawing.Point(12, 36)
        Me.grpbxLambertAzimuthalEqualArea.Name = "grpbxLambertAzimuthalEqualArea"
        Me.grpbxLambertAzimuthalEqualArea.Size = New System.Drawing.Size(609, 129)
        Me.grpbxLambertAzimuthalEqualArea.TabIndex = 112
        Me.grpbxLambertAzimuthalEqualArea.TabStop = False
        Me.grpbxLambertAzimuthalEqualArea.Text = "Lambert Azimuthal Equal Area"
        '
        'txtbxLambertAziLongPC
        '
        Me.txtbxLambertAziLongPC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxLambertAziLongPC.Location = New System.Drawing.Point(163, 17)
        Me.txtbxLambertAziLongPC.Name = "txtbxLambertAziLongPC"
        Me.txtbxLambertAziLongPC.Size = New System.Drawing.Size(430, 20)
        Me.txtbxLambertAziLongPC.TabIndex = 125
        '
        'lblLambertAziLongPC
        '
        Me.lblLambertAziLongPC.Location = New System.Drawing.Point(10, 20)
        Me.lblLambertAziLongPC.Name = "lblLambertAziLongPC"
        Me.lblLambertAziLongPC.Size = New System.Drawing.Size(171, 19)
        Me.lblLambertAziLongPC.TabIndex = 124
        Me.lblLambertAziLongPC.Text = "Longitude of Projection Center:"
        '
        'txtbxLambertAziFalseNorthing
        '
        Me.txtbxLambertAziFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxLambertAziFalseNorthing.Location = New System.Drawing.Point(163, 99)
        Me.txtbxLambertAziFalseNorthing.Name = "txtbxLambertAziFalseNorthing"
        Me.txtbxLambertAziFalseNorthing.Size = New System.Drawing.Size(430, 20)
        Me.txtbxLambertAziFalseNorthing.TabIndex = 123
        '
        'txtbxLambertAziFalseEasting
        '
        Me.txtbxLambertAziFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxLambertAziFalseEasting.Location = New System.Drawing.Point(163, 72)
        Me.txtbxLambertAziFalseEasting.Name = "txtbxLambertAziFalseEasting"
        Me.txtbxLambertAziFalseEasting.Size = New System.Drawing.Size(430, 20)
        Me.txtbxLambertAziFalseEasting.TabIndex = 121
        '
        'txtbxLambertAziLatPC
        '
        Me.txtbxLambertAziLatPC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxLambertAziLatPC.Location = New System.Drawing.Point(163, 46)
        Me.txtbxLambertAziLatPC.Name = "txtbxLambertAziLatPC"
        Me.txtbxLambertAziLatPC.Size = New System.Drawing.Size(430, 20)
        Me.txtbxLambertAziLatPC.TabIndex = 119
        '
        'lblLambertAziFalseNorthing
        '
        Me.lblLambertAziFalseNorthing.Location = New System.Drawing.Point(10, 102)
        Me.lblLambertAziFalseNorthing.Name = "lblLambertAziFalseNorthing"
        Me.lblLambertAziFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblLambertAziFalseNorthing.TabIndex = 122
        Me.lblLambertAziFalseNorthing.Text = "False Northing:"
        '
        'lblLambertAziFalseEasting
        '
        Me.lblLambertAziFalseEasting.Location = New System.Drawing.Point(10, 75)
        Me.lblLambertAziFalseEasting.Name = "lblLambertAziFalseEasting"
        Me.lblLambertAziFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblLambertAziFalseEasting.TabIndex = 120
        Me.lblLambertAziFalseEasting.Text = "False Easting:"
        '
        'lblLambertAziLatPC
        '
        Me.lblLambertAziLatPC.Location = New System.Drawing.Point(10, 49)
        Me.lblLambertAziLatPC.Name = "lblLambertAziLatPC"
        Me.lblLambertAziLatPC.Size = New System.Drawing.Size(171, 19)
        Me.lblLambertAziLatPC.TabIndex = 118
        Me.lblLambertAziLatPC.Text = "Latitude of Projection Center:"
        '
        'grpbxGnomonic
        '
        Me.grpbxGnomonic.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxGnomonic.Controls.Add(Me.txtbxGnomonicLongPC)
        Me.grpbxGnomonic.Controls.Add(Me.lblGnomonicLongPC)
        Me.grpbxGnomonic.Controls.Add(Me.txtbxGnomonicFalseNorthing)
        Me.grpbxGnomonic.Controls.Add(Me.txtbxGnomonicFalseEasting)
        Me.grpbxGnomonic.Controls.Add(Me.txtbxGnomonicLatPC)
        Me.grpbxGnomonic.Controls.Add(Me.lblGnomonicFalseNorthing)
        Me.grpbxGnomonic.Controls.Add(Me.lblGnomonicFalseEasting)
        Me.grpbxGnomonic.Controls.Add(Me.lblGnomonicLatPC)
        Me.grpbxGnomonic.Location = New System.Drawing.Point(12, 36)
        Me.grpbxGnomonic.Name = "grpbxGnomonic"
        Me.grpbxGnomonic.Size = New System.Drawing.Size(609, 129)
        Me.grpbxGnomonic.TabIndex = 111
        Me.grpbxGnomonic.TabStop = False
        Me.grpbxGnomonic.Text = "Gnomonic"
        '
        'txtbxGnomonicLongPC
        '
        Me.txtbxGnomonicLongPC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxGnomonicLongPC.Location = New System.Drawing.Point(165, 15)
        Me.txtbxGnomonicLongPC.Name = "txtbxGnomonicLongPC"
        Me.txtbxGnomonicLongPC.Size = New System.Drawing.Size(430, 20)
        Me.txtbxGnomonicLongPC.TabIndex = 133
        '
        'lblGnomonicLongPC
        '
        Me.lblGnomonicLongPC.Location = New System.Drawing.Point(12, 18)
        Me.lblGnomonicLongPC.Name = "lblGnomonicLongPC"
        Me.lblGnomonicLongPC.Size = New System.Drawing.Size(171, 19)
        Me.lblGnomonicLongPC.TabIndex = 132
        Me.lblGnomonicLongPC.Text = "Longitude of Projection Center:"
        '
        'txtbxGnomonicFalseNorthing
        '
        Me.txtbxGnomonicFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxGnomonicFalseNorthing.Location = New System.Drawing.Point(165, 97)
        Me.txtbxGnomonicFalseNorthing.Name = "txtbxGnomonicFalseNorthing"
        Me.txtbxGnomonicFalseNorthing.Size = New System.Drawing.Size(430, 20)
        Me.txtbxGnomonicFalseNorthing.TabIndex = 131
        '
        'txtbxGnomonicFalseEasting
        '
        Me.txtbxGnomonicFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxGnomonicFalseEasting.Location = New System.Drawing.Point(165, 70)
        Me.txtbxGnomonicFalseEasting.Name = "txtbxGnomonicFalseEasting"
        Me.txtbxGnomonicFalseEasting.Size = New System.Drawing.Size(430, 20)
        Me.txtbxGnomonicFalseEasting.TabIndex = 129
        '
        'txtbxGnomonicLatPC
        '
        Me.txtbxGnomonicLatPC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxGnomonicLatPC.Location = New System.Drawing.Point(165, 44)
        Me.txtbxGnomonicLatPC.Name = "txtbxGnomonicLatPC"
        Me.txtbxGnomonicLatPC.Size = New System.Drawing.Size(430, 20)
        Me.txtbxGnomonicLatPC.TabIndex = 127
        '
        'lblGnomonicFalseNorthing
        '
        Me.lblGnomonicFalseNorthing.Location = New System.Drawing.Point(12, 100)
        Me.lblGnomonicFalseNorthing.Name = "lblGnomonicFalseNorthing"
        Me.lblGnomonicFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblGnomonicFalseNorthing.TabIndex = 130
        Me.lblGnomonicFalseNorthing.Text = "False Northing:"
        '
        'lblGnomonicFalseEasting
        '
        Me.lblGnomonicFalseEasting.Location = New System.Drawing.Point(12, 73)
        Me.lblGnomonicFalseEasting.Name = "lblGnomonicFalseEasting"
        Me.lblGnomonicFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblGnomonicFalseEasting.TabIndex = 128
        Me.lblGnomonicFalseEasting.Text = "False Easting:"
        '
        'lblGnomonicLatPC
        '
        Me.lblGnomonicLatPC.Location = New System.Drawing.Point(12, 47)
        Me.lblGnomonicLatPC.Name = "lblGnomonicLatPC"
        Me.lblGnomonicLatPC.Size = New System.Drawing.Size(171, 19)
        Me.lblGnomonicLatPC.TabIndex = 126
        Me.lblGnomonicLatPC.Text = "Latitude of Projection Center:"
        '
        'grpbxGeneralVerticalNearsidedPerspective
        '
        Me.grpbxGeneralVerticalNearsidedPerspective.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxGeneralVerticalNearsidedPerspective.Controls.Add(Me.txtbxVerticalNearPerspectiveHeight)
        Me.grpbxGeneralVerticalNearsidedPerspective.Controls.Add(Me.lblVerticalNearPerspectiveHeight)
        Me.grpbxGeneralVerticalNearsidedPerspective.Controls.Add(Me.txtbxVerticalNearPerspectiveLongPC)
        Me.grpbxGeneralVerticalNearsidedPerspective.Controls.Add(Me.lblVerticalNearPerspectiveLongPC)
        Me.grpbxGeneralVerticalNearsidedPerspective.Controls.Add(Me.txtbxVerticalNearPerspectiveFalseNorthing)
        Me.grpbxGeneralVerticalNearsidedPerspective.Controls.Add(Me.txtbxVerticalNearPerspectiveFalseEasting)
        Me.grpbxGeneralVerticalNearsidedPerspective.Controls.Add(Me.txtbxVerticalNearPerspectiveLatPC)
        Me.grpbxGeneralVerticalNearsidedPerspective.Controls.Add(Me.lblVerticalNearPerspectiveFalseNorthing)
        Me.grpbxGeneralVerticalNearsidedPerspective.Controls.Add(Me.lblVerticalNearPerspectiveFalseEasting)
        Me.grpbxGeneralVerticalNearsidedPerspective.Controls.Add(Me.lblVerticalNearPerspectiveLatPC)
        Me.grpbxGeneralVerticalNearsidedPerspective.Location = New System.Drawing.Point(12, 36)
        Me.grpbxGeneralVerticalNearsidedPerspective.Name = "grpbxGeneralVerticalNearsidedPerspective"
        Me.grpbxGeneralVerticalNearsidedPerspective.Size = New System.Drawing.Size(609, 155)
        Me.grpbxGeneralVerticalNearsidedPerspective.TabIndex = 110
        Me.grpbxGeneralVerticalNearsidedPerspective.TabStop = False
        Me.grpbxGeneralVerticalNearsidedPerspective.Text = "General Vertical Near-sided Perspective"
        '
        'txtbxVerticalNearPerspectiveHeight
        '
        Me.txtbxVerticalNearPerspectiveHeight.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxVerticalNearPerspectiveHeight.Location = New System.Drawing.Point(231, 16)
        Me.txtbxVerticalNearPerspectiveHeight.Name = "txtbxVerticalNearPerspectiveHeight"
        Me.txtbxVerticalNearPerspectiveHeight.Size = New System.Drawing.Size(362, 20)
        Me.txtbxVerticalNearPerspectiveHeight.TabIndex = 143
        '
        'lblVerticalNearPerspectiveHeight
        '
        Me.lblVerticalNearPerspectiveHeight.Location = New System.Drawing.Point(10, 19)
        Me.lblVerticalNearPerspectiveHeight.Name = "lblVerticalNearPerspectiveHeight"
        Me.lblVerticalNearPerspectiveHeight.Size = New System.Drawing.Size(252, 19)
        Me.lblVerticalNearPerspectiveHeight.TabIndex = 142
        Me.lblVerticalNearPerspectiveHeight.Text = "Height of Perspective Point Above Surface:"
        '
        'txtbxVerticalNearPerspectiveLongPC
        '
        Me.txtbxVerticalNearPerspectiveLongPC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxVerticalNearPerspectiveLongPC.Location = New System.Drawing.Point(231, 44)
        Me.txtbxVerticalNearPerspectiveLongPC.Name = "txtbxVerticalNearPerspectiveLongPC"
        Me.txtbxVerticalNearPerspectiveLongPC.Size = New System.Drawing.Size(362, 20)
        Me.txtbxVerticalNearPerspectiveLongPC.TabIndex = 141
        '
        'lblVerticalNearPerspectiveLongPC
        '
        Me.lblVerticalNearPerspectiveLongPC.Location = New System.Drawing.Point(10, 47)
        Me.lblVerticalNearPerspectiveLongPC.Name = "lblVerticalNearPerspectiveLongPC"
        Me.lblVerticalNearPerspectiveLongPC.Size = New System.Drawing.Size(171, 19)
        Me.lblVerticalNearPerspectiveLongPC.TabIndex = 140
        Me.lblVerticalNearPerspectiveLongPC.Text = "Longitude of Projection Center:"
        '
        'txtbxVerticalNearPerspectiveFalseNorthing
        '
        Me.txtbxVerticalNearPerspectiveFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxVerticalNearPerspectiveFalseNorthing.Location = New System.Drawing.Point(231, 126)
        Me.txtbxVerticalNearPerspectiveFalseNorthing.Name = "txtbxVerticalNearPerspectiveFalseNorthing"
        Me.txtbxVerticalNearPerspectiveFalseNorthing.Size = New System.Drawing.Size(362, 20)
        Me.txtbxVerticalNearPerspectiveFalseNorthing.TabIndex = 139
        '
        'txtbxVerticalNearPerspectiveFalseEasting
        '
        Me.txtbxVerticalNearPerspectiveFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxVerticalNearPerspectiveFalseEasting.Location = New System.Drawing.Point(231, 99)
        Me.txtbxVerticalNearPerspectiveFalseEasting.Name = "txtbxVerticalNearPerspectiveFalseEasting"
        Me.txtbxVerticalNearPerspectiveFalseEasting.Size = New System.Drawing.Size(362, 20)
        Me.txtbxVerticalNearPerspectiveFalseEasting.TabIndex = 137
        '
        'txtbxVerticalNearPerspectiveLatPC
        '
        Me.txtbxVerticalNearPerspectiveLatPC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxVerticalNearPerspectiveLatPC.Location = New System.Drawing.Point(231, 73)
        Me.txtbxVerticalNearPerspectiveLatPC.Name = "txtbxVerticalNearPerspectiveLatPC"
        Me.txtbxVerticalNearPerspectiveLatPC.Size = New System.Drawing.Size(362, 20)
        Me.txtbxVerticalNearPerspectiveLatPC.TabIndex = 135
        '
        'lblVerticalNearPerspectiveFalseNorthing
        '
        Me.lblVerticalNearPerspectiveFalseNorthing.Location = New System.Drawing.Point(10, 129)
        Me.lblVerticalNearPerspectiveFalseNorthing.Name = "lblVerticalNearPerspectiveFalseNorthing"
        Me.lblVerticalNearPerspectiveFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblVerticalNearPerspectiveFalseNorthing.TabIndex = 138
        Me.lblVerticalNearPerspectiveFalseNorthing.Text = "False Northing:"
        '
        'lblVerticalNearPerspectiveFalseEasting
        '
        Me.lblVerticalNearPerspectiveFalseEasting.Location = New System.Drawing.Point(10, 102)
        Me.lblVerticalNearPerspectiveFalseEasting.Name = "lblVerticalNearPerspectiveFalseEasting"
        Me.lblVerticalNearPerspectiveFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblVerticalNearPerspectiveFalseEasting.TabIndex = 136
        Me.lblVerticalNearPerspectiveFalseEasting.Text = "False Easting:"
        '
        'lblVerticalNearPerspectiveLatPC
        '
        Me.lblVerticalNearPerspectiveLatPC.Location = New System.Drawing.Point(10, 76)
        Me.lblVerticalNearPerspectiveLatPC.Name = "lblVerticalNearPerspectiveLatPC"
        Me.lblVerticalNearPerspectiveLatPC.Size = New System.Drawing.Size(171, 19)
        Me.lblVerticalNearPerspectiveLatPC.TabIndex = 134
        Me.lblVerticalNearPerspectiveLatPC.Text = "Latitude of Projection Center:"
        '
        'grpbxEquirectangular
        '
        Me.grpbxEquirectangular.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxEquirectangular.Controls.Add(Me.txtbxEquirectStandardParallel)
        Me.grpbxEquirectangular.Controls.Add(Me.lblEquirectStandardParallel)
        Me.grpbxEquirectangular.Controls.Add(Me.txtbxEquirectFalseNorthing)
        Me.grpbxEquirectangular.Controls.Add(Me.txtbxEquirectFalseEasting)
        Me.grpbxEquirectangular.Controls.Add(Me.txtbxEquirectLongCM)
        Me.grpbxEquirectangular.Controls.Add(Me.lblEquirectFalseNorthing)
        Me.grpbxEquirectangular.Controls.Add(Me.lblEquirectFalseEasting)
        Me.grpbxEquirectangular.Controls.Add(Me.lblEquirectLongCM)
        Me.grpbxEquirectangular.Location = New System.Drawing.Point(12, 36)
        Me.grpbxEquirectangular.Name = "grpbxEquirectangular"
        Me.grpbxEquirectangular.Size = New System.Drawing.Size(609, 134)
        Me.grpbxEquirectangular.TabIndex = 109
        Me.grpbxEquirectangular.TabStop = False
        Me.grpbxEquirectangular.Text = "Equirectangular"
        '
        'txtbxEquirectStandardParallel
        '
        Me.txtbxEquirectStandardParallel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxEquirectStandardParallel.Location = New System.Drawing.Point(163, 16)
        Me.txtbxEquirectStandardParallel.Name = "txtbxEquirectStandardParallel"
        Me.txtbxEquirectStandardParallel.Size = New System.Drawing.Size(430, 20)
        Me.txtbxEquirectStandardParallel.TabIndex = 149
        '
        'lblEquirectStandardParallel
        '
        Me.lblEquirectStandardParallel.Location = New System.Drawing.Point(10, 19)
        Me.lblEquirectStandardParallel.Name = "lblEquirectStandardParallel"
        Me.lblEquirectStandardParallel.Size = New System.Drawing.Size(171, 19)
        Me.lblEquirectStandardParallel.TabIndex = 148
        Me.lblEquirectStandardParallel.Text = "Standard Parallel:"
        '
        'txtbxEquirectFalseNorthing
        '
        Me.txtbxEquirectFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxEquirectFalseNorthing.Location = New System.Drawing.Point(163, 98)
        Me.txtbxEquirectFalseNorthing.Name = "txtbxEquirectFalseNorthing"
        Me.txtbxEquirectFalseNorthing.Size = New System.Drawing.Size(430, 20)
        Me.txtbxEquirectFalseNorthing.TabIndex = 147
        '
        'txtbxEquirectFalseEasting
        '
        Me.txtbxEquirectFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxEquirectFalseEasting.Location = New System.Drawing.Point(163, 71)
        Me.txtbxEquirectFalseEasting.Name = "txtbxEquirectFalseEasting"
        Me.txtbxEquirectFalseEasting.Size = New System.Drawing.Size(430, 20)
        Me.txtbxEquirectFalseEasting.TabIndex = 145
        '
        'txtbxEquirectLongCM
        '
        Me.txtbxEquirectLongCM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxEquirectLongCM.Location = New System.Drawing.Point(163, 45)
        Me.txtbxEquirectLongCM.Name = "txtbxEquirectLongCM"
        Me.txtbxEquirectLongCM.Size = New System.Drawing.Size(430, 20)
        Me.txtbxEquirectLongCM.TabIndex = 143
        '
        'lblEquirectFalseNorthing
        '
        Me.lblEquirectFalseNorthing.Location = New System.Drawing.Point(10, 101)
        Me.lblEquirectFalseNorthing.Name = "lblEquirectFalseNorthing"
        Me.lblEquirectFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblEquirectFalseNorthing.TabIndex = 146
        Me.lblEquirectFalseNorthing.Text = "False Northing:"
        '
        'lblEquirectFalseEasting
        '
        Me.lblEquirectFalseEasting.Location = New System.Drawing.Point(10, 74)
        Me.lblEquirectFalseEasting.Name = "lblEquirectFalseEasting"
        Me.lblEquirectFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblEquirectFalseEasting.TabIndex = 144
        Me.lblEquirectFalseEasting.Text = "False Easting:"
        '
        'lblEquirectLongCM
        '
        Me.lblEquirectLongCM.Location = New System.Drawing.Point(10, 48)
        Me.lblEquirectLongCM.Name = "lblEquirectLongCM"
        Me.lblEquirectLongCM.Size = New System.Drawing.Size(171, 19)
        Me.lblEquirectLongCM.TabIndex = 142
        Me.lblEquirectLongCM.Text = "Longitude of Central Meridian:"
        '
        'grpbxEquidistantConic
        '
        Me.grpbxEquidistantConic.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxEquidistantConic.Controls.Add(Me.txtbxEquidistConStandardParallel1)
        Me.grpbxEquidistantConic.Controls.Add(Me.lblEquidistConStandardParallel1)
        Me.grpbxEquidistantConic.Controls.Add(Me.txtbxEquidistConStandardParallel2)
        Me.grpbxEquidistantConic.Controls.Add(Me.lblEquidistConStandardParallel2)
        Me.grpbxEquidistantConic.Controls.Add(Me.txtbxEquidistConLongCM)
        Me.grpbxEquidistantConic.Controls.Add(Me.lblEquidistConLongCM)
        Me.grpbxEquidistantConic.Controls.Add(Me.txtbxEquidistConFalseNorthing)
        Me.grpbxEquidistantConic.Controls.Add(Me.txtbxEquidistConFalseEasting)
        Me.grpbxEquidistantConic.Controls.Add(Me.txtbxEquidistConLatPO)
        Me.grpbxEquidistantConic.Controls.Add(Me.lblEquidistConFalseNorthing)
        Me.grpbxEquidistantConic.Controls.Add(Me.lblEquidistConFalseEasting)
        Me.grpbxEquidistantConic.Controls.Add(Me.lblEquidistConLatPO)
        Me.grpbxEquidistantConic.Location = New System.Drawing.Point(12, 36)
        Me.grpbxEquidistantConic.Name = "grpbxEquidistantConic"
        Me.grpbxEquidistantConic.Size = New System.Drawing.Size(609, 194)
        Me.grpbxEquidistantConic.TabIndex = 108
        Me.grpbxEquidistantConic.TabStop = False
        Me.grpbxEquidistantConic.Text = "Equidistant Conic"
        '
        'txtbxEquidistConStandardParallel1
        '
        Me.txtbxEquidistConStandardParallel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxEquidistConStandardParallel1.Location = New System.Drawing.Point(165, 17)
        Me.txtbxEquidistConStandardParallel1.Name = "txtbxEquidistConStandardParallel1"
        Me.txtbxEquidistConStandardParallel1.Size = New System.Drawing.Size(430, 20)
        Me.txtbxEquidistConStandardParallel1.TabIndex = 161
        '
        'lblEquidistConStandardParallel1
        '
        Me.lblEquidistConStandardParallel1.Location = New System.Drawing.Point(12, 20)
        Me.lblEquidistConStandardParallel1.Name = "lblEquidistConStandardParallel1"
        Me.lblEquidistConStandardParallel1.Size = New System.Drawing.Size(171, 19)
        Me.lblEquidistConStandardParallel1.TabIndex = 160
        Me.lblEquidistConStandardParallel1.Text = "Standard Parallel:"
        '
        'txtbxEquidistConStandardParallel2
        '
        Me.txtbxEquidistConStandardParallel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxEquidistConStandardParallel2.Location = New System.Drawing.Point(165, 46)
        Me.txtbxEquidistConStandardParallel2.Name = "txtbxEquidistConStandardParallel2"
        Me.txtbxEquidistConStandardParallel2.Size = New System.Drawing.Size(430, 20)
        Me.txtbxEquidistConStandardParallel2.TabIndex = 159
        '
        'lblEquidistConStandardParallel2
        '
        Me.lblEquidistConStandardParallel2.Location = New System.Drawing.Point(12, 49)
        Me.lblEquidistConStandardParallel2.Name = "lblEquidistConStandardParallel2"
        Me.lblEquidistConStandardParallel2.Size = New System.Drawing.Size(171, 19)
        Me.lblEquidistConStandardParallel2.TabIndex = 158
        Me.lblEquidistConStandardParallel2.Text = "Standard Parallel:"
        '
        'txtbxEquidistConLongCM
        '
        Me.txtbxEquidistConLongCM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxEquidistConLongCM.Location = New System.Drawing.Point(164, 72)
        Me.txtbxEquidistConLongCM.Name = "txtbxEquidistConLongCM"
        Me.txtbxEquidistConLongCM.Size = New System.Drawing.Size(430, 20)
        Me.txtbxEquidistConLongCM.TabIndex = 157
        '
        'lblEquidistConLongCM
        '
        Me.lblEquidistConLongCM.Location = New System.Drawing.Point(11, 75)
        Me.lblEquidistConLongCM.Name = "lblEquidistConLongCM"
        Me.lblEquidistConLongCM.Size = New System.Drawing.Size(171, 19)
        Me.lblEquidistConLongCM.TabIndex = 156
        Me.lblEquidistConLongCM.Text = "Longitude of Central Meridian:"
        '
        'txtbxEquidistConFalseNorthing
        '
        Me.txtbxEquidistConFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxEquidistConFalseNorthing.Location = New System.Drawing.Point(164, 154)
        Me.txtbxEquidistConFalseNorthing.Name = "txtbxEquidistConFalseNorthing"
        Me.txtbxEquidistConFalseNorthing.Size = New System.Drawing.Size(430, 20)
        Me.txtbxEquidistConFalseNorthing.TabIndex = 155
        '
        'txtbxEquidistConFalseEasting
        '
        Me.txtbxEquidistConFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxEquidistConFalseEasting.Location = New System.Drawing.Point(164, 127)
        Me.txtbxEquidistConFalseEasting.Name = "txtbxEquidistConFalseEasting"
        Me.txtbxEquidistConFalseEasting.Size = New System.Drawing.Size(430, 20)
        Me.txtbxEquidistConFalseEasting.TabIndex = 153
        '
        'txtbxEquidistConLatPO
        '
        Me.txtbxEquidistConLatPO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxEquidistConLatPO.Location = New System.Drawing.Point(164, 101)
        Me.txtbxEquidistConLatPO.Name = "txtbxEquidistConLatPO"
        Me.txtbxEquidistConLatPO.Size = New System.Drawing.Size(430, 20)
        Me.txtbxEquidistConLatPO.TabIndex = 151
        '
        'lblEquidistConFalseNorthing
        '
        Me.lblEquidistConFalseNorthing.Location = New System.Drawing.Point(11, 157)
        Me.lblEquidistConFalseNorthing.Name = "lblEquidistConFalseNorthing"
        Me.lblEquidistConFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblEquidistConFalseNorthing.TabIndex = 154
        Me.lblEquidistConFalseNorthing.Text = "False Northing:"
        '
        'lblEquidistConFalseEasting
        '
        Me.lblEquidistConFalseEasting.Location = New System.Drawing.Point(11, 130)
        Me.lblEquidistConFalseEasting.Name = "lblEquidistConFalseEasting"
        Me.lblEquidistConFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblEquidistConFalseEasting.TabIndex = 152
        Me.lblEquidistConFalseEasting.Text = "False Easting:"
        '
        'lblEquidistConLatPO
        '
        Me.lblEquidistConLatPO.Location = New System.Drawing.Point(11, 104)
        Me.lblEquidistConLatPO.Name = "lblEquidistConLatPO"
        Me.lblEquidistConLatPO.Size = New System.Drawing.Size(171, 19)
        Me.lblEquidistConLatPO.TabIndex = 150
        Me.lblEquidistConLatPO.Text = "Latitude of Projection Origin:"
        '
        'grpbxAzimuthalEquidistant
        '
        Me.grpbxAzimuthalEquidistant.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxAzimuthalEquidistant.Controls.Add(Me.txtbxAziEquidistLongCM)
        Me.grpbxAzimuthalEquidistant.Controls.Add(Me.lblAziEquidistLongCM)
        Me.grpbxAzimuthalEquidistant.Controls.Add(Me.txtbxAziEquidistFalseNorthing)
        Me.grpbxAzimuthalEquidistant.Controls.Add(Me.txtbxAziEquidistFalseEasting)
        Me.grpbxAzimuthalEquidistant.Controls.Add(Me.txtbxAziEquidistLatPO)
        Me.grpbxAzimuthalEquidistant.Controls.Add(Me.lblAziEquidistFalseNorthing)
        Me.grpbxAzimuthalEquidistant.Controls.Add(Me.lblAziEquidistFalseEasting)
        Me.grpbxAzimuthalEquidistant.Controls.Add(Me.lblAziEquidistLatPO)
        Me.grpbxAzimuthalEquidistant.Location = New System.Drawing.Point(12, 36)
        Me.grpbxAzimuthalEquidistant.Name = "grpbxAzimuthalEquidistant"
        Me.grpbxAzimuthalEquidistant.Size = New System.Drawing.Size(609, 127)
        Me.grpbxAzimuthalEquidistant.TabIndex = 107
        Me.grpbxAzimuthalEquidistant.TabStop = False
        Me.grpbxAzimuthalEquidistant.Text = "Azimuthal Equidistant"
        '
        'txtbxAziEquidistLongCM
        '
        Me.txtbxAziEquidistLongCM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxAziEquidistLongCM.Location = New System.Drawing.Point(163, 18)
        Me.txtbxAziEquidistLongCM.Name = "txtbxAziEquidistLongCM"
        Me.txtbxAziEquidistLongCM.Size = New System.Drawing.Size(430, 20)
        Me.txtbxAziEquidistLongCM.TabIndex = 165
        '
        'lblAziEquidistLongCM
        '
        Me.lblAziEquidistLongCM.Location = New System.Drawing.Point(10, 21)
        Me.lblAziEquidistLongCM.Name = "lblAziEquidistLongCM"
        Me.lblAziEquidistLongCM.Size = New System.Drawing.Size(171, 19)
        Me.lblAziEquidistLongCM.TabIndex = 164
        Me.lblAziEquidistLongCM.Text = "Longitude of Central Meridian:"
        '
        'txtbxAziEquidistFalseNorthing
        '
        Me.txtbxAziEquidistFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxAziEquidistFalseNorthing.Location = New System.Drawing.Point(163, 100)
        Me.txtbxAziEquidistFalseNorthing.Name = "txtbxAziEquidistFalseNorthing"
        Me.txtbxAziEquidistFalseNorthing.Size = New System.Drawing.Size(430, 20)
        Me.txtbxAziEquidistFalseNorthing.TabIndex = 163
        '
        'txtbxAziEquidistFalseEasting
        '
        Me.txtbxAziEquidistFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxAziEquidistFalseEasting.Location = New System.Drawing.Point(163, 73)
        Me.txtbxAziEquidistFalseEasting.Name = "txtbxAziEquidistFalseEasting"
        Me.txtbxAziEquidistFalseEasting.Size = New System.Drawing.Size(430, 20)
        Me.txtbxAziEquidistFalseEasting.TabIndex = 161
        '
        'txtbxAziEquidistLatPO
        '
        Me.txtbxAziEquidistLatPO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxAziEquidistLatPO.Location = New System.Drawing.Point(163, 47)
        Me.txtbxAziEquidistLatPO.Name = "txtbxAziEquidistLatPO"
        Me.txtbxAziEquidistLatPO.Size = New System.Drawing.Size(430, 20)
        Me.txtbxAziEquidistLatPO.TabIndex = 159
        '
        'lblAziEquidistFalseNorthing
        '
        Me.lblAziEquidistFalseNorthing.Location = New System.Drawing.Point(10, 103)
        Me.lblAziEquidistFalseNorthing.Name = "lblAziEquidistFalseNorthing"
        Me.lblAziEquidistFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblAziEquidistFalseNorthing.TabIndex = 162
        Me.lblAziEquidistFalseNorthing.Text = "False Northing:"
        '
        'lblAziEquidistFalseEasting
        '
        Me.lblAziEquidistFalseEasting.Location = New System.Drawing.Point(10, 76)
        Me.lblAziEquidistFalseEasting.Name = "lblAziEquidistFalseEasting"
        Me.lblAziEquidistFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblAziEquidistFalseEasting.TabIndex = 160
        Me.lblAziEquidistFalseEasting.Text = "False Easting:"
        '
        'lblAziEquidistLatPO
        '
        Me.lblAziEquidistLatPO.Location = New System.Drawing.Point(10, 50)
        Me.lblAziEquidistLatPO.Name = "lblAziEquidistLatPO"
        Me.lblAziEquidistLatPO.Size = New System.Drawing.Size(171, 19)
        Me.lblAziEquidistLatPO.TabIndex = 158
        Me.lblAziEquidistLatPO.Text = "Latitude of Projection Origin:"
        '
        'grpbxAlbersConicalEqualArea
        '
        Me.grpbxAlbersConicalEqualArea.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxAlbersConicalEqualArea.Controls.Add(Me.txtbxAlbersConStandardParallel2)
        Me.grpbxAlbersConicalEqualArea.Controls.Add(Me.lblAlbersConStandardParallel2)
        Me.grpbxAlbersConicalEqualArea.Controls.Add(Me.txtbxAlbersConLongCM)
    End Sub

End Class
