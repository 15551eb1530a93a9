Partial Class frmPlanarEncoding
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeStereographicToStatePlaneLayout()
        '
        'txtbxSPCSLambertLatPO
        '
        Me.txtbxSPCSLambertLatPO.Size = New System.Drawing.Size(261, 20)
        Me.txtbxSPCSLambertLatPO.TabIndex = 99
        '
        'lblSPCSLambertStandardParallel1
        '
        Me.lblSPCSLambertStandardParallel1.Location = New System.Drawing.Point(9, 32)
        Me.lblSPCSLambertStandardParallel1.Name = "lblSPCSLambertStandardParallel1"
        Me.lblSPCSLambertStandardParallel1.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSLambertStandardParallel1.TabIndex = 88
        Me.lblSPCSLambertStandardParallel1.Text = "Standard Parallel:"
        '
        'lblSPCSLambertZoneIdentifier
        '
        Me.lblSPCSLambertZoneIdentifier.Location = New System.Drawing.Point(9, 7)
        Me.lblSPCSLambertZoneIdentifier.Name = "lblSPCSLambertZoneIdentifier"
        Me.lblSPCSLambertZoneIdentifier.Size = New System.Drawing.Size(158, 19)
        Me.lblSPCSLambertZoneIdentifier.TabIndex = 84
        Me.lblSPCSLambertZoneIdentifier.Text = "SPCS Zone Identifier:"
        '
        'lblSPCSLambertFalseNorthing
        '
        Me.lblSPCSLambertFalseNorthing.Location = New System.Drawing.Point(9, 163)
        Me.lblSPCSLambertFalseNorthing.Name = "lblSPCSLambertFalseNorthing"
        Me.lblSPCSLambertFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSLambertFalseNorthing.TabIndex = 102
        Me.lblSPCSLambertFalseNorthing.Text = "False Northing:"
        '
        'lblSPCSLambertFalseEasting
        '
        Me.lblSPCSLambertFalseEasting.Location = New System.Drawing.Point(9, 136)
        Me.lblSPCSLambertFalseEasting.Name = "lblSPCSLambertFalseEasting"
        Me.lblSPCSLambertFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSLambertFalseEasting.TabIndex = 100
        Me.lblSPCSLambertFalseEasting.Text = "False Easting:"
        '
        'lblSPCSLambertLatPO
        '
        Me.lblSPCSLambertLatPO.Location = New System.Drawing.Point(9, 110)
        Me.lblSPCSLambertLatPO.Name = "lblSPCSLambertLatPO"
        Me.lblSPCSLambertLatPO.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSLambertLatPO.TabIndex = 98
        Me.lblSPCSLambertLatPO.Text = "Latitude of Projection Origin:"
        '
        'pnlSPCSTransMerc
        '
        Me.pnlSPCSTransMerc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSPCSTransMerc.Controls.Add(Me.txtbxSPCSTransMercLongCM)
        Me.pnlSPCSTransMerc.Controls.Add(Me.lblSPCSTransMercLongCM)
        Me.pnlSPCSTransMerc.Controls.Add(Me.txtbxSPCSTransMercZoneID)
        Me.pnlSPCSTransMerc.Controls.Add(Me.txtbxSPCSTransMercFalseNorthing)
        Me.pnlSPCSTransMerc.Controls.Add(Me.txtbxSPCSTransMercSFCM)
        Me.pnlSPCSTransMerc.Controls.Add(Me.txtbxSPCSTransMercFalseEasting)
        Me.pnlSPCSTransMerc.Controls.Add(Me.txtbxSPCSTransMercLatPO)
        Me.pnlSPCSTransMerc.Controls.Add(Me.lblSPCSTransMercSFCM)
        Me.pnlSPCSTransMerc.Controls.Add(Me.lblSPCSTransMercZoneID)
        Me.pnlSPCSTransMerc.Controls.Add(Me.lblSPCSTransMercFalseNorthing)
        Me.pnlSPCSTransMerc.Controls.Add(Me.lblSPCSTransMercFalseEasting)
        Me.pnlSPCSTransMerc.Controls.Add(Me.lblSPCSTransMercLatPO)
        Me.pnlSPCSTransMerc.Location = New System.Drawing.Point(173, 15)
        Me.pnlSPCSTransMerc.Name = "pnlSPCSTransMerc"
        Me.pnlSPCSTransMerc.Size = New System.Drawing.Size(425, 174)
        Me.pnlSPCSTransMerc.TabIndex = 109
        '
        'txtbxSPCSTransMercLongCM
        '
        Me.txtbxSPCSTransMercLongCM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSTransMercLongCM.Location = New System.Drawing.Point(174, 59)
        Me.txtbxSPCSTransMercLongCM.Name = "txtbxSPCSTransMercLongCM"
        Me.txtbxSPCSTransMercLongCM.Size = New System.Drawing.Size(247, 20)
        Me.txtbxSPCSTransMercLongCM.TabIndex = 105
        '
        'lblSPCSTransMercLongCM
        '
        Me.lblSPCSTransMercLongCM.Location = New System.Drawing.Point(9, 62)
        Me.lblSPCSTransMercLongCM.Name = "lblSPCSTransMercLongCM"
        Me.lblSPCSTransMercLongCM.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSTransMercLongCM.TabIndex = 104
        Me.lblSPCSTransMercLongCM.Text = "Longitude of Central Meridian:"
        '
        'txtbxSPCSTransMercZoneID
        '
        Me.txtbxSPCSTransMercZoneID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSTransMercZoneID.Location = New System.Drawing.Point(174, 4)
        Me.txtbxSPCSTransMercZoneID.Name = "txtbxSPCSTransMercZoneID"
        Me.txtbxSPCSTransMercZoneID.Size = New System.Drawing.Size(247, 20)
        Me.txtbxSPCSTransMercZoneID.TabIndex = 85
        '
        'txtbxSPCSTransMercFalseNorthing
        '
        Me.txtbxSPCSTransMercFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSTransMercFalseNorthing.Location = New System.Drawing.Point(174, 141)
        Me.txtbxSPCSTransMercFalseNorthing.Name = "txtbxSPCSTransMercFalseNorthing"
        Me.txtbxSPCSTransMercFalseNorthing.Size = New System.Drawing.Size(247, 20)
        Me.txtbxSPCSTransMercFalseNorthing.TabIndex = 103
        '
        'txtbxSPCSTransMercSFCM
        '
        Me.txtbxSPCSTransMercSFCM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSTransMercSFCM.Location = New System.Drawing.Point(174, 29)
        Me.txtbxSPCSTransMercSFCM.Name = "txtbxSPCSTransMercSFCM"
        Me.txtbxSPCSTransMercSFCM.Size = New System.Drawing.Size(247, 20)
        Me.txtbxSPCSTransMercSFCM.TabIndex = 89
        '
        'txtbxSPCSTransMercFalseEasting
        '
        Me.txtbxSPCSTransMercFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSTransMercFalseEasting.Location = New System.Drawing.Point(174, 114)
        Me.txtbxSPCSTransMercFalseEasting.Name = "txtbxSPCSTransMercFalseEasting"
        Me.txtbxSPCSTransMercFalseEasting.Size = New System.Drawing.Size(247, 20)
        Me.txtbxSPCSTransMercFalseEasting.TabIndex = 101
        '
        'txtbxSPCSTransMercLatPO
        '
        Me.txtbxSPCSTransMercLatPO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSTransMercLatPO.Location = New System.Drawing.Point(174, 88)
        Me.txtbxSPCSTransMercLatPO.Name = "txtbxSPCSTransMercLatPO"
        Me.txtbxSPCSTransMercLatPO.Size = New System.Drawing.Size(247, 20)
        Me.txtbxSPCSTransMercLatPO.TabIndex = 99
        '
        'lblSPCSTransMercSFCM
        '
        Me.lblSPCSTransMercSFCM.Location = New System.Drawing.Point(9, 32)
        Me.lblSPCSTransMercSFCM.Name = "lblSPCSTransMercSFCM"
        Me.lblSPCSTransMercSFCM.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSTransMercSFCM.TabIndex = 88
        Me.lblSPCSTransMercSFCM.Text = "Scale Factor at Central Meridian:"
        '
        'lblSPCSTransMercZoneID
        '
        Me.lblSPCSTransMercZoneID.Location = New System.Drawing.Point(9, 7)
        Me.lblSPCSTransMercZoneID.Name = "lblSPCSTransMercZoneID"
        Me.lblSPCSTransMercZoneID.Size = New System.Drawing.Size(158, 19)
        Me.lblSPCSTransMercZoneID.TabIndex = 84
        Me.lblSPCSTransMercZoneID.Text = "SPCS Zone Identifier:"
        '
        'lblSPCSTransMercFalseNorthing
        '
        Me.lblSPCSTransMercFalseNorthing.Location = New System.Drawing.Point(9, 144)
        Me.lblSPCSTransMercFalseNorthing.Name = "lblSPCSTransMercFalseNorthing"
        Me.lblSPCSTransMercFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSTransMercFalseNorthing.TabIndex = 102
        Me.lblSPCSTransMercFalseNorthing.Text = "False Northing:"
        '
        'lblSPCSTransMercFalseEasting
        '
        Me.lblSPCSTransMercFalseEasting.Location = New System.Drawing.Point(9, 117)
        Me.lblSPCSTransMercFalseEasting.Name = "lblSPCSTransMercFalseEasting"
        Me.lblSPCSTransMercFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSTransMercFalseEasting.TabIndex = 100
        Me.lblSPCSTransMercFalseEasting.Text = "False Easting:"
        '
        'lblSPCSTransMercLatPO
        '
        Me.lblSPCSTransMercLatPO.Location = New System.Drawing.Point(9, 91)
        Me.lblSPCSTransMercLatPO.Name = "lblSPCSTransMercLatPO"
        Me.lblSPCSTransMercLatPO.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSTransMercLatPO.TabIndex = 98
        Me.lblSPCSTransMercLatPO.Text = "Latitude of Projection Origin:"
        '
        'pnlSPCSPolyconic
        '
        Me.pnlSPCSPolyconic.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSPCSPolyconic.Controls.Add(Me.txtbxSPCSPolyconZoneID)
        Me.pnlSPCSPolyconic.Controls.Add(Me.txtbxSPCSPolyconFalseNorthing)
        Me.pnlSPCSPolyconic.Controls.Add(Me.txtbxSPCSPolyconLongCM)
        Me.pnlSPCSPolyconic.Controls.Add(Me.txtbxSPCSPolyconFalseEasting)
        Me.pnlSPCSPolyconic.Controls.Add(Me.txtbxSPCSPolyconLatPO)
        Me.pnlSPCSPolyconic.Controls.Add(Me.lblSPCSPolyconLongCM)
        Me.pnlSPCSPolyconic.Controls.Add(Me.lblSPCSPolyconZoneID)
        Me.pnlSPCSPolyconic.Controls.Add(Me.lblSPCSPolyconFalseNorthing)
        Me.pnlSPCSPolyconic.Controls.Add(Me.lblSPCSPolyconFalseEasting)
        Me.pnlSPCSPolyconic.Controls.Add(Me.lblSPCSPolyconLatPO)
        Me.pnlSPCSPolyconic.Location = New System.Drawing.Point(173, 15)
        Me.pnlSPCSPolyconic.Name = "pnlSPCSPolyconic"
        Me.pnlSPCSPolyconic.Size = New System.Drawing.Size(424, 136)
        Me.pnlSPCSPolyconic.TabIndex = 111
        '
        'txtbxSPCSPolyconZoneID
        '
        Me.txtbxSPCSPolyconZoneID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSPolyconZoneID.Location = New System.Drawing.Point(160, 4)
        Me.txtbxSPCSPolyconZoneID.Name = "txtbxSPCSPolyconZoneID"
        Me.txtbxSPCSPolyconZoneID.Size = New System.Drawing.Size(260, 20)
        Me.txtbxSPCSPolyconZoneID.TabIndex = 85
        '
        'txtbxSPCSPolyconFalseNorthing
        '
        Me.txtbxSPCSPolyconFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSPolyconFalseNorthing.Location = New System.Drawing.Point(160, 108)
        Me.txtbxSPCSPolyconFalseNorthing.Name = "txtbxSPCSPolyconFalseNorthing"
        Me.txtbxSPCSPolyconFalseNorthing.Size = New System.Drawing.Size(260, 20)
        Me.txtbxSPCSPolyconFalseNorthing.TabIndex = 103
        '
        'txtbxSPCSPolyconLongCM
        '
        Me.txtbxSPCSPolyconLongCM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSPolyconLongCM.Location = New System.Drawing.Point(160, 29)
        Me.txtbxSPCSPolyconLongCM.Name = "txtbxSPCSPolyconLongCM"
        Me.txtbxSPCSPolyconLongCM.Size = New System.Drawing.Size(260, 20)
        Me.txtbxSPCSPolyconLongCM.TabIndex = 89
        '
        'txtbxSPCSPolyconFalseEasting
        '
        Me.txtbxSPCSPolyconFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSPolyconFalseEasting.Location = New System.Drawing.Point(160, 81)
        Me.txtbxSPCSPolyconFalseEasting.Name = "txtbxSPCSPolyconFalseEasting"
        Me.txtbxSPCSPolyconFalseEasting.Size = New System.Drawing.Size(260, 20)
        Me.txtbxSPCSPolyconFalseEasting.TabIndex = 101
        '
        'txtbxSPCSPolyconLatPO
        '
        Me.txtbxSPCSPolyconLatPO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSPolyconLatPO.Location = New System.Drawing.Point(160, 55)
        Me.txtbxSPCSPolyconLatPO.Name = "txtbxSPCSPolyconLatPO"
        Me.txtbxSPCSPolyconLatPO.Size = New System.Drawing.Size(260, 20)
        Me.txtbxSPCSPolyconLatPO.TabIndex = 99
        '
        'lblSPCSPolyconLongCM
        '
        Me.lblSPCSPolyconLongCM.Location = New System.Drawing.Point(9, 32)
        Me.lblSPCSPolyconLongCM.Name = "lblSPCSPolyconLongCM"
        Me.lblSPCSPolyconLongCM.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSPolyconLongCM.TabIndex = 88
        Me.lblSPCSPolyconLongCM.Text = "Longitude of Central Meridian:"
        '
        'lblSPCSPolyconZoneID
        '
        Me.lblSPCSPolyconZoneID.Location = New System.Drawing.Point(9, 7)
        Me.lblSPCSPolyconZoneID.Name = "lblSPCSPolyconZoneID"
        Me.lblSPCSPolyconZoneID.Size = New System.Drawing.Size(158, 19)
        Me.lblSPCSPolyconZoneID.TabIndex = 84
        Me.lblSPCSPolyconZoneID.Text = "SPCS Zone Identifier:"
        '
        'lblSPCSPolyconFalseNorthing
        '
        Me.lblSPCSPolyconFalseNorthing.Location = New System.Drawing.Point(9, 111)
        Me.lblSPCSPolyconFalseNorthing.Name = "lblSPCSPolyconFalseNorthing"
        Me.lblSPCSPolyconFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSPolyconFalseNorthing.TabIndex = 102
        Me.lblSPCSPolyconFalseNorthing.Text = "False Northing:"
        '
        'lblSPCSPolyconFalseEasting
        '
        Me.lblSPCSPolyconFalseEasting.Location = New System.Drawing.Point(9, 84)
        Me.lblSPCSPolyconFalseEasting.Name = "lblSPCSPolyconFalseEasting"
        Me.lblSPCSPolyconFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSPolyconFalseEasting.TabIndex = 100
        Me.lblSPCSPolyconFalseEasting.Text = "False Easting:"
        '
        'lblSPCSPolyconLatPO
        '
        Me.lblSPCSPolyconLatPO.Location = New System.Drawing.Point(9, 58)
        Me.lblSPCSPolyconLatPO.Name = "lblSPCSPolyconLatPO"
        Me.lblSPCSPolyconLatPO.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSPolyconLatPO.TabIndex = 98
        Me.lblSPCSPolyconLatPO.Text = "Latitude of Projection Origin:"
        '
        'pnlSPCSObMercAzi
        '
        Me.pnlSPCSObMercAzi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSPCSObMercAzi.Controls.Add(Me.txtbxSPCSObMercAziAziAngle)
        Me.pnlSPCSObMercAzi.Controls.Add(Me.lblSPCSObMercAziAziAngle)
        Me.pnlSPCSObMercAzi.Controls.Add(Me.txtbxSPCSObMercAziAziMeasurePointLong)
        Me.pnlSPCSObMercAzi.Controls.Add(Me.lblSPCSObMercAziAziMeasurePointLong)
        Me.pnlSPCSObMercAzi.Controls.Add(Me.txtbxSPCSObMercAziZoneID)
        Me.pnlSPCSObMercAzi.Controls.Add(Me.txtbxSPCSObMercAziFalseNorthing)
        Me.pnlSPCSObMercAzi.Controls.Add(Me.txtbxSPCSObMercAziScaleAtCL)
        Me.pnlSPCSObMercAzi.Controls.Add(Me.txtbxSPCSObMercAziFalseEasting)
        Me.pnlSPCSObMercAzi.Controls.Add(Me.txtbxSPCSObMercAziLatPO)
        Me.pnlSPCSObMercAzi.Controls.Add(Me.lblSPCSObMercAziScaleAtCL)
        Me.pnlSPCSObMercAzi.Controls.Add(Me.lblSPCSObMercAziZoneID)
        Me.pnlSPCSObMercAzi.Controls.Add(Me.lblSPCSObMercAziFalseNorthing)
        Me.pnlSPCSObMercAzi.Controls.Add(Me.lblSPCSObMercAziFalseEasting)
        Me.pnlSPCSObMercAzi.Controls.Add(Me.lblSPCSObMercAziLatPO)
        Me.pnlSPCSObMercAzi.Location = New System.Drawing.Point(173, 15)
        Me.pnlSPCSObMercAzi.Name = "pnlSPCSObMercAzi"
        Me.pnlSPCSObMercAzi.Size = New System.Drawing.Size(424, 189)
        Me.pnlSPCSObMercAzi.TabIndex = 110
        '
        'txtbxSPCSObMercAziAziAngle
        '
        Me.txtbxSPCSObMercAziAziAngle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSObMercAziAziAngle.Location = New System.Drawing.Point(186, 52)
        Me.txtbxSPCSObMercAziAziAngle.Name = "txtbxSPCSObMercAziAziAngle"
        Me.txtbxSPCSObMercAziAziAngle.Size = New System.Drawing.Size(234, 20)
        Me.txtbxSPCSObMercAziAziAngle.TabIndex = 107
        '
        'lblSPCSObMercAziAziAngle
        '
        Me.lblSPCSObMercAziAziAngle.Location = New System.Drawing.Point(9, 55)
        Me.lblSPCSObMercAziAziAngle.Name = "lblSPCSObMercAziAziAngle"
        Me.lblSPCSObMercAziAziAngle.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSObMercAziAziAngle.TabIndex = 106
        Me.lblSPCSObMercAziAziAngle.Text = "Azimuthal Angle:"
        '
        'txtbxSPCSObMercAziAziMeasurePointLong
        '
        Me.txtbxSPCSObMercAziAziMeasurePointLong.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSObMercAziAziMeasurePointLong.Location = New System.Drawing.Point(186, 78)
        Me.txtbxSPCSObMercAziAziMeasurePointLong.Name = "txtbxSPCSObMercAziAziMeasurePointLong"
        Me.txtbxSPCSObMercAziAziMeasurePointLong.Size = New System.Drawing.Size(234, 20)
        Me.txtbxSPCSObMercAziAziMeasurePointLong.TabIndex = 105
        '
        'lblSPCSObMercAziAziMeasurePointLong
        '
        Me.lblSPCSObMercAziAziMeasurePointLong.Location = New System.Drawing.Point(9, 81)
        Me.lblSPCSObMercAziAziMeasurePointLong.Name = "lblSPCSObMercAziAziMeasurePointLong"
        Me.lblSPCSObMercAziAziMeasurePointLong.Size = New System.Drawing.Size(201, 19)
        Me.lblSPCSObMercAziAziMeasurePointLong.TabIndex = 104
        Me.lblSPCSObMercAziAziMeasurePointLong.Text = "Azimuth Measure Point Longitude:"
        '
        'txtbxSPCSObMercAziZoneID
        '
        Me.txtbxSPCSObMercAziZoneID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSObMercAziZoneID.Location = New System.Drawing.Point(186, 4)
        Me.txtbxSPCSObMercAziZoneID.Name = "txtbxSPCSObMercAziZoneID"
        Me.txtbxSPCSObMercAziZoneID.Size = New System.Drawing.Size(234, 20)
        Me.txtbxSPCSObMercAziZoneID.TabIndex = 85
        '
        'txtbxSPCSObMercAziFalseNorthing
        '
        Me.txtbxSPCSObMercAziFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSObMercAziFalseNorthing.Location = New System.Drawing.Point(186, 160)
        Me.txtbxSPCSObMercAziFalseNorthing.Name = "txtbxSPCSObMercAziFalseNorthing"
        Me.txtbxSPCSObMercAziFalseNorthing.Size = New System.Drawing.Size(234, 20)
        Me.txtbxSPCSObMercAziFalseNorthing.TabIndex = 103
        '
        'txtbxSPCSObMercAziScaleAtCL
        '
        Me.txtbxSPCSObMercAziScaleAtCL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSObMercAziScaleAtCL.Location = New System.Drawing.Point(186, 29)
        Me.txtbxSPCSObMercAziScaleAtCL.Name = "txtbxSPCSObMercAziScaleAtCL"
        Me.txtbxSPCSObMercAziScaleAtCL.Size = New System.Drawing.Size(234, 20)
        Me.txtbxSPCSObMercAziScaleAtCL.TabIndex = 89
        '
        'txtbxSPCSObMercAziFalseEasting
        '
        Me.txtbxSPCSObMercAziFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSObMercAziFalseEasting.Location = New System.Drawing.Point(186, 133)
        Me.txtbxSPCSObMercAziFalseEasting.Name = "txtbxSPCSObMercAziFalseEasting"
        Me.txtbxSPCSObMercAziFalseEasting.Size = New System.Drawing.Size(234, 20)
        Me.txtbxSPCSObMercAziFalseEasting.TabIndex = 101
        '
        'txtbxSPCSObMercAziLatPO
        '
        Me.txtbxSPCSObMercAziLatPO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSObMercAziLatPO.Location = New System.Drawing.Point(186, 107)
        Me.txtbxSPCSObMercAziLatPO.Name = "txtbxSPCSObMercAziLatPO"
        Me.txtbxSPCSObMercAziLatPO.Size = New System.Drawing.Size(234, 20)
        Me.txtbxSPCSObMercAziLatPO.TabIndex = 99
        '
        'lblSPCSObMercAziScaleAtCL
        '
        Me.lblSPCSObMercAziScaleAtCL.Location = New System.Drawing.Point(9, 32)
        Me.lblSPCSObMercAziScaleAtCL.Name = "lblSPCSObMercAziScaleAtCL"
        Me.lblSPCSObMercAziScaleAtCL.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSObMercAziScaleAtCL.TabIndex = 88
        Me.lblSPCSObMercAziScaleAtCL.Text = "Scale Factor at Center Line:"
        '
        'lblSPCSObMercAziZoneID
        '
        Me.lblSPCSObMercAziZoneID.Location = New System.Drawing.Point(9, 7)
        Me.lblSPCSObMercAziZoneID.Name = "lblSPCSObMercAziZoneID"
        Me.lblSPCSObMercAziZoneID.Size = New System.Drawing.Size(158, 19)
        Me.lblSPCSObMercAziZoneID.TabIndex = 84
        Me.lblSPCSObMercAziZoneID.Text = "SPCS Zone Identifier:"
        '
        'lblSPCSObMercAziFalseNorthing
        '
        Me.lblSPCSObMercAziFalseNorthing.Location = New System.Drawing.Point(9, 163)
        Me.lblSPCSObMercAziFalseNorthing.Name = "lblSPCSObMercAziFalseNorthing"
        Me.lblSPCSObMercAziFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSObMercAziFalseNorthing.TabIndex = 102
        Me.lblSPCSObMercAziFalseNorthing.Text = "False Northing:"
        '
        'lblSPCSObMercAziFalseEasting
        '
        Me.lblSPCSObMercAziFalseEasting.Location = New System.Drawing.Point(9, 136)
        Me.lblSPCSObMercAziFalseEasting.Name = "lblSPCSObMercAziFalseEasting"
        Me.lblSPCSObMercAziFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSObMercAziFalseEasting.TabIndex = 100
        Me.lblSPCSObMercAziFalseEasting.Text = "False Easting:"
        '
        'lblSPCSObMercAziLatPO
        '
        Me.lblSPCSObMercAziLatPO.Location = New System.Drawing.Point(9, 110)
        Me.lblSPCSObMercAziLatPO.Name = "lblSPCSObMercAziLatPO"
        Me.lblSPCSObMercAziLatPO.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSObMercAziLatPO.TabIndex = 98
        Me.lblSPCSObMercAziLatPO.Text = "Latitude of Projection Origin:"
        '
        'grpbxUniversalPolarStereographic
        '
        Me.grpbxUniversalPolarStereographic.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxUniversalPolarStereographic.Controls.Add(Me.txtbxUPSFalseNorthing)
        Me.grpbxUniversalPolarStereographic.Controls.Add(Me.lblUPSFalseNorthing)
        Me.grpbxUniversalPolarStereographic.Controls.Add(Me.txtbxUPSFalseEasting)
        Me.grpbxUniversalPolarStereographic.Controls.Add(Me.lblUPSFalseEasting)
        Me.grpbxUniversalPolarStereographic.Controls.Add(Me.txtbxUPSStandardParallelOrScalePO)
        Me.grpbxUniversalPolarStereographic.Controls.Add(Me.lblUPSStandardParallelOrScalePO)
        Me.grpbxUniversalPolarStereographic.Controls.Add(Me.txtbxUPSStraightVertLongPole)
        Me.grpbxUniversalPolarStereographic.Controls.Add(Me.lblUPSStraightVertLongPole)
        Me.grpbxUniversalPolarStereographic.Controls.Add(Me.rdobtnUPSScalePO)
        Me.grpbxUniversalPolarStereographic.Controls.Add(Me.rdobtnUPSStandardParallel)
        Me.grpbxUniversalPolarStereographic.Controls.Add(Me.txtbxUPSZoneID)
        Me.grpbxUniversalPolarStereographic.Controls.Add(Me.lblUPSZoneID)
        Me.grpbxUniversalPolarStereographic.Location = New System.Drawing.Point(12, 36)
        Me.grpbxUniversalPolarStereographic.Name = "grpbxUniversalPolarStereographic"
        Me.grpbxUniversalPolarStereographic.Size = New System.Drawing.Size(609, 151)
        Me.grpbxUniversalPolarStereographic.TabIndex = 129
        Me.grpbxUniversalPolarStereographic.TabStop = False
        Me.grpbxUniversalPolarStereographic.Text = "Universal Polar Stereographic"
        '
        'txtbxUPSFalseNorthing
        '
        Me.txtbxUPSFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxUPSFalseNorthing.Location = New System.Drawing.Point(380, 119)
        Me.txtbxUPSFalseNorthing.Name = "txtbxUPSFalseNorthing"
        Me.txtbxUPSFalseNorthing.Size = New System.Drawing.Size(220, 20)
        Me.txtbxUPSFalseNorthing.TabIndex = 95
        '
        'lblUPSFalseNorthing
        '
        Me.lblUPSFalseNorthing.Location = New System.Drawing.Point(191, 122)
        Me.lblUPSFalseNorthing.Name = "lblUPSFalseNorthing"
        Me.lblUPSFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblUPSFalseNorthing.TabIndex = 94
        Me.lblUPSFalseNorthing.Text = "False Northing:"
        '
        'txtbxUPSFalseEasting
        '
        Me.txtbxUPSFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxUPSFalseEasting.Location = New System.Drawing.Point(380, 94)
        Me.txtbxUPSFalseEasting.Name = "txtbxUPSFalseEasting"
        Me.txtbxUPSFalseEasting.Size = New System.Drawing.Size(220, 20)
        Me.txtbxUPSFalseEasting.TabIndex = 93
        '
        'lblUPSFalseEasting
        '
        Me.lblUPSFalseEasting.Location = New System.Drawing.Point(191, 97)
        Me.lblUPSFalseEasting.Name = "lblUPSFalseEasting"
        Me.lblUPSFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblUPSFalseEasting.TabIndex = 92
        Me.lblUPSFalseEasting.Text = "False Easting:"
        '
        'txtbxUPSStandardParallelOrScalePO
        '
        Me.txtbxUPSStandardParallelOrScalePO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxUPSStandardParallelOrScalePO.Location = New System.Drawing.Point(380, 69)
        Me.txtbxUPSStandardParallelOrScalePO.Name = "txtbxUPSStandardParallelOrScalePO"
        Me.txtbxUPSStandardParallelOrScalePO.Size = New System.Drawing.Size(220, 20)
        Me.txtbxUPSStandardParallelOrScalePO.TabIndex = 91
        '
        'lblUPSStandardParallelOrScalePO
        '
        Me.lblUPSStandardParallelOrScalePO.Location = New System.Drawing.Point(191, 72)
        Me.lblUPSStandardParallelOrScalePO.Name = "lblUPSStandardParallelOrScalePO"
        Me.lblUPSStandardParallelOrScalePO.Size = New System.Drawing.Size(171, 19)
        Me.lblUPSStandardParallelOrScalePO.TabIndex = 90
        Me.lblUPSStandardParallelOrScalePO.Text = "Standard Parallel:"
        '
        'txtbxUPSStraightVertLongPole
        '
        Me.txtbxUPSStraightVertLongPole.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxUPSStraightVertLongPole.Location = New System.Drawing.Point(380, 44)
        Me.txtbxUPSStraightVertLongPole.Name = "txtbxUPSStraightVertLongPole"
        Me.txtbxUPSStraightVertLongPole.Size = New System.Drawing.Size(220, 20)
        Me.txtbxUPSStraightVertLongPole.TabIndex = 89
        '
        'lblUPSStraightVertLongPole
        '
        Me.lblUPSStraightVertLongPole.Location = New System.Drawing.Point(191, 47)
        Me.lblUPSStraightVertLongPole.Name = "lblUPSStraightVertLongPole"
        Me.lblUPSStraightVertLongPole.Size = New System.Drawing.Size(200, 19)
        Me.lblUPSStraightVertLongPole.TabIndex = 88
        Me.lblUPSStraightVertLongPole.Text = "Straight Vertical Longitude from Pole: "
        '
        'rdobtnUPSScalePO
        '
        Me.rdobtnUPSScalePO.AutoSize = True
        Me.rdobtnUPSScalePO.Location = New System.Drawing.Point(6, 80)
        Me.rdobtnUPSScalePO.Name = "rdobtnUPSScalePO"
        Me.rdobtnUPSScalePO.Size = New System.Drawing.Size(177, 17)
        Me.rdobtnUPSScalePO.TabIndex = 87
        Me.rdobtnUPSScalePO.Text = "Scale Factor at Projection Origin"
        Me.rdobtnUPSScalePO.UseVisualStyleBackColor = True
        '
        'rdobtnUPSStandardParallel
        '
        Me.rdobtnUPSStandardParallel.AutoSize = True
        Me.rdobtnUPSStandardParallel.Checked = True
        Me.rdobtnUPSStandardParallel.Location = New System.Drawing.Point(6, 57)
        Me.rdobtnUPSStandardParallel.Name = "rdobtnUPSStandardParallel"
        Me.rdobtnUPSStandardParallel.Size = New System.Drawing.Size(105, 17)
        Me.rdobtnUPSStandardParallel.TabIndex = 86
        Me.rdobtnUPSStandardParallel.TabStop = True
        Me.rdobtnUPSStandardParallel.Text = "Standard Parallel"
        Me.rdobtnUPSStandardParallel.UseVisualStyleBackColor = True
        '
        'txtbxUPSZoneID
        '
        Me.txtbxUPSZoneID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxUPSZoneID.Location = New System.Drawing.Point(380, 19)
        Me.txtbxUPSZoneID.Name = "txtbxUPSZoneID"
        Me.txtbxUPSZoneID.Size = New System.Drawing.Size(220, 20)
        Me.txtbxUPSZoneID.TabIndex = 85
        '
        'lblUPSZoneID
        '
        Me.lblUPSZoneID.Location = New System.Drawing.Point(191, 22)
        Me.lblUPSZoneID.Name = "lblUPSZoneID"
        Me.lblUPSZoneID.Size = New System.Drawing.Size(158, 19)
        Me.lblUPSZoneID.TabIndex = 84
        Me.lblUPSZoneID.Text = "UPS System Zone Identifier:"
        '
        'grpbxUniversalTransverseMercator
        '
        Me.grpbxUniversalTransverseMercator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxUniversalTransverseMercator.Controls.Add(Me.txtbxUTMScaleCM)
        Me.grpbxUniversalTransverseMercator.Controls.Add(Me.lblUTMScaleCM)
        Me.grpbxUniversalTransverseMercator.Controls.Add(Me.txtbxUTMLongCM)
        Me.grpbxUniversalTransverseMercator.Controls.Add(Me.lblUTMLongCM)
        Me.grpbxUniversalTransverseMercator.Controls.Add(Me.txtbxUTMFalseNorthing)
        Me.grpbxUniversalTransverseMercator.Controls.Add(Me.txtbxUTMZoneID)
        Me.grpbxUniversalTransverseMercator.Controls.Add(Me.txtbxUTMFalseEasting)
        Me.grpbxUniversalTransverseMercator.Controls.Add(Me.txtbxUTMLatPO)
        Me.grpbxUniversalTransverseMercator.Controls.Add(Me.lblUTMZoneID)
        Me.grpbxUniversalTransverseMercator.Controls.Add(Me.lblUTMFalseNorthing)
        Me.grpbxUniversalTransverseMercator.Controls.Add(Me.lblUTMFalseEasting)
        Me.grpbxUniversalTransverseMercator.Controls.Add(Me.lblUTMLatPO)
        Me.grpbxUniversalTransverseMercator.Location = New System.Drawing.Point(12, 36)
        Me.grpbxUniversalTransverseMercator.Name = "grpbxUniversalTransverseMercator"
        Me.grpbxUniversalTransverseMercator.Size = New System.Drawing.Size(609, 186)
        Me.grpbxUniversalTransverseMercator.TabIndex = 128
        Me.grpbxUniversalTransverseMercator.TabStop = False
        Me.grpbxUniversalTransverseMercator.Text = "Universal Transverse Mercator"
        '
        'txtbxUTMScaleCM
        '
        Me.txtbxUTMScaleCM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxUTMScaleCM.Location = New System.Drawing.Point(176, 47)
        Me.txtbxUTMScaleCM.Name = "txtbxUTMScaleCM"
        Me.txtbxUTMScaleCM.Size = New System.Drawing.Size(424, 20)
        Me.txtbxUTMScaleCM.TabIndex = 119
        '
        'lblUTMScaleCM
        '
        Me.lblUTMScaleCM.Location = New System.Drawing.Point(12, 50)
        Me.lblUTMScaleCM.Name = "lblUTMScaleCM"
        Me.lblUTMScaleCM.Size = New System.Drawing.Size(171, 19)
        Me.lblUTMScaleCM.TabIndex = 118
        Me.lblUTMScaleCM.Text = "Scale Factor at Central Meridian:"
        '
        'txtbxUTMLongCM
        '
        Me.txtbxUTMLongCM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxUTMLongCM.Location = New System.Drawing.Point(176, 73)
        Me.txtbxUTMLongCM.Name = "txtbxUTMLongCM"
        Me.txtbxUTMLongCM.Size = New System.Drawing.Size(424, 20)
        Me.txtbxUTMLongCM.TabIndex = 117
        '
        'lblUTMLongCM
        '
        Me.lblUTMLongCM.Location = New System.Drawing.Point(12, 76)
        Me.lblUTMLongCM.Name = "lblUTMLongCM"
        Me.lblUTMLongCM.Size = New System.Drawing.Size(171, 19)
        Me.lblUTMLongCM.TabIndex = 116
        Me.lblUTMLongCM.Text = "Longitude of Central Meridian:"
        '
        'txtbxUTMFalseNorthing
        '
        Me.txtbxUTMFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxUTMFalseNorthing.Location = New System.Drawing.Point(176, 155)
        Me.txtbxUTMFalseNorthing.Name = "txtbxUTMFalseNorthing"
        Me.txtbxUTMFalseNorthing.Size = New System.Drawing.Size(424, 20)
        Me.txtbxUTMFalseNorthing.TabIndex = 115
        '
        'txtbxUTMZoneID
        '
        Me.txtbxUTMZoneID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxUTMZoneID.Location = New System.Drawing.Point(176, 20)
        Me.txtbxUTMZoneID.Name = "txtbxUTMZoneID"
        Me.txtbxUTMZoneID.Size = New System.Drawing.Size(424, 20)
        Me.txtbxUTMZoneID.TabIndex = 109
        '
        'txtbxUTMFalseEasting
        '
        Me.txtbxUTMFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxUTMFalseEasting.Location = New System.Drawing.Point(176, 128)
        Me.txtbxUTMFalseEasting.Name = "txtbxUTMFalseEasting"
        Me.txtbxUTMFalseEasting.Size = New System.Drawing.Size(424, 20)
        Me.txtbxUTMFalseEasting.TabIndex = 113
        '
        'txtbxUTMLatPO
        '
        Me.txtbxUTMLatPO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxUTMLatPO.Location = New System.Drawing.Point(176, 102)
        Me.txtbxUTMLatPO.Name = "txtbxUTMLatPO"
        Me.txtbxUTMLatPO.Size = New System.Drawing.Size(424, 20)
        Me.txtbxUTMLatPO.TabIndex = 111
        '
        'lblUTMZoneID
        '
        Me.lblUTMZoneID.Location = New System.Drawing.Point(12, 23)
        Me.lblUTMZoneID.Name = "lblUTMZoneID"
        Me.lblUTMZoneID.Size = New System.Drawing.Size(171, 19)
        Me.lblUTMZoneID.TabIndex = 108
        Me.lblUTMZoneID.Text = "UTM Zone Number:"
        '
        'lblUTMFalseNorthing
        '
        Me.lblUTMFalseNorthing.Location = New System.Drawing.Point(12, 158)
        Me.lblUTMFalseNorthing.Name = "lblUTMFalseNorthing"
        Me.lblUTMFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblUTMFalseNorthing.TabIndex = 114
        Me.lblUTMFalseNorthing.Text = "False Northing:"
        '
        'lblUTMFalseEasting
        '
        Me.lblUTMFalseEasting.Location = New System.Drawing.Point(12, 131)
        Me.lblUTMFalseEasting.Name = "lblUTMFalseEasting"
        Me.lblUTMFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblUTMFalseEasting.TabIndex = 112
        Me.lblUTMFalseEasting.Text = "False Easting:"
        '
        'lblUTMLatPO
        '
        Me.lblUTMLatPO.Location = New System.Drawing.Point(12, 105)
        Me.lblUTMLatPO.Name = "lblUTMLatPO"
        Me.lblUTMLatPO.Size = New System.Drawing.Size(171, 19)
        Me.lblUTMLatPO.TabIndex = 110
        Me.lblUTMLatPO.Text = "Latitude of Projection Origin:"
        '
        'grpbxOtherProjectionDefinition
        '
        Me.grpbxOtherProjectionDefinition.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxOtherProjectionDefinition.Controls.Add(Me.txtbxOtherProjectionDef)
        Me.grpbxOtherProjectionDefinition.Location = New System.Drawing.Point(12, 36)
        Me.grpbxOtherProjectionDefinition.Name = "grpbxOtherProjectionDefinition"
        Me.grpbxOtherProjectionDefinition.Size = New System.Drawing.Size(609, 150)
        Me.grpbxOtherProjectionDefinition.TabIndex = 127
        Me.grpbxOtherProjectionDefinition.TabStop = False
        Me.grpbxOtherProjectionDefinition.Text = "Other Projection Definition"
        '
        'txtbxOtherProjectionDef
        '
        Me.txtbxOtherProjectionDef.AcceptsReturn = True
        Me.txtbxOtherProjectionDef.AcceptsTab = True
        Me.txtbxOtherProjectionDef.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxOtherProjectionDef.Location = New System.Drawing.Point(3, 16)
        Me.txtbxOtherProjectionDef.Multiline = True
        Me.txtbxOtherProjectionDef.Name = "txtbxOtherProjectionDef"
        Me.txtbxOtherProjectionDef.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxOtherProjectionDef.Size = New System.Drawing.Size(603, 131)
        Me.txtbxOtherProjectionDef.TabIndex = 68
        '
        'grpbxvanderGrinten
        '
        Me.grpbxvanderGrinten.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxvanderGrinten.Controls.Add(Me.txtbxVanDerGrintenFalseLongCM)
        Me.grpbxvanderGrinten.Controls.Add(Me.lblVanDerGrintenLongCM)
        Me.grpbxvanderGrinten.Controls.Add(Me.txtbxVanDerGrintenFalseEasting)
        Me.grpbxvanderGrinten.Controls.Add(Me.lblVanDerGrintenFalseEasting)
        Me.grpbxvanderGrinten.Controls.Add(Me.txtbxVanDerGrintenFalseNorthing)
        Me.grpbxvanderGrinten.Controls.Add(Me.lblVanDerGrintenFalseNorthing)
        Me.grpbxvanderGrinten.Location = New System.Drawing.Point(12, 36)
        Me.grpbxvanderGrinten.Name = "grpbxvanderGrinten"
        Me.grpbxvanderGrinten.Size = New System.Drawing.Size(609, 97)
        Me.grpbxvanderGrinten.TabIndex = 126
        Me.grpbxvanderGrinten.TabStop = False
        Me.grpbxvanderGrinten.Text = "van der Grinten"
        '
        'txtbxVanDerGrintenFalseLongCM
        '
        Me.txtbxVanDerGrintenFalseLongCM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxVanDerGrintenFalseLongCM.Location = New System.Drawing.Point(173, 16)
        Me.txtbxVanDerGrintenFalseLongCM.Name = "txtbxVanDerGrintenFalseLongCM"
        Me.txtbxVanDerGrintenFalseLongCM.Size = New System.Drawing.Size(423, 20)
        Me.txtbxVanDerGrintenFalseLongCM.TabIndex = 89
        '
        'lblVanDerGrintenLongCM
        '
        Me.lblVanDerGrintenLongCM.Location = New System.Drawing.Point(15, 19)
        Me.lblVanDerGrintenLongCM.Name = "lblVanDerGrintenLongCM"
        Me.lblVanDerGrintenLongCM.Size = New System.Drawing.Size(171, 19)
        Me.lblVanDerGrintenLongCM.TabIndex = 88
        Me.lblVanDerGrintenLongCM.Text = "Longitude of Central Meridian:"
        '
        'txtbxVanDerGrintenFalseEasting
        '
        Me.txtbxVanDerGrintenFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxVanDerGrintenFalseEasting.Location = New System.Drawing.Point(173, 41)
        Me.txtbxVanDerGrintenFalseEasting.Name = "txtbxVanDerGrintenFalseEasting"
        Me.txtbxVanDerGrintenFalseEasting.Size = New System.Drawing.Size(423, 20)
        Me.txtbxVanDerGrintenFalseEasting.TabIndex = 87
        '
        'lblVanDerGrintenFalseEasting
        '
        Me.lblVanDerGrintenFalseEasting.Location = New System.Drawing.Point(15, 44)
        Me.lblVanDerGrintenFalseEasting.Name = "lblVanDerGrintenFalseEasting"
        Me.lblVanDerGrintenFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblVanDerGrintenFalseEasting.TabIndex = 86
        Me.lblVanDerGrintenFalseEasting.Text = "False Easting:"
        '
        'txtbxVanDerGrintenFalseNorthing
        '
        Me.txtbxVanDerGrintenFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxVanDerGrintenFalseNorthing.Location = New System.Drawing.Point(173, 66)
        Me.txtbxVanDerGrintenFalseNorthing.Name = "txtbxVanDerGrintenFalseNorthing"
        Me.txtbxVanDerGrintenFalseNorthing.Size = New System.Drawing.Size(423, 20)
        Me.txtbxVanDerGrintenFalseNorthing.TabIndex = 85
        '
        'lblVanDerGrintenFalseNorthing
        '
        Me.lblVanDerGrintenFalseNorthing.Location = New System.Drawing.Point(15, 69)
        Me.lblVanDerGrintenFalseNorthing.Name = "lblVanDerGrintenFalseNorthing"
        Me.lblVanDerGrintenFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblVanDerGrintenFalseNorthing.TabIndex = 84
        Me.lblVanDerGrintenFalseNorthing.Text = "False Northing:"
        '
        'grpbxTransverseMercator
        '
        Me.grpbxTransverseMercator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxTransverseMercator.Controls.Add(Me.txtbxTransMercLongCM)
        Me.grpbxTransverseMercator.Controls.Add(Me.lblTransMercLongCM)
        Me.grpbxTransverseMercator.Controls.Add(Me.txtbxTransMercFalseNorthing)
        Me.grpbxTransverseMercator.Controls.Add(Me.txtbxTransMercScaleFCM)
        Me.grpbxTransverseMercator.Controls.Add(Me.txtbxTransMercFalseEasting)
        Me.grpbxTransverseMercator.Controls.Add(Me.txtbxTransMercLatPO)
        Me.grpbxTransverseMercator.Controls.Add(Me.lblTransMercScaleFCM)
        Me.grpbxTransverseMercator.Controls.Add(Me.lblTransMercFalseNorthing)
        Me.grpbxTransverseMercator.Controls.Add(Me.lblTransMercFalseEasting)
        Me.grpbxTransverseMercator.Controls.Add(Me.lblTransMercLatPO)
        Me.grpbxTransverseMercator.Location = New System.Drawing.Point(12, 36)
        Me.grpbxTransverseMercator.Name = "grpbxTransverseMercator"
        Me.grpbxTransverseMercator.Size = New System.Drawing.Size(609, 155)
        Me.grpbxTransverseMercator.TabIndex = 125
        Me.grpbxTransverseMercator.TabStop = False
        Me.grpbxTransverseMercator.Text = "Transverse Mercator"
        '
        'txtbxTransMercLongCM
        '
        Me.txtbxTransMercLongCM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxTransMercLongCM.Location = New System.Drawing.Point(176, 44)
        Me.txtbxTransMercLongCM.Name = "txtbxTransMercLongCM"
        Me.txtbxTransMercLongCM.Size = New System.Drawing.Size(424, 20)
        Me.txtbxTransMercLongCM.TabIndex = 117
        '
        'lblTransMercLongCM
        '
        Me.lblTransMercLongCM.Location = New System.Drawing.Point(11, 47)
        Me.lblTransMercLongCM.Name = "lblTransMercLongCM"
        Me.lblTransMercLongCM.Size = New System.Drawing.Size(171, 19)
        Me.lblTransMercLongCM.TabIndex = 116
        Me.lblTransMercLongCM.Text = "Longitude of Central Meridian:"
        '
        'txtbxTransMercFalseNorthing
        '
        Me.txtbxTransMercFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxTransMercFalseNorthing.Location = New System.Drawing.Point(176, 126)
        Me.txtbxTransMercFalseNorthing.Name = "txtbxTransMercFalseNorthing"
        Me.txtbxTransMercFalseNorthing.Size = New System.Drawing.Size(424, 20)
        Me.txtbxTransMercFalseNorthing.TabIndex = 115
        '
        'txtbxTransMercScaleFCM
        '
        Me.txtbxTransMercScaleFCM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxTransMercScaleFCM.Location = New System.Drawing.Point(176, 16)
        Me.txtbxTransMercScaleFCM.Name = "txtbxTransMercScaleFCM"
        Me.txtbxTransMercScaleFCM.Size = New System.Drawing.Size(424, 20)
        Me.txtbxTransMercScaleFCM.TabIndex = 109
        '
        'txtbxTransMercFalseEasting
        '
        Me.txtbxTransMercFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxTransMercFalseEasting.Location = New System.Drawing.Point(176, 99)
        Me.txtbxTransMercFalseEasting.Name = "txtbxTransMercFalseEasting"
        Me.txtbxTransMercFalseEasting.Size = New System.Drawing.Size(424, 20)
        Me.txtbxTransMercFalseEasting.TabIndex = 113
        '
        'txtbxTransMercLatPO
        '
        Me.txtbxTransMercLatPO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxTransMercLatPO.Location = New System.Drawing.Point(176, 73)
        Me.txtbxTransMercLatPO.Name = "txtbxTransMercLatPO"
        Me.txtbxTransMercLatPO.Size = New System.Drawing.Size(424, 20)
        Me.txtbxTransMercLatPO.TabIndex = 111
        '
        'lblTransMercScaleFCM
        '
        Me.lblTransMercScaleFCM.Location = New System.Drawing.Point(11, 19)
        Me.lblTransMercScaleFCM.Name = "lblTransMercScaleFCM"
        Me.lblTransMercScaleFCM.Size = New System.Drawing.Size(171, 19)
        Me.lblTransMercScaleFCM.TabIndex = 108
        Me.lblTransMercScaleFCM.Text = "Scale Factor at Central Meridian:"
        '
        'lblTransMercFalseNorthing
        '
        Me.lblTransMercFalseNorthing.Location = New System.Drawing.Point(11, 129)
        Me.lblTransMercFalseNorthing.Name = "lblTransMercFalseNorthing"
        Me.lblTransMercFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblTransMercFalseNorthing.TabIndex = 114
        Me.lblTransMercFalseNorthing.Text = "False Northing:"
        '
        'lblTransMercFalseEasting
        '
        Me.lblTransMercFalseEasting.Location = New System.Drawing.Point(11, 102)
        Me.lblTransMercFalseEasting.Name = "lblTransMercFalseEasting"
        Me.lblTransMercFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblTransMercFalseEasting.TabIndex = 112
        Me.lblTransMercFalseEasting.Text = "False Easting:"
        '
        'lblTransMercLatPO
        '
        Me.lblTransMercLatPO.Location = New System.Drawing.Point(11, 76)
        Me.lblTransMercLatPO.Name = "lblTransMercLatPO"
        Me.lblTransMercLatPO.Size = New System.Drawing.Size(171, 19)
        Me.lblTransMercLatPO.TabIndex = 110
        Me.lblTransMercLatPO.Text = "Latitude of Projection Origin:"
        '
        'grpbxStereographic
        '
        Me.grpbxStereographic.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxStereographic.Controls.Add(Me.txtbxStereoLongPC)
        Me.grpbxStereographic.Controls.Add(Me.lblStereoLongPC)
        Me.grpbxStereographic.Controls.Add(Me.txtbxStereoFalseNorthing)
        Me.grpbxStereographic.Controls.Add(Me.txtbxStereoFalseEasting)
        Me.grpbxStereographic.Controls.Add(Me.txtbxStereoLatPC)
        Me.grpbxStereographic.Controls.Add(Me.lblStereoFalseNorthing)
        Me.grpbxStereographic.Controls.Add(Me.lblStereoFalseEasting)
        Me.grpbxStereographic.Controls.Add(Me.lblStereoLatPC)
        Me.grpbxStereographic.Location = New System.Drawing.Point(12, 36)
        Me.grpbxStereographic.Name = "grpbxStereographic"
        Me.grpbxStereographic.Size = New System.Drawing.Size(609, 126)
        Me.grpbxStereographic.TabIndex = 124
        Me.grpbxStereographic.TabStop = False
        Me.grpbxStereographic.Text = "Stereographic"
        '
        'txtbxStereoLongPC
        '
        Me.txtbxStereoLongPC.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxStereoLongPC.Location = New System.Drawing.Point(172, 16)
        Me.txtbxStereoLongPC.Name = "txtbxStereoLongPC"
        Me.txtbxStereoLongPC.Size = New System.Drawing.Size(424, 20)
        Me.txtbxStereoLongPC.TabIndex = 125
        '
        'lblStereoLongPC
        '
        Me.lblStereoLongPC.Location = New System.Drawing.Point(7, 19)
        Me.lblStereoLongPC.Name = "lblStereoLongPC"
        Me.lblStereoLongPC.Size = New System.Drawing.Size(171, 19)
        Me.lblStereoLongPC.TabIndex = 124
        Me.lblStereoLongPC.Text = "Longitude of Projection Center:"
        '
        'txtbxStereoFalseNorthing
        '
        Me.txtbxStereoFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxStereoFalseNorthing.Location = New System.Drawing.Point(172, 98)
        Me.txtbxStereoFalseNorthing.Name = "txtbxStereoFalseNorthing"
        Me.txtbxStereoFalseNorthing.Size = New System.Drawing.Size(424, 20)
        Me.txtbxStereoFalseNorthing.TabIndex = 123
        '
        'txtbxStereoFalseEasting
        '
        Me.txtbxStereoFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    End Sub

End Class
