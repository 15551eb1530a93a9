Partial Class frmPlanarEncoding
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeMillerToSpaceObliqueLayout()
        Me.txtbxStereoFalseEasting.Location = New System.Drawing.Point(172, 71)
        Me.txtbxStereoFalseEasting.Name = "txtbxStereoFalseEasting"
        Me.txtbxStereoFalseEasting.Size = New System.Drawing.Size(424, 20)
        Me.txtbxStereoFalseEasting.TabIndex = 121
        '
        'txtbxStereoLatPC
        '
        Me.txtbxStereoLatPC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxStereoLatPC.Location = New System.Drawing.Point(172, 45)
        Me.txtbxStereoLatPC.Name = "txtbxStereoLatPC"
        Me.txtbxStereoLatPC.Size = New System.Drawing.Size(424, 20)
        Me.txtbxStereoLatPC.TabIndex = 119
        '
        'lblStereoFalseNorthing
        '
        Me.lblStereoFalseNorthing.Location = New System.Drawing.Point(7, 101)
        Me.lblStereoFalseNorthing.Name = "lblStereoFalseNorthing"
        Me.lblStereoFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblStereoFalseNorthing.TabIndex = 122
        Me.lblStereoFalseNorthing.Text = "False Northing:"
        '
        'lblStereoFalseEasting
        '
        Me.lblStereoFalseEasting.Location = New System.Drawing.Point(7, 74)
        Me.lblStereoFalseEasting.Name = "lblStereoFalseEasting"
        Me.lblStereoFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblStereoFalseEasting.TabIndex = 120
        Me.lblStereoFalseEasting.Text = "False Easting:"
        '
        'lblStereoLatPC
        '
        Me.lblStereoLatPC.Location = New System.Drawing.Point(7, 48)
        Me.lblStereoLatPC.Name = "lblStereoLatPC"
        Me.lblStereoLatPC.Size = New System.Drawing.Size(171, 19)
        Me.lblStereoLatPC.TabIndex = 118
        Me.lblStereoLatPC.Text = "Latitude of Projection Center:"
        '
        'grpbxSpaceObliqueMercatorLandsat
        '
        Me.grpbxSpaceObliqueMercatorLandsat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxSpaceObliqueMercatorLandsat.Controls.Add(Me.txtbxSpaceObliqueLandsatNum)
        Me.grpbxSpaceObliqueMercatorLandsat.Controls.Add(Me.lblSpaceObliqueLandsatNum)
        Me.grpbxSpaceObliqueMercatorLandsat.Controls.Add(Me.txtbxSpaceObliqueFalseNorthing)
        Me.grpbxSpaceObliqueMercatorLandsat.Controls.Add(Me.txtbxSpaceObliqueFalseEasting)
        Me.grpbxSpaceObliqueMercatorLandsat.Controls.Add(Me.txtbxSpaceObliquePathNum)
        Me.grpbxSpaceObliqueMercatorLandsat.Controls.Add(Me.lblSpaceObliqueFalseNorthing)
        Me.grpbxSpaceObliqueMercatorLandsat.Controls.Add(Me.lblSpaceObliqueFalseEasting)
        Me.grpbxSpaceObliqueMercatorLandsat.Controls.Add(Me.lblSpaceObliquePathNum)
        Me.grpbxSpaceObliqueMercatorLandsat.Location = New System.Drawing.Point(12, 36)
        Me.grpbxSpaceObliqueMercatorLandsat.Name = "grpbxSpaceObliqueMercatorLandsat"
        Me.grpbxSpaceObliqueMercatorLandsat.Size = New System.Drawing.Size(609, 129)
        Me.grpbxSpaceObliqueMercatorLandsat.TabIndex = 123
        Me.grpbxSpaceObliqueMercatorLandsat.TabStop = False
        Me.grpbxSpaceObliqueMercatorLandsat.Text = "Space Oblique Mercator (Landsat)"
        '
        'txtbxSpaceObliqueLandsatNum
        '
        Me.txtbxSpaceObliqueLandsatNum.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSpaceObliqueLandsatNum.Location = New System.Drawing.Point(99, 19)
        Me.txtbxSpaceObliqueLandsatNum.Name = "txtbxSpaceObliqueLandsatNum"
        Me.txtbxSpaceObliqueLandsatNum.Size = New System.Drawing.Size(500, 20)
        Me.txtbxSpaceObliqueLandsatNum.TabIndex = 133
        '
        'lblSpaceObliqueLandsatNum
        '
        Me.lblSpaceObliqueLandsatNum.Location = New System.Drawing.Point(10, 22)
        Me.lblSpaceObliqueLandsatNum.Name = "lblSpaceObliqueLandsatNum"
        Me.lblSpaceObliqueLandsatNum.Size = New System.Drawing.Size(171, 19)
        Me.lblSpaceObliqueLandsatNum.TabIndex = 132
        Me.lblSpaceObliqueLandsatNum.Text = "Landsat Number:"
        '
        'txtbxSpaceObliqueFalseNorthing
        '
        Me.txtbxSpaceObliqueFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSpaceObliqueFalseNorthing.Location = New System.Drawing.Point(99, 101)
        Me.txtbxSpaceObliqueFalseNorthing.Name = "txtbxSpaceObliqueFalseNorthing"
        Me.txtbxSpaceObliqueFalseNorthing.Size = New System.Drawing.Size(500, 20)
        Me.txtbxSpaceObliqueFalseNorthing.TabIndex = 131
        '
        'txtbxSpaceObliqueFalseEasting
        '
        Me.txtbxSpaceObliqueFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSpaceObliqueFalseEasting.Location = New System.Drawing.Point(99, 74)
        Me.txtbxSpaceObliqueFalseEasting.Name = "txtbxSpaceObliqueFalseEasting"
        Me.txtbxSpaceObliqueFalseEasting.Size = New System.Drawing.Size(500, 20)
        Me.txtbxSpaceObliqueFalseEasting.TabIndex = 129
        '
        'txtbxSpaceObliquePathNum
        '
        Me.txtbxSpaceObliquePathNum.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSpaceObliquePathNum.Location = New System.Drawing.Point(99, 48)
        Me.txtbxSpaceObliquePathNum.Name = "txtbxSpaceObliquePathNum"
        Me.txtbxSpaceObliquePathNum.Size = New System.Drawing.Size(500, 20)
        Me.txtbxSpaceObliquePathNum.TabIndex = 127
        '
        'lblSpaceObliqueFalseNorthing
        '
        Me.lblSpaceObliqueFalseNorthing.Location = New System.Drawing.Point(10, 104)
        Me.lblSpaceObliqueFalseNorthing.Name = "lblSpaceObliqueFalseNorthing"
        Me.lblSpaceObliqueFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblSpaceObliqueFalseNorthing.TabIndex = 130
        Me.lblSpaceObliqueFalseNorthing.Text = "False Northing:"
        '
        'lblSpaceObliqueFalseEasting
        '
        Me.lblSpaceObliqueFalseEasting.Location = New System.Drawing.Point(10, 77)
        Me.lblSpaceObliqueFalseEasting.Name = "lblSpaceObliqueFalseEasting"
        Me.lblSpaceObliqueFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblSpaceObliqueFalseEasting.TabIndex = 128
        Me.lblSpaceObliqueFalseEasting.Text = "False Easting:"
        '
        'lblSpaceObliquePathNum
        '
        Me.lblSpaceObliquePathNum.Location = New System.Drawing.Point(10, 51)
        Me.lblSpaceObliquePathNum.Name = "lblSpaceObliquePathNum"
        Me.lblSpaceObliquePathNum.Size = New System.Drawing.Size(171, 19)
        Me.lblSpaceObliquePathNum.TabIndex = 126
        Me.lblSpaceObliquePathNum.Text = "Path Number:"
        '
        'grpbxSinusoidal
        '
        Me.grpbxSinusoidal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxSinusoidal.Controls.Add(Me.txtbxSinuFalseNorthing)
        Me.grpbxSinusoidal.Controls.Add(Me.txtbxSinuFalseEasting)
        Me.grpbxSinusoidal.Controls.Add(Me.txtbxSinuLongCM)
        Me.grpbxSinusoidal.Controls.Add(Me.lblSinuFalseNorthing)
        Me.grpbxSinusoidal.Controls.Add(Me.lblSinuFalseEasting)
        Me.grpbxSinusoidal.Controls.Add(Me.lblSinuLongCM)
        Me.grpbxSinusoidal.Location = New System.Drawing.Point(12, 36)
        Me.grpbxSinusoidal.Name = "grpbxSinusoidal"
        Me.grpbxSinusoidal.Size = New System.Drawing.Size(609, 103)
        Me.grpbxSinusoidal.TabIndex = 122
        Me.grpbxSinusoidal.TabStop = False
        Me.grpbxSinusoidal.Text = "Sinusoidal"
        '
        'txtbxSinuFalseNorthing
        '
        Me.txtbxSinuFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSinuFalseNorthing.Location = New System.Drawing.Point(175, 75)
        Me.txtbxSinuFalseNorthing.Name = "txtbxSinuFalseNorthing"
        Me.txtbxSinuFalseNorthing.Size = New System.Drawing.Size(424, 20)
        Me.txtbxSinuFalseNorthing.TabIndex = 121
        '
        'txtbxSinuFalseEasting
        '
        Me.txtbxSinuFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSinuFalseEasting.Location = New System.Drawing.Point(175, 48)
        Me.txtbxSinuFalseEasting.Name = "txtbxSinuFalseEasting"
        Me.txtbxSinuFalseEasting.Size = New System.Drawing.Size(424, 20)
        Me.txtbxSinuFalseEasting.TabIndex = 119
        '
        'txtbxSinuLongCM
        '
        Me.txtbxSinuLongCM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSinuLongCM.Location = New System.Drawing.Point(175, 22)
        Me.txtbxSinuLongCM.Name = "txtbxSinuLongCM"
        Me.txtbxSinuLongCM.Size = New System.Drawing.Size(424, 20)
        Me.txtbxSinuLongCM.TabIndex = 117
        '
        'lblSinuFalseNorthing
        '
        Me.lblSinuFalseNorthing.Location = New System.Drawing.Point(10, 78)
        Me.lblSinuFalseNorthing.Name = "lblSinuFalseNorthing"
        Me.lblSinuFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblSinuFalseNorthing.TabIndex = 120
        Me.lblSinuFalseNorthing.Text = "False Northing:"
        '
        'lblSinuFalseEasting
        '
        Me.lblSinuFalseEasting.Location = New System.Drawing.Point(10, 51)
        Me.lblSinuFalseEasting.Name = "lblSinuFalseEasting"
        Me.lblSinuFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblSinuFalseEasting.TabIndex = 118
        Me.lblSinuFalseEasting.Text = "False Easting:"
        '
        'lblSinuLongCM
        '
        Me.lblSinuLongCM.Location = New System.Drawing.Point(10, 25)
        Me.lblSinuLongCM.Name = "lblSinuLongCM"
        Me.lblSinuLongCM.Size = New System.Drawing.Size(171, 19)
        Me.lblSinuLongCM.TabIndex = 116
        Me.lblSinuLongCM.Text = "Longitude of Central Meridian:"
        '
        'grpbxRobinson
        '
        Me.grpbxRobinson.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxRobinson.Controls.Add(Me.txtbxRobinFalseNothing)
        Me.grpbxRobinson.Controls.Add(Me.txtbxRobinFalseEasting)
        Me.grpbxRobinson.Controls.Add(Me.txtbxRobinLongPC)
        Me.grpbxRobinson.Controls.Add(Me.lblRobinFalseNothing)
        Me.grpbxRobinson.Controls.Add(Me.lblRobinFalseEasting)
        Me.grpbxRobinson.Controls.Add(Me.lblRobinLongPC)
        Me.grpbxRobinson.Location = New System.Drawing.Point(12, 36)
        Me.grpbxRobinson.Name = "grpbxRobinson"
        Me.grpbxRobinson.Size = New System.Drawing.Size(609, 103)
        Me.grpbxRobinson.TabIndex = 121
        Me.grpbxRobinson.TabStop = False
        Me.grpbxRobinson.Text = "Robinson"
        '
        'txtbxRobinFalseNothing
        '
        Me.txtbxRobinFalseNothing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxRobinFalseNothing.Location = New System.Drawing.Point(175, 75)
        Me.txtbxRobinFalseNothing.Name = "txtbxRobinFalseNothing"
        Me.txtbxRobinFalseNothing.Size = New System.Drawing.Size(424, 20)
        Me.txtbxRobinFalseNothing.TabIndex = 127
        '
        'txtbxRobinFalseEasting
        '
        Me.txtbxRobinFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxRobinFalseEasting.Location = New System.Drawing.Point(175, 48)
        Me.txtbxRobinFalseEasting.Name = "txtbxRobinFalseEasting"
        Me.txtbxRobinFalseEasting.Size = New System.Drawing.Size(424, 20)
        Me.txtbxRobinFalseEasting.TabIndex = 125
        '
        'txtbxRobinLongPC
        '
        Me.txtbxRobinLongPC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxRobinLongPC.Location = New System.Drawing.Point(175, 22)
        Me.txtbxRobinLongPC.Name = "txtbxRobinLongPC"
        Me.txtbxRobinLongPC.Size = New System.Drawing.Size(424, 20)
        Me.txtbxRobinLongPC.TabIndex = 123
        '
        'lblRobinFalseNothing
        '
        Me.lblRobinFalseNothing.Location = New System.Drawing.Point(10, 78)
        Me.lblRobinFalseNothing.Name = "lblRobinFalseNothing"
        Me.lblRobinFalseNothing.Size = New System.Drawing.Size(171, 19)
        Me.lblRobinFalseNothing.TabIndex = 126
        Me.lblRobinFalseNothing.Text = "False Northing:"
        '
        'lblRobinFalseEasting
        '
        Me.lblRobinFalseEasting.Location = New System.Drawing.Point(10, 51)
        Me.lblRobinFalseEasting.Name = "lblRobinFalseEasting"
        Me.lblRobinFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblRobinFalseEasting.TabIndex = 124
        Me.lblRobinFalseEasting.Text = "False Easting:"
        '
        'lblRobinLongPC
        '
        Me.lblRobinLongPC.Location = New System.Drawing.Point(10, 25)
        Me.lblRobinLongPC.Name = "lblRobinLongPC"
        Me.lblRobinLongPC.Size = New System.Drawing.Size(171, 19)
        Me.lblRobinLongPC.TabIndex = 122
        Me.lblRobinLongPC.Text = "Longitude of Projection Center:"
        '
        'grpbxPolyconic
        '
        Me.grpbxPolyconic.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxPolyconic.Controls.Add(Me.txtbxPolyconLongCM)
        Me.grpbxPolyconic.Controls.Add(Me.lblPolyconLongCM)
        Me.grpbxPolyconic.Controls.Add(Me.txtbxPolyconFalseNorthing)
        Me.grpbxPolyconic.Controls.Add(Me.txtbxPolyconFalseEasting)
        Me.grpbxPolyconic.Controls.Add(Me.txtbxPolyconLatPO)
        Me.grpbxPolyconic.Controls.Add(Me.lblPolyconFalseNorthing)
        Me.grpbxPolyconic.Controls.Add(Me.lblPolyconFalseEasting)
        Me.grpbxPolyconic.Controls.Add(Me.lblPolyconLatPO)
        Me.grpbxPolyconic.Location = New System.Drawing.Point(12, 36)
        Me.grpbxPolyconic.Name = "grpbxPolyconic"
        Me.grpbxPolyconic.Size = New System.Drawing.Size(609, 122)
        Me.grpbxPolyconic.TabIndex = 120
        Me.grpbxPolyconic.TabStop = False
        Me.grpbxPolyconic.Text = "Polyconic"
        '
        'txtbxPolyconLongCM
        '
        Me.txtbxPolyconLongCM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxPolyconLongCM.Location = New System.Drawing.Point(177, 18)
        Me.txtbxPolyconLongCM.Name = "txtbxPolyconLongCM"
        Me.txtbxPolyconLongCM.Size = New System.Drawing.Size(424, 20)
        Me.txtbxPolyconLongCM.TabIndex = 135
        '
        'lblPolyconLongCM
        '
        Me.lblPolyconLongCM.Location = New System.Drawing.Point(12, 21)
        Me.lblPolyconLongCM.Name = "lblPolyconLongCM"
        Me.lblPolyconLongCM.Size = New System.Drawing.Size(171, 19)
        Me.lblPolyconLongCM.TabIndex = 134
        Me.lblPolyconLongCM.Text = "Longitude of Central Meridian:"
        '
        'txtbxPolyconFalseNorthing
        '
        Me.txtbxPolyconFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxPolyconFalseNorthing.Location = New System.Drawing.Point(177, 97)
        Me.txtbxPolyconFalseNorthing.Name = "txtbxPolyconFalseNorthing"
        Me.txtbxPolyconFalseNorthing.Size = New System.Drawing.Size(424, 20)
        Me.txtbxPolyconFalseNorthing.TabIndex = 133
        '
        'txtbxPolyconFalseEasting
        '
        Me.txtbxPolyconFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxPolyconFalseEasting.Location = New System.Drawing.Point(177, 70)
        Me.txtbxPolyconFalseEasting.Name = "txtbxPolyconFalseEasting"
        Me.txtbxPolyconFalseEasting.Size = New System.Drawing.Size(424, 20)
        Me.txtbxPolyconFalseEasting.TabIndex = 131
        '
        'txtbxPolyconLatPO
        '
        Me.txtbxPolyconLatPO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxPolyconLatPO.Location = New System.Drawing.Point(177, 44)
        Me.txtbxPolyconLatPO.Name = "txtbxPolyconLatPO"
        Me.txtbxPolyconLatPO.Size = New System.Drawing.Size(424, 20)
        Me.txtbxPolyconLatPO.TabIndex = 129
        '
        'lblPolyconFalseNorthing
        '
        Me.lblPolyconFalseNorthing.Location = New System.Drawing.Point(12, 100)
        Me.lblPolyconFalseNorthing.Name = "lblPolyconFalseNorthing"
        Me.lblPolyconFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblPolyconFalseNorthing.TabIndex = 132
        Me.lblPolyconFalseNorthing.Text = "False Northing:"
        '
        'lblPolyconFalseEasting
        '
        Me.lblPolyconFalseEasting.Location = New System.Drawing.Point(12, 73)
        Me.lblPolyconFalseEasting.Name = "lblPolyconFalseEasting"
        Me.lblPolyconFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblPolyconFalseEasting.TabIndex = 130
        Me.lblPolyconFalseEasting.Text = "False Easting:"
        '
        'lblPolyconLatPO
        '
        Me.lblPolyconLatPO.Location = New System.Drawing.Point(12, 47)
        Me.lblPolyconLatPO.Name = "lblPolyconLatPO"
        Me.lblPolyconLatPO.Size = New System.Drawing.Size(171, 19)
        Me.lblPolyconLatPO.TabIndex = 128
        Me.lblPolyconLatPO.Text = "Latitude of Projection Origin:"
        '
        'grpbxPolarStereographic
        '
        Me.grpbxPolarStereographic.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxPolarStereographic.Controls.Add(Me.txtbxPolardStereoFalseNorthing)
        Me.grpbxPolarStereographic.Controls.Add(Me.lblPolardStereoFalseNorthing)
        Me.grpbxPolarStereographic.Controls.Add(Me.txtbxPolardStereoFalseEasting)
        Me.grpbxPolarStereographic.Controls.Add(Me.lblPolardStereoFalseEasting)
        Me.grpbxPolarStereographic.Controls.Add(Me.txtbxPolardStereoStandardParallelOrScalePO)
        Me.grpbxPolarStereographic.Controls.Add(Me.lblPolardStereoStandardParallelOrScalePO)
        Me.grpbxPolarStereographic.Controls.Add(Me.rdobtnPolarStereoScalePO)
        Me.grpbxPolarStereographic.Controls.Add(Me.rdobtnPolarStereoStandardParallel)
        Me.grpbxPolarStereographic.Controls.Add(Me.txtbxPolardStereoStraightVertLongPole)
        Me.grpbxPolarStereographic.Controls.Add(Me.lblPolardStereoStraightVertLongPole)
        Me.grpbxPolarStereographic.Location = New System.Drawing.Point(12, 36)
        Me.grpbxPolarStereographic.Name = "grpbxPolarStereographic"
        Me.grpbxPolarStereographic.Size = New System.Drawing.Size(609, 119)
        Me.grpbxPolarStereographic.TabIndex = 119
        Me.grpbxPolarStereographic.TabStop = False
        Me.grpbxPolarStereographic.Text = "Polar Stereographic"
        '
        'txtbxPolardStereoFalseNorthing
        '
        Me.txtbxPolardStereoFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxPolardStereoFalseNorthing.Location = New System.Drawing.Point(404, 86)
        Me.txtbxPolardStereoFalseNorthing.Name = "txtbxPolardStereoFalseNorthing"
        Me.txtbxPolardStereoFalseNorthing.Size = New System.Drawing.Size(197, 20)
        Me.txtbxPolardStereoFalseNorthing.TabIndex = 91
        '
        'lblPolardStereoFalseNorthing
        '
        Me.lblPolardStereoFalseNorthing.Location = New System.Drawing.Point(212, 89)
        Me.lblPolardStereoFalseNorthing.Name = "lblPolardStereoFalseNorthing"
        Me.lblPolardStereoFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblPolardStereoFalseNorthing.TabIndex = 90
        Me.lblPolardStereoFalseNorthing.Text = "False Northing:"
        '
        'txtbxPolardStereoFalseEasting
        '
        Me.txtbxPolardStereoFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxPolardStereoFalseEasting.Location = New System.Drawing.Point(404, 61)
        Me.txtbxPolardStereoFalseEasting.Name = "txtbxPolardStereoFalseEasting"
        Me.txtbxPolardStereoFalseEasting.Size = New System.Drawing.Size(197, 20)
        Me.txtbxPolardStereoFalseEasting.TabIndex = 89
        '
        'lblPolardStereoFalseEasting
        '
        Me.lblPolardStereoFalseEasting.Location = New System.Drawing.Point(212, 64)
        Me.lblPolardStereoFalseEasting.Name = "lblPolardStereoFalseEasting"
        Me.lblPolardStereoFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblPolardStereoFalseEasting.TabIndex = 88
        Me.lblPolardStereoFalseEasting.Text = "False Easting:"
        '
        'txtbxPolardStereoStandardParallelOrScalePO
        '
        Me.txtbxPolardStereoStandardParallelOrScalePO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxPolardStereoStandardParallelOrScalePO.Location = New System.Drawing.Point(404, 36)
        Me.txtbxPolardStereoStandardParallelOrScalePO.Name = "txtbxPolardStereoStandardParallelOrScalePO"
        Me.txtbxPolardStereoStandardParallelOrScalePO.Size = New System.Drawing.Size(197, 20)
        Me.txtbxPolardStereoStandardParallelOrScalePO.TabIndex = 87
        '
        'lblPolardStereoStandardParallelOrScalePO
        '
        Me.lblPolardStereoStandardParallelOrScalePO.Location = New System.Drawing.Point(212, 39)
        Me.lblPolardStereoStandardParallelOrScalePO.Name = "lblPolardStereoStandardParallelOrScalePO"
        Me.lblPolardStereoStandardParallelOrScalePO.Size = New System.Drawing.Size(171, 19)
        Me.lblPolardStereoStandardParallelOrScalePO.TabIndex = 86
        Me.lblPolardStereoStandardParallelOrScalePO.Text = "Standard Parallel:"
        '
        'rdobtnPolarStereoScalePO
        '
        Me.rdobtnPolarStereoScalePO.AutoSize = True
        Me.rdobtnPolarStereoScalePO.Location = New System.Drawing.Point(7, 61)
        Me.rdobtnPolarStereoScalePO.Name = "rdobtnPolarStereoScalePO"
        Me.rdobtnPolarStereoScalePO.Size = New System.Drawing.Size(177, 17)
        Me.rdobtnPolarStereoScalePO.TabIndex = 85
        Me.rdobtnPolarStereoScalePO.Text = "Scale Factor at Projection Origin"
        Me.rdobtnPolarStereoScalePO.UseVisualStyleBackColor = True
        '
        'rdobtnPolarStereoStandardParallel
        '
        Me.rdobtnPolarStereoStandardParallel.AutoSize = True
        Me.rdobtnPolarStereoStandardParallel.Checked = True
        Me.rdobtnPolarStereoStandardParallel.Location = New System.Drawing.Point(7, 38)
        Me.rdobtnPolarStereoStandardParallel.Name = "rdobtnPolarStereoStandardParallel"
        Me.rdobtnPolarStereoStandardParallel.Size = New System.Drawing.Size(105, 17)
        Me.rdobtnPolarStereoStandardParallel.TabIndex = 84
        Me.rdobtnPolarStereoStandardParallel.TabStop = True
        Me.rdobtnPolarStereoStandardParallel.Text = "Standard Parallel"
        Me.rdobtnPolarStereoStandardParallel.UseVisualStyleBackColor = True
        '
        'txtbxPolardStereoStraightVertLongPole
        '
        Me.txtbxPolardStereoStraightVertLongPole.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxPolardStereoStraightVertLongPole.Location = New System.Drawing.Point(404, 11)
        Me.txtbxPolardStereoStraightVertLongPole.Name = "txtbxPolardStereoStraightVertLongPole"
        Me.txtbxPolardStereoStraightVertLongPole.Size = New System.Drawing.Size(197, 20)
        Me.txtbxPolardStereoStraightVertLongPole.TabIndex = 83
        '
        'lblPolardStereoStraightVertLongPole
        '
        Me.lblPolardStereoStraightVertLongPole.Location = New System.Drawing.Point(212, 14)
        Me.lblPolardStereoStraightVertLongPole.Name = "lblPolardStereoStraightVertLongPole"
        Me.lblPolardStereoStraightVertLongPole.Size = New System.Drawing.Size(216, 19)
        Me.lblPolardStereoStraightVertLongPole.TabIndex = 82
        Me.lblPolardStereoStraightVertLongPole.Text = "Straight Vertical Longitude from Pole:"
        '
        'grpbxOrthographic
        '
        Me.grpbxOrthographic.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxOrthographic.Controls.Add(Me.txtbxOrthoFalseNorthing)
        Me.grpbxOrthographic.Controls.Add(Me.lblOrthoFalseNorthing)
        Me.grpbxOrthographic.Controls.Add(Me.txtbxOrthoFalseEasting)
        Me.grpbxOrthographic.Controls.Add(Me.lblOrthoFalseEasting)
        Me.grpbxOrthographic.Controls.Add(Me.txtbxOrthoLatPC)
        Me.grpbxOrthographic.Controls.Add(Me.lblOrthoLatPC)
        Me.grpbxOrthographic.Controls.Add(Me.txtbxOrthoLongPC)
        Me.grpbxOrthographic.Controls.Add(Me.lblOrthoLongPC)
        Me.grpbxOrthographic.Location = New System.Drawing.Point(12, 36)
        Me.grpbxOrthographic.Name = "grpbxOrthographic"
        Me.grpbxOrthographic.Size = New System.Drawing.Size(609, 119)
        Me.grpbxOrthographic.TabIndex = 118
        Me.grpbxOrthographic.TabStop = False
        Me.grpbxOrthographic.Text = "Orthographic"
        '
        'txtbxOrthoFalseNorthing
        '
        Me.txtbxOrthoFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxOrthoFalseNorthing.Location = New System.Drawing.Point(172, 90)
        Me.txtbxOrthoFalseNorthing.Name = "txtbxOrthoFalseNorthing"
        Me.txtbxOrthoFalseNorthing.Size = New System.Drawing.Size(429, 20)
        Me.txtbxOrthoFalseNorthing.TabIndex = 99
        '
        'lblOrthoFalseNorthing
        '
        Me.lblOrthoFalseNorthing.Location = New System.Drawing.Point(9, 93)
        Me.lblOrthoFalseNorthing.Name = "lblOrthoFalseNorthing"
        Me.lblOrthoFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblOrthoFalseNorthing.TabIndex = 98
        Me.lblOrthoFalseNorthing.Text = "False Northing:"
        '
        'txtbxOrthoFalseEasting
        '
        Me.txtbxOrthoFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxOrthoFalseEasting.Location = New System.Drawing.Point(172, 65)
        Me.txtbxOrthoFalseEasting.Name = "txtbxOrthoFalseEasting"
        Me.txtbxOrthoFalseEasting.Size = New System.Drawing.Size(429, 20)
        Me.txtbxOrthoFalseEasting.TabIndex = 97
        '
        'lblOrthoFalseEasting
        '
        Me.lblOrthoFalseEasting.Location = New System.Drawing.Point(9, 68)
        Me.lblOrthoFalseEasting.Name = "lblOrthoFalseEasting"
        Me.lblOrthoFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblOrthoFalseEasting.TabIndex = 96
        Me.lblOrthoFalseEasting.Text = "False Easting:"
        '
        'txtbxOrthoLatPC
        '
        Me.txtbxOrthoLatPC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxOrthoLatPC.Location = New System.Drawing.Point(172, 40)
        Me.txtbxOrthoLatPC.Name = "txtbxOrthoLatPC"
        Me.txtbxOrthoLatPC.Size = New System.Drawing.Size(429, 20)
        Me.txtbxOrthoLatPC.TabIndex = 95
        '
        'lblOrthoLatPC
        '
        Me.lblOrthoLatPC.Location = New System.Drawing.Point(9, 43)
        Me.lblOrthoLatPC.Name = "lblOrthoLatPC"
        Me.lblOrthoLatPC.Size = New System.Drawing.Size(171, 19)
        Me.lblOrthoLatPC.TabIndex = 94
        Me.lblOrthoLatPC.Text = "Latitude of Projection Center:"
        '
        'txtbxOrthoLongPC
        '
        Me.txtbxOrthoLongPC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxOrthoLongPC.Location = New System.Drawing.Point(172, 15)
        Me.txtbxOrthoLongPC.Name = "txtbxOrthoLongPC"
        Me.txtbxOrthoLongPC.Size = New System.Drawing.Size(429, 20)
        Me.txtbxOrthoLongPC.TabIndex = 93
        '
        'lblOrthoLongPC
        '
        Me.lblOrthoLongPC.Location = New System.Drawing.Point(9, 18)
        Me.lblOrthoLongPC.Name = "lblOrthoLongPC"
        Me.lblOrthoLongPC.Size = New System.Drawing.Size(216, 19)
        Me.lblOrthoLongPC.TabIndex = 92
        Me.lblOrthoLongPC.Text = "Longitude of Projection Center:"
        '
        'grpbxObliqueMercator
        '
        Me.grpbxObliqueMercator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxObliqueMercator.Controls.Add(Me.rdobtnObMercLinePoint)
        Me.grpbxObliqueMercator.Controls.Add(Me.rdobtnObMercLineAzi)
        Me.grpbxObliqueMercator.Controls.Add(Me.pnlObMercPoint)
        Me.grpbxObliqueMercator.Controls.Add(Me.pnlObMercAzimuth)
        Me.grpbxObliqueMercator.Location = New System.Drawing.Point(12, 36)
        Me.grpbxObliqueMercator.Name = "grpbxObliqueMercator"
        Me.grpbxObliqueMercator.Size = New System.Drawing.Size(609, 231)
        Me.grpbxObliqueMercator.TabIndex = 117
        Me.grpbxObliqueMercator.TabStop = False
        Me.grpbxObliqueMercator.Text = "Oblique Mercator"
        '
        'rdobtnObMercLinePoint
        '
        Me.rdobtnObMercLinePoint.AutoSize = True
        Me.rdobtnObMercLinePoint.Location = New System.Drawing.Point(7, 122)
        Me.rdobtnObMercLinePoint.Name = "rdobtnObMercLinePoint"
        Me.rdobtnObMercLinePoint.Size = New System.Drawing.Size(111, 17)
        Me.rdobtnObMercLinePoint.TabIndex = 112
        Me.rdobtnObMercLinePoint.Text = "Oblique Line Point"
        Me.rdobtnObMercLinePoint.UseVisualStyleBackColor = True
        '
        'rdobtnObMercLineAzi
        '
        Me.rdobtnObMercLineAzi.AutoSize = True
        Me.rdobtnObMercLineAzi.Checked = True
        Me.rdobtnObMercLineAzi.Location = New System.Drawing.Point(7, 99)
        Me.rdobtnObMercLineAzi.Name = "rdobtnObMercLineAzi"
        Me.rdobtnObMercLineAzi.Size = New System.Drawing.Size(124, 17)
        Me.rdobtnObMercLineAzi.TabIndex = 111
        Me.rdobtnObMercLineAzi.TabStop = True
        Me.rdobtnObMercLineAzi.Text = "Oblique Line Azimuth"
        Me.rdobtnObMercLineAzi.UseVisualStyleBackColor = True
        '
        'pnlObMercPoint
        '
        Me.pnlObMercPoint.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlObMercPoint.Controls.Add(Me.txtbxObMercPointFalseNorthing)
        Me.pnlObMercPoint.Controls.Add(Me.txtbxObMercPointScaleCL)
        Me.pnlObMercPoint.Controls.Add(Me.txtbxObMercPointFalseEasting)
        Me.pnlObMercPoint.Controls.Add(Me.txtbxObMercPointLineLat1)
        Me.pnlObMercPoint.Controls.Add(Me.txtbxObMercPointLatPO)
        Me.pnlObMercPoint.Controls.Add(Me.txtbxObMercPointLineLong1)
        Me.pnlObMercPoint.Controls.Add(Me.txtbxObMercPointLineLong2)
        Me.pnlObMercPoint.Controls.Add(Me.txtbxObMercPointLineLat2)
        Me.pnlObMercPoint.Controls.Add(Me.lblObMercPointScaleCL)
        Me.pnlObMercPoint.Controls.Add(Me.lblObMercPointLineLat1)
        Me.pnlObMercPoint.Controls.Add(Me.lblObMercPointLineLong1)
        Me.pnlObMercPoint.Controls.Add(Me.lblObMercPointLineLat2)
        Me.pnlObMercPoint.Controls.Add(Me.lblObMercPointFalseNorthing)
        Me.pnlObMercPoint.Controls.Add(Me.lblObMercPointFalseEasting)
        Me.pnlObMercPoint.Controls.Add(Me.lblObMercPointLatPO)
        Me.pnlObMercPoint.Controls.Add(Me.lblObMercPointLineLong2)
        Me.pnlObMercPoint.Location = New System.Drawing.Point(172, 6)
        Me.pnlObMercPoint.Name = "pnlObMercPoint"
        Me.pnlObMercPoint.Size = New System.Drawing.Size(427, 214)
        Me.pnlObMercPoint.TabIndex = 113
        '
        'txtbxObMercPointFalseNorthing
        '
        Me.txtbxObMercPointFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxObMercPointFalseNorthing.Location = New System.Drawing.Point(162, 184)
        Me.txtbxObMercPointFalseNorthing.Name = "txtbxObMercPointFalseNorthing"
        Me.txtbxObMercPointFalseNorthing.Size = New System.Drawing.Size(261, 20)
        Me.txtbxObMercPointFalseNorthing.TabIndex = 103
        '
        'txtbxObMercPointScaleCL
        '
        Me.txtbxObMercPointScaleCL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxObMercPointScaleCL.Location = New System.Drawing.Point(162, 8)
        Me.txtbxObMercPointScaleCL.Name = "txtbxObMercPointScaleCL"
        Me.txtbxObMercPointScaleCL.Size = New System.Drawing.Size(261, 20)
        Me.txtbxObMercPointScaleCL.TabIndex = 89
        '
        'txtbxObMercPointFalseEasting
        '
        Me.txtbxObMercPointFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxObMercPointFalseEasting.Location = New System.Drawing.Point(162, 159)
        Me.txtbxObMercPointFalseEasting.Name = "txtbxObMercPointFalseEasting"
        Me.txtbxObMercPointFalseEasting.Size = New System.Drawing.Size(261, 20)
        Me.txtbxObMercPointFalseEasting.TabIndex = 101
        '
        'txtbxObMercPointLineLat1
        '
        Me.txtbxObMercPointLineLat1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxObMercPointLineLat1.Location = New System.Drawing.Point(162, 33)
        Me.txtbxObMercPointLineLat1.Name = "txtbxObMercPointLineLat1"
        Me.txtbxObMercPointLineLat1.Size = New System.Drawing.Size(261, 20)
        Me.txtbxObMercPointLineLat1.TabIndex = 91
        '
        'txtbxObMercPointLatPO
        '
        Me.txtbxObMercPointLatPO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxObMercPointLatPO.Location = New System.Drawing.Point(162, 134)
        Me.txtbxObMercPointLatPO.Name = "txtbxObMercPointLatPO"
        Me.txtbxObMercPointLatPO.Size = New System.Drawing.Size(261, 20)
        Me.txtbxObMercPointLatPO.TabIndex = 99
        '
        'txtbxObMercPointLineLong1
        '
        Me.txtbxObMercPointLineLong1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxObMercPointLineLong1.Location = New System.Drawing.Point(162, 58)
        Me.txtbxObMercPointLineLong1.Name = "txtbxObMercPointLineLong1"
        Me.txtbxObMercPointLineLong1.Size = New System.Drawing.Size(261, 20)
        Me.txtbxObMercPointLineLong1.TabIndex = 93
        '
        'txtbxObMercPointLineLong2
        '
        Me.txtbxObMercPointLineLong2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxObMercPointLineLong2.Location = New System.Drawing.Point(162, 109)
        Me.txtbxObMercPointLineLong2.Name = "txtbxObMercPointLineLong2"
        Me.txtbxObMercPointLineLong2.Size = New System.Drawing.Size(261, 20)
        Me.txtbxObMercPointLineLong2.TabIndex = 97
        '
        'txtbxObMercPointLineLat2
        '
        Me.txtbxObMercPointLineLat2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxObMercPointLineLat2.Location = New System.Drawing.Point(162, 83)
        Me.txtbxObMercPointLineLat2.Name = "txtbxObMercPointLineLat2"
        Me.txtbxObMercPointLineLat2.Size = New System.Drawing.Size(261, 20)
        Me.txtbxObMercPointLineLat2.TabIndex = 95
        '
        'lblObMercPointScaleCL
        '
        Me.lblObMercPointScaleCL.Location = New System.Drawing.Point(9, 11)
        Me.lblObMercPointScaleCL.Name = "lblObMercPointScaleCL"
        Me.lblObMercPointScaleCL.Size = New System.Drawing.Size(171, 19)
        Me.lblObMercPointScaleCL.TabIndex = 88
        Me.lblObMercPointScaleCL.Text = "Scale Factor at Center Line:"
        '
        'lblObMercPointLineLat1
        '
        Me.lblObMercPointLineLat1.Location = New System.Drawing.Point(9, 36)
        Me.lblObMercPointLineLat1.Name = "lblObMercPointLineLat1"
        Me.lblObMercPointLineLat1.Size = New System.Drawing.Size(171, 19)
        Me.lblObMercPointLineLat1.TabIndex = 90
        Me.lblObMercPointLineLat1.Text = "Oblique Line Latitude:"
        '
        'lblObMercPointLineLong1
        '
        Me.lblObMercPointLineLong1.Location = New System.Drawing.Point(9, 61)
        Me.lblObMercPointLineLong1.Name = "lblObMercPointLineLong1"
        Me.lblObMercPointLineLong1.Size = New System.Drawing.Size(171, 19)
        Me.lblObMercPointLineLong1.TabIndex = 92
        Me.lblObMercPointLineLong1.Text = "Oblique Line Longitude:"
        '
        'lblObMercPointLineLat2
        '
        Me.lblObMercPointLineLat2.Location = New System.Drawing.Point(9, 86)
        Me.lblObMercPointLineLat2.Name = "lblObMercPointLineLat2"
        Me.lblObMercPointLineLat2.Size = New System.Drawing.Size(171, 19)
        Me.lblObMercPointLineLat2.TabIndex = 94
        Me.lblObMercPointLineLat2.Text = "Oblique Line Latitude:"
        '
        'lblObMercPointFalseNorthing
        '
        Me.lblObMercPointFalseNorthing.Location = New System.Drawing.Point(9, 187)
        Me.lblObMercPointFalseNorthing.Name = "lblObMercPointFalseNorthing"
        Me.lblObMercPointFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblObMercPointFalseNorthing.TabIndex = 102
        Me.lblObMercPointFalseNorthing.Text = "False Northing:"
        '
        'lblObMercPointFalseEasting
        '
        Me.lblObMercPointFalseEasting.Location = New System.Drawing.Point(9, 162)
        Me.lblObMercPointFalseEasting.Name = "lblObMercPointFalseEasting"
        Me.lblObMercPointFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblObMercPointFalseEasting.TabIndex = 100
        Me.lblObMercPointFalseEasting.Text = "False Easting:"
        '
        'lblObMercPointLatPO
        '
        Me.lblObMercPointLatPO.Location = New System.Drawing.Point(9, 137)
        Me.lblObMercPointLatPO.Name = "lblObMercPointLatPO"
        Me.lblObMercPointLatPO.Size = New System.Drawing.Size(171, 19)
        Me.lblObMercPointLatPO.TabIndex = 98
        Me.lblObMercPointLatPO.Text = "Latitude of Projection Origin:"
        '
        'lblObMercPointLineLong2
        '
        Me.lblObMercPointLineLong2.Location = New System.Drawing.Point(9, 112)
        Me.lblObMercPointLineLong2.Name = "lblObMercPointLineLong2"
        Me.lblObMercPointLineLong2.Size = New System.Drawing.Size(171, 19)
        Me.lblObMercPointLineLong2.TabIndex = 96
        Me.lblObMercPointLineLong2.Text = "Oblique Line Longitude:"
        '
        'pnlObMercAzimuth
        '
        Me.pnlObMercAzimuth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlObMercAzimuth.Controls.Add(Me.txtbxObMercAziAngle)
        Me.pnlObMercAzimuth.Controls.Add(Me.lblObMercAziAngle)
        Me.pnlObMercAzimuth.Controls.Add(Me.txtbxObMercAziMeasurePointLong)
        Me.pnlObMercAzimuth.Controls.Add(Me.lblObMercAziMeasurePointLong)
        Me.pnlObMercAzimuth.Controls.Add(Me.txtbxObMercAziFalseNorthing)
        Me.pnlObMercAzimuth.Controls.Add(Me.txtbxObMercAziScaleCL)
        Me.pnlObMercAzimuth.Controls.Add(Me.txtbxObMercAziFalseEasting)
        Me.pnlObMercAzimuth.Controls.Add(Me.txtbxObMercAziLatPO)
        Me.pnlObMercAzimuth.Controls.Add(Me.lblObMercAziScaleCL)
        Me.pnlObMercAzimuth.Controls.Add(Me.lblObMercAziFalseNorthing)
        Me.pnlObMercAzimuth.Controls.Add(Me.lblObMercAziFalseEasting)
        Me.pnlObMercAzimuth.Controls.Add(Me.lblObMercAziLatPO)
        Me.pnlObMercAzimuth.Location = New System.Drawing.Point(174, 6)
        Me.pnlObMercAzimuth.Name = "pnlObMercAzimuth"
        Me.pnlObMercAzimuth.Size = New System.Drawing.Size(424, 174)
        Me.pnlObMercAzimuth.TabIndex = 114
        '
        'txtbxObMercAziAngle
        '
        Me.txtbxObMercAziAngle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxObMercAziAngle.Location = New System.Drawing.Point(186, 36)
        Me.txtbxObMercAziAngle.Name = "txtbxObMercAziAngle"
        Me.txtbxObMercAziAngle.Size = New System.Drawing.Size(234, 20)
        Me.txtbxObMercAziAngle.TabIndex = 107
        '
        'lblObMercAziAngle
        '
        Me.lblObMercAziAngle.Location = New System.Drawing.Point(9, 39)
        Me.lblObMercAziAngle.Name = "lblObMercAziAngle"
        Me.lblObMercAziAngle.Size = New System.Drawing.Size(171, 19)
        Me.lblObMercAziAngle.TabIndex = 106
        Me.lblObMercAziAngle.Text = "Azimuthal Angle:"
        '
        'txtbxObMercAziMeasurePointLong
        '
        Me.txtbxObMercAziMeasurePointLong.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxObMercAziMeasurePointLong.Location = New System.Drawing.Point(186, 62)
        Me.txtbxObMercAziMeasurePointLong.Name = "txtbxObMercAziMeasurePointLong"
        Me.txtbxObMercAziMeasurePointLong.Size = New System.Drawing.Size(234, 20)
        Me.txtbxObMercAziMeasurePointLong.TabIndex = 105
        '
        'lblObMercAziMeasurePointLong
        '
        Me.lblObMercAziMeasurePointLong.Location = New System.Drawing.Point(9, 65)
        Me.lblObMercAziMeasurePointLong.Name = "lblObMercAziMeasurePointLong"
        Me.lblObMercAziMeasurePointLong.Size = New System.Drawing.Size(200, 19)
        Me.lblObMercAziMeasurePointLong.TabIndex = 104
        Me.lblObMercAziMeasurePointLong.Text = "Azimuth Measure Point Longitude:"
        '
        'txtbxObMercAziFalseNorthing
        '
        Me.txtbxObMercAziFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxObMercAziFalseNorthing.Location = New System.Drawing.Point(186, 144)
        Me.txtbxObMercAziFalseNorthing.Name = "txtbxObMercAziFalseNorthing"
        Me.txtbxObMercAziFalseNorthing.Size = New System.Drawing.Size(234, 20)
        Me.txtbxObMercAziFalseNorthing.TabIndex = 103
        '
        'txtbxObMercAziScaleCL
        '
        Me.txtbxObMercAziScaleCL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxObMercAziScaleCL.Location = New System.Drawing.Point(186, 9)
        Me.txtbxObMercAziScaleCL.Name = "txtbxObMercAziScaleCL"
        Me.txtbxObMercAziScaleCL.Size = New System.Drawing.Size(234, 20)
        Me.txtbxObMercAziScaleCL.TabIndex = 89
        '
        'txtbxObMercAziFalseEasting
        '
        Me.txtbxObMercAziFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxObMercAziFalseEasting.Location = New System.Drawing.Point(186, 117)
        Me.txtbxObMercAziFalseEasting.Name = "txtbxObMercAziFalseEasting"
        Me.txtbxObMercAziFalseEasting.Size = New System.Drawing.Size(234, 20)
        Me.txtbxObMercAziFalseEasting.TabIndex = 101
        '
        'txtbxObMercAziLatPO
        '
        Me.txtbxObMercAziLatPO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxObMercAziLatPO.Location = New System.Drawing.Point(186, 91)
        Me.txtbxObMercAziLatPO.Name = "txtbxObMercAziLatPO"
        Me.txtbxObMercAziLatPO.Size = New System.Drawing.Size(234, 20)
        Me.txtbxObMercAziLatPO.TabIndex = 99
        '
        'lblObMercAziScaleCL
        '
        Me.lblObMercAziScaleCL.Location = New System.Drawing.Point(9, 12)
        Me.lblObMercAziScaleCL.Name = "lblObMercAziScaleCL"
        Me.lblObMercAziScaleCL.Size = New System.Drawing.Size(171, 19)
        Me.lblObMercAziScaleCL.TabIndex = 88
        Me.lblObMercAziScaleCL.Text = "Scale Factor at Center Line:"
        '
        'lblObMercAziFalseNorthing
        '
        Me.lblObMercAziFalseNorthing.Location = New System.Drawing.Point(9, 147)
        Me.lblObMercAziFalseNorthing.Name = "lblObMercAziFalseNorthing"
        Me.lblObMercAziFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblObMercAziFalseNorthing.TabIndex = 102
        Me.lblObMercAziFalseNorthing.Text = "False Northing:"
        '
        'lblObMercAziFalseEasting
        '
        Me.lblObMercAziFalseEasting.Location = New System.Drawing.Point(9, 120)
        Me.lblObMercAziFalseEasting.Name = "lblObMercAziFalseEasting"
        Me.lblObMercAziFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblObMercAziFalseEasting.TabIndex = 100
        Me.lblObMercAziFalseEasting.Text = "False Easting:"
        '
        'lblObMercAziLatPO
        '
        Me.lblObMercAziLatPO.Location = New System.Drawing.Point(9, 94)
        Me.lblObMercAziLatPO.Name = "lblObMercAziLatPO"
        Me.lblObMercAziLatPO.Size = New System.Drawing.Size(171, 19)
        Me.lblObMercAziLatPO.TabIndex = 98
        Me.lblObMercAziLatPO.Text = "Latitude of Projection Origin:"
        '
        'grpbxMillerCylindrical
        '
        Me.grpbxMillerCylindrical.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxMillerCylindrical.Controls.Add(Me.txtbxMillerFalseNorthing)
        Me.grpbxMillerCylindrical.Controls.Add(Me.lblMillerFalseNorthing)
        Me.grpbxMillerCylindrical.Controls.Add(Me.txtbxMillerFalseEasting)
        Me.grpbxMillerCylindrical.Controls.Add(Me.lblMillerFalseEasting)
        Me.grpbxMillerCylindrical.Controls.Add(Me.txtbxMillerLongCM)
        Me.grpbxMillerCylindrical.Controls.Add(Me.lblMillerLongCM)
        Me.grpbxMillerCylindrical.Location = New System.Drawing.Point(12, 36)
        Me.grpbxMillerCylindrical.Name = "grpbxMillerCylindrical"
        Me.grpbxMillerCylindrical.Size = New System.Drawing.Size(609, 96)
        Me.grpbxMillerCylindrical.TabIndex = 116
        Me.grpbxMillerCylindrical.TabStop = False
        Me.grpbxMillerCylindrical.Text = "Miller Cylindrical"
        '
        'txtbxMillerFalseNorthing
        '
        Me.txtbxMillerFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxMillerFalseNorthing.Location = New System.Drawing.Point(171, 67)
        Me.txtbxMillerFalseNorthing.Name = "txtbxMillerFalseNorthing"
        Me.txtbxMillerFalseNorthing.Size = New System.Drawing.Size(429, 20)
        Me.txtbxMillerFalseNorthing.TabIndex = 105
        '
        'lblMillerFalseNorthing
        '
        Me.lblMillerFalseNorthing.Location = New System.Drawing.Point(8, 70)
        Me.lblMillerFalseNorthing.Name = "lblMillerFalseNorthing"
        Me.lblMillerFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblMillerFalseNorthing.TabIndex = 104
        Me.lblMillerFalseNorthing.Text = "False Northing:"
        '
        'txtbxMillerFalseEasting
        '
        Me.txtbxMillerFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxMillerFalseEasting.Location = New System.Drawing.Point(171, 42)
        Me.txtbxMillerFalseEasting.Name = "txtbxMillerFalseEasting"
        Me.txtbxMillerFalseEasting.Size = New System.Drawing.Size(429, 20)
        Me.txtbxMillerFalseEasting.TabIndex = 103
        '
        'lblMillerFalseEasting
        '
        Me.lblMillerFalseEasting.Location = New System.Drawing.Point(8, 45)
        Me.lblMillerFalseEasting.Name = "lblMillerFalseEasting"
        Me.lblMillerFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblMillerFalseEasting.TabIndex = 102
        Me.lblMillerFalseEasting.Text = "False Easting:"
        '
        'txtbxMillerLongCM
        '
        Me.txtbxMillerLongCM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxMillerLongCM.Location = New System.Drawing.Point(171, 17)
        Me.txtbxMillerLongCM.Name = "txtbxMillerLongCM"

    End Sub

End Class
