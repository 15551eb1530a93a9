Partial Class frmPlanarEncoding
    Inherits System.Windows.Forms.Form
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeLocalPlanarAndOtherGridLayout()
        Me.grpbxAlbersConicalEqualArea.Controls.Add(Me.lblAlbersConLongCM)
        Me.grpbxAlbersConicalEqualArea.Controls.Add(Me.txtbxAlbersConFalseNorthing)
        Me.grpbxAlbersConicalEqualArea.Controls.Add(Me.txtbxAlbersConStandardParallel1)
        Me.grpbxAlbersConicalEqualArea.Controls.Add(Me.txtbxAlbersConFalseEasting)
        Me.grpbxAlbersConicalEqualArea.Controls.Add(Me.txtbxAlbersConLatPO)
        Me.grpbxAlbersConicalEqualArea.Controls.Add(Me.lblAlbersConStandardParallel1)
        Me.grpbxAlbersConicalEqualArea.Controls.Add(Me.lblAlbersConFalseNorthing)
        Me.grpbxAlbersConicalEqualArea.Controls.Add(Me.lblAlbersConFalseEasting)
        Me.grpbxAlbersConicalEqualArea.Controls.Add(Me.lblAlbersConLatPO)
        Me.grpbxAlbersConicalEqualArea.Location = New System.Drawing.Point(12, 36)
        Me.grpbxAlbersConicalEqualArea.Name = "grpbxAlbersConicalEqualArea"
        Me.grpbxAlbersConicalEqualArea.Size = New System.Drawing.Size(609, 174)
        Me.grpbxAlbersConicalEqualArea.TabIndex = 106
        Me.grpbxAlbersConicalEqualArea.TabStop = False
        Me.grpbxAlbersConicalEqualArea.Text = "Albers Conical Equal Area"
        '
        'txtbxAlbersConStandardParallel2
        '
        Me.txtbxAlbersConStandardParallel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxAlbersConStandardParallel2.Location = New System.Drawing.Point(163, 38)
        Me.txtbxAlbersConStandardParallel2.Name = "txtbxAlbersConStandardParallel2"
        Me.txtbxAlbersConStandardParallel2.Size = New System.Drawing.Size(430, 20)
        Me.txtbxAlbersConStandardParallel2.TabIndex = 131
        '
        'lblAlbersConStandardParallel2
        '
        Me.lblAlbersConStandardParallel2.Location = New System.Drawing.Point(10, 41)
        Me.lblAlbersConStandardParallel2.Name = "lblAlbersConStandardParallel2"
        Me.lblAlbersConStandardParallel2.Size = New System.Drawing.Size(171, 19)
        Me.lblAlbersConStandardParallel2.TabIndex = 130
        Me.lblAlbersConStandardParallel2.Text = "Standard Parallel:"
        '
        'txtbxAlbersConLongCM
        '
        Me.txtbxAlbersConLongCM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxAlbersConLongCM.Location = New System.Drawing.Point(163, 64)
        Me.txtbxAlbersConLongCM.Name = "txtbxAlbersConLongCM"
        Me.txtbxAlbersConLongCM.Size = New System.Drawing.Size(430, 20)
        Me.txtbxAlbersConLongCM.TabIndex = 129
        '
        'lblAlbersConLongCM
        '
        Me.lblAlbersConLongCM.Location = New System.Drawing.Point(10, 67)
        Me.lblAlbersConLongCM.Name = "lblAlbersConLongCM"
        Me.lblAlbersConLongCM.Size = New System.Drawing.Size(171, 19)
        Me.lblAlbersConLongCM.TabIndex = 128
        Me.lblAlbersConLongCM.Text = "Longitude of Central Meridian:"
        '
        'txtbxAlbersConFalseNorthing
        '
        Me.txtbxAlbersConFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxAlbersConFalseNorthing.Location = New System.Drawing.Point(163, 146)
        Me.txtbxAlbersConFalseNorthing.Name = "txtbxAlbersConFalseNorthing"
        Me.txtbxAlbersConFalseNorthing.Size = New System.Drawing.Size(430, 20)
        Me.txtbxAlbersConFalseNorthing.TabIndex = 127
        '
        'txtbxAlbersConStandardParallel1
        '
        Me.txtbxAlbersConStandardParallel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxAlbersConStandardParallel1.Location = New System.Drawing.Point(163, 15)
        Me.txtbxAlbersConStandardParallel1.Name = "txtbxAlbersConStandardParallel1"
        Me.txtbxAlbersConStandardParallel1.Size = New System.Drawing.Size(430, 20)
        Me.txtbxAlbersConStandardParallel1.TabIndex = 121
        '
        'txtbxAlbersConFalseEasting
        '
        Me.txtbxAlbersConFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxAlbersConFalseEasting.Location = New System.Drawing.Point(163, 119)
        Me.txtbxAlbersConFalseEasting.Name = "txtbxAlbersConFalseEasting"
        Me.txtbxAlbersConFalseEasting.Size = New System.Drawing.Size(430, 20)
        Me.txtbxAlbersConFalseEasting.TabIndex = 125
        '
        'txtbxAlbersConLatPO
        '
        Me.txtbxAlbersConLatPO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxAlbersConLatPO.Location = New System.Drawing.Point(163, 93)
        Me.txtbxAlbersConLatPO.Name = "txtbxAlbersConLatPO"
        Me.txtbxAlbersConLatPO.Size = New System.Drawing.Size(430, 20)
        Me.txtbxAlbersConLatPO.TabIndex = 123
        '
        'lblAlbersConStandardParallel1
        '
        Me.lblAlbersConStandardParallel1.Location = New System.Drawing.Point(10, 18)
        Me.lblAlbersConStandardParallel1.Name = "lblAlbersConStandardParallel1"
        Me.lblAlbersConStandardParallel1.Size = New System.Drawing.Size(171, 19)
        Me.lblAlbersConStandardParallel1.TabIndex = 120
        Me.lblAlbersConStandardParallel1.Text = "Standard Parallel:"
        '
        'lblAlbersConFalseNorthing
        '
        Me.lblAlbersConFalseNorthing.Location = New System.Drawing.Point(10, 149)
        Me.lblAlbersConFalseNorthing.Name = "lblAlbersConFalseNorthing"
        Me.lblAlbersConFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblAlbersConFalseNorthing.TabIndex = 126
        Me.lblAlbersConFalseNorthing.Text = "False Northing:"
        '
        'lblAlbersConFalseEasting
        '
        Me.lblAlbersConFalseEasting.Location = New System.Drawing.Point(10, 122)
        Me.lblAlbersConFalseEasting.Name = "lblAlbersConFalseEasting"
        Me.lblAlbersConFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblAlbersConFalseEasting.TabIndex = 124
        Me.lblAlbersConFalseEasting.Text = "False Easting:"
        '
        'lblAlbersConLatPO
        '
        Me.lblAlbersConLatPO.Location = New System.Drawing.Point(10, 96)
        Me.lblAlbersConLatPO.Name = "lblAlbersConLatPO"
        Me.lblAlbersConLatPO.Size = New System.Drawing.Size(171, 19)
        Me.lblAlbersConLatPO.TabIndex = 122
        Me.lblAlbersConLatPO.Text = "Latitude of Projection Origin:"
        '
        'cmbxEncodingType
        '
        Me.cmbxEncodingType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbxEncodingType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbxEncodingType.FormattingEnabled = True
        Me.cmbxEncodingType.Items.AddRange(New Object() {"", "------------Map Projections------------", "Albers Conical Equal Area", "Azimuthal Equidistant", "Equidistant Conic", "Equirectangular", "General Vertical Near-sided Perspective", "Gnomonic", "Lambert Azimuthal Equal Area", "Lambert Conformal Conic", "Mercator", "Modified Stereographic for Alaska", "Miller Cylindrical", "Oblique Mercator", "Orthographic", "Polar Stereographic", "Polyconic", "Robinson", "Sinusoidal", "Space Oblique Mercator (Landsat)", "Stereographic", "Transverse Mercator", "van der Grinten", "Other Projection Definition", "", "--------Grid Coordinate System---------", "Universal Transverse Mercator", "Universal Polar Stereographic", "State Plane Coordinate System", "ARC Coordinate System", "Other Grid System's Definition", "", "-----Local Grid Coordinate System------", "Local Planar"})
        Me.cmbxEncodingType.Location = New System.Drawing.Point(95, 9)
        Me.cmbxEncodingType.Name = "cmbxEncodingType"
        Me.cmbxEncodingType.Size = New System.Drawing.Size(526, 21)
        Me.cmbxEncodingType.TabIndex = 104
        '
        'lblEncodingType
        '
        Me.lblEncodingType.Location = New System.Drawing.Point(9, 12)
        Me.lblEncodingType.Name = "lblEncodingType"
        Me.lblEncodingType.Size = New System.Drawing.Size(123, 21)
        Me.lblEncodingType.TabIndex = 105
        Me.lblEncodingType.Text = "Encoding Type:"
        '
        'grpbxLocalPlanar
        '
        Me.grpbxLocalPlanar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxLocalPlanar.Controls.Add(Me.grpbxLocalPlanarGeorefInfo)
        Me.grpbxLocalPlanar.Controls.Add(Me.grpbxLocalPlanarDesc)
        Me.grpbxLocalPlanar.Location = New System.Drawing.Point(12, 36)
        Me.grpbxLocalPlanar.Name = "grpbxLocalPlanar"
        Me.grpbxLocalPlanar.Size = New System.Drawing.Size(609, 210)
        Me.grpbxLocalPlanar.TabIndex = 133
        Me.grpbxLocalPlanar.TabStop = False
        Me.grpbxLocalPlanar.Text = "Local Planar"
        '
        'grpbxLocalPlanarGeorefInfo
        '
        Me.grpbxLocalPlanarGeorefInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxLocalPlanarGeorefInfo.Controls.Add(Me.txtbxLocalPlanarGeorefInfo)
        Me.grpbxLocalPlanarGeorefInfo.Location = New System.Drawing.Point(6, 106)
        Me.grpbxLocalPlanarGeorefInfo.Name = "grpbxLocalPlanarGeorefInfo"
        Me.grpbxLocalPlanarGeorefInfo.Size = New System.Drawing.Size(597, 94)
        Me.grpbxLocalPlanarGeorefInfo.TabIndex = 65
        Me.grpbxLocalPlanarGeorefInfo.TabStop = False
        Me.grpbxLocalPlanarGeorefInfo.Text = "Local Planar Georeference Information"
        '
        'txtbxLocalPlanarGeorefInfo
        '
        Me.txtbxLocalPlanarGeorefInfo.AcceptsReturn = True
        Me.txtbxLocalPlanarGeorefInfo.AcceptsTab = True
        Me.txtbxLocalPlanarGeorefInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxLocalPlanarGeorefInfo.Location = New System.Drawing.Point(3, 16)
        Me.txtbxLocalPlanarGeorefInfo.Multiline = True
        Me.txtbxLocalPlanarGeorefInfo.Name = "txtbxLocalPlanarGeorefInfo"
        Me.txtbxLocalPlanarGeorefInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxLocalPlanarGeorefInfo.Size = New System.Drawing.Size(591, 75)
        Me.txtbxLocalPlanarGeorefInfo.TabIndex = 1
        '
        'grpbxLocalPlanarDesc
        '
        Me.grpbxLocalPlanarDesc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxLocalPlanarDesc.Controls.Add(Me.txtbxLocalPlanarDesc)
        Me.grpbxLocalPlanarDesc.Location = New System.Drawing.Point(6, 15)
        Me.grpbxLocalPlanarDesc.Name = "grpbxLocalPlanarDesc"
        Me.grpbxLocalPlanarDesc.Size = New System.Drawing.Size(597, 85)
        Me.grpbxLocalPlanarDesc.TabIndex = 64
        Me.grpbxLocalPlanarDesc.TabStop = False
        Me.grpbxLocalPlanarDesc.Text = "Local Planar Description"
        '
        'txtbxLocalPlanarDesc
        '
        Me.txtbxLocalPlanarDesc.AcceptsReturn = True
        Me.txtbxLocalPlanarDesc.AcceptsTab = True
        Me.txtbxLocalPlanarDesc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxLocalPlanarDesc.Location = New System.Drawing.Point(3, 16)
        Me.txtbxLocalPlanarDesc.Multiline = True
        Me.txtbxLocalPlanarDesc.Name = "txtbxLocalPlanarDesc"
        Me.txtbxLocalPlanarDesc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxLocalPlanarDesc.Size = New System.Drawing.Size(591, 66)
        Me.txtbxLocalPlanarDesc.TabIndex = 1
        '
        'grpbxOtherGridSystemsDefinition
        '
        Me.grpbxOtherGridSystemsDefinition.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxOtherGridSystemsDefinition.Controls.Add(Me.txtbxOtherGridSysDef)
        Me.grpbxOtherGridSystemsDefinition.Location = New System.Drawing.Point(12, 36)
        Me.grpbxOtherGridSystemsDefinition.Name = "grpbxOtherGridSystemsDefinition"
        Me.grpbxOtherGridSystemsDefinition.Size = New System.Drawing.Size(609, 170)
        Me.grpbxOtherGridSystemsDefinition.TabIndex = 132
        Me.grpbxOtherGridSystemsDefinition.TabStop = False
        Me.grpbxOtherGridSystemsDefinition.Text = "Other Grid System's Definition"
        '
        'txtbxOtherGridSysDef
        '
        Me.txtbxOtherGridSysDef.AcceptsReturn = True
        Me.txtbxOtherGridSysDef.AcceptsTab = True
        Me.txtbxOtherGridSysDef.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxOtherGridSysDef.Location = New System.Drawing.Point(3, 16)
        Me.txtbxOtherGridSysDef.Multiline = True
        Me.txtbxOtherGridSysDef.Name = "txtbxOtherGridSysDef"
        Me.txtbxOtherGridSysDef.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxOtherGridSysDef.Size = New System.Drawing.Size(603, 151)
        Me.txtbxOtherGridSysDef.TabIndex = 67
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(546, 293)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 134
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(465, 293)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 135
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmPlanarEncoding
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(628, 319)
        Me.Controls.Add(Me.grpbxStatePlaneCoordinateSystem)
        Me.Controls.Add(Me.grpbxUniversalPolarStereographic)
        Me.Controls.Add(Me.grpbxARCCoordinateSystem)
        Me.Controls.Add(Me.grpbxMercator)
        Me.Controls.Add(Me.grpbxObliqueMercator)
        Me.Controls.Add(Me.grpbxOtherGridSystemsDefinition)
        Me.Controls.Add(Me.grpbxEquidistantConic)
        Me.Controls.Add(Me.grpbxAzimuthalEquidistant)
        Me.Controls.Add(Me.grpbxAlbersConicalEqualArea)
        Me.Controls.Add(Me.grpbxPolarStereographic)
        Me.Controls.Add(Me.grpbxTransverseMercator)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.cmbxEncodingType)
        Me.Controls.Add(Me.lblEncodingType)
        Me.Controls.Add(Me.grpbxLocalPlanar)
        Me.Controls.Add(Me.grpbxUniversalTransverseMercator)
        Me.Controls.Add(Me.grpbxvanderGrinten)
        Me.Controls.Add(Me.grpbxStereographic)
        Me.Controls.Add(Me.grpbxSpaceObliqueMercatorLandsat)
        Me.Controls.Add(Me.grpbxSinusoidal)
        Me.Controls.Add(Me.grpbxPolyconic)
        Me.Controls.Add(Me.grpbxOrthographic)
        Me.Controls.Add(Me.grpbxMillerCylindrical)
        Me.Controls.Add(Me.grpbxModifiedStereographicforAlaska)
        Me.Controls.Add(Me.grpbxLambertAzimuthalEqualArea)
        Me.Controls.Add(Me.grpbxGnomonic)
        Me.Controls.Add(Me.grpbxGeneralVerticalNearsidedPerspective)
        Me.Controls.Add(Me.grpbxEquirectangular)
        Me.Controls.Add(Me.grpbxLambertConformalConic)
        Me.Controls.Add(Me.grpbxRobinson)
        Me.Controls.Add(Me.grpbxOtherProjectionDefinition)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.MinimumSize = New System.Drawing.Size(644, 353)
        Me.Name = "frmPlanarEncoding"
        Me.ShowInTaskbar = False
        Me.Text = "Planar Encoding"
        Me.grpbxARCCoordinateSystem.ResumeLayout(False)
        Me.grpbxARCCoordinateSystem.PerformLayout()
        Me.grpbxStatePlaneCoordinateSystem.ResumeLayout(False)
        Me.grpbxStatePlaneCoordinateSystem.PerformLayout()
        Me.pnlSPCSObliqueMercPoint.ResumeLayout(False)
        Me.pnlSPCSObliqueMercPoint.PerformLayout()
        Me.pnlSPCSLambertConformal.ResumeLayout(False)
        Me.pnlSPCSLambertConformal.PerformLayout()
        Me.pnlSPCSTransMerc.ResumeLayout(False)
        Me.pnlSPCSTransMerc.PerformLayout()
        Me.pnlSPCSPolyconic.ResumeLayout(False)
        Me.pnlSPCSPolyconic.PerformLayout()
        Me.pnlSPCSObMercAzi.ResumeLayout(False)
        Me.pnlSPCSObMercAzi.PerformLayout()
        Me.grpbxUniversalPolarStereographic.ResumeLayout(False)
        Me.grpbxUniversalPolarStereographic.PerformLayout()
        Me.grpbxUniversalTransverseMercator.ResumeLayout(False)
        Me.grpbxUniversalTransverseMercator.PerformLayout()
        Me.grpbxOtherProjectionDefinition.ResumeLayout(False)
        Me.grpbxOtherProjectionDefinition.PerformLayout()
        Me.grpbxvanderGrinten.ResumeLayout(False)
        Me.grpbxvanderGrinten.PerformLayout()
        Me.grpbxTransverseMercator.ResumeLayout(False)
        Me.grpbxTransverseMercator.PerformLayout()
        Me.grpbxStereographic.ResumeLayout(False)
        Me.grpbxStereographic.PerformLayout()
        Me.grpbxSpaceObliqueMercatorLandsat.ResumeLayout(False)
        Me.grpbxSpaceObliqueMercatorLandsat.PerformLayout()
        Me.grpbxSinusoidal.ResumeLayout(False)
        Me.grpbxSinusoidal.PerformLayout()
        Me.grpbxRobinson.ResumeLayout(False)
        Me.grpbxRobinson.PerformLayout()
        Me.grpbxPolyconic.ResumeLayout(False)
        Me.grpbxPolyconic.PerformLayout()
        Me.grpbxPolarStereographic.ResumeLayout(False)
        Me.grpbxPolarStereographic.PerformLayout()
        Me.grpbxOrthographic.ResumeLayout(False)
        Me.grpbxOrthographic.PerformLayout()
        Me.grpbxObliqueMercator.ResumeLayout(False)
        Me.grpbxObliqueMercator.PerformLayout()
        Me.pnlObMercPoint.ResumeLayout(False)
        Me.pnlObMercPoint.PerformLayout()
        Me.pnlObMercAzimuth.ResumeLayout(False)
        Me.pnlObMercAzimuth.PerformLayout()
        Me.grpbxMillerCylindrical.ResumeLayout(False)
        Me.grpbxMillerCylindrical.PerformLayout()
        Me.grpbxModifiedStereographicforAlaska.ResumeLayout(False)
        Me.grpbxModifiedStereographicforAlaska.PerformLayout()
        Me.grpbxMercator.ResumeLayout(False)
        Me.grpbxMercator.PerformLayout()
        Me.grpbxLambertConformalConic.ResumeLayout(False)
        Me.grpbxLambertConformalConic.PerformLayout()
        Me.grpbxLambertAzimuthalEqualArea.ResumeLayout(False)
        Me.grpbxLambertAzimuthalEqualArea.PerformLayout()
        Me.grpbxGnomonic.ResumeLayout(False)
        Me.grpbxGnomonic.PerformLayout()
        Me.grpbxGeneralVerticalNearsidedPerspective.ResumeLayout(False)
        Me.grpbxGeneralVerticalNearsidedPerspective.PerformLayout()
        Me.grpbxEquirectangular.ResumeLayout(False)
        Me.grpbxEquirectangular.PerformLayout()
        Me.grpbxEquidistantConic.ResumeLayout(False)
        Me.grpbxEquidistantConic.PerformLayout()
        Me.grpbxAzimuthalEquidistant.ResumeLayout(False)
        Me.grpbxAzimuthalEquidistant.PerformLayout()
        Me.grpbxAlbersConicalEqualArea.ResumeLayout(False)
        Me.grpbxAlbersConicalEqualArea.PerformLayout()
        Me.grpbxLocalPlanar.ResumeLayout(False)
        Me.grpbxLocalPlanarGeorefInfo.ResumeLayout(False)
        Me.grpbxLocalPlanarGeorefInfo.PerformLayout()
        Me.grpbxLocalPlanarDesc.ResumeLayout(False)
        Me.grpbxLocalPlanarDesc.PerformLayout()
        Me.grpbxOtherGridSystemsDefinition.ResumeLayout(False)
        Me.grpbxOtherGridSystemsDefinition.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
