Partial Class frmEditMetadata
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblAltitudeSysDatumName As System.Windows.Forms.Label

    'Lays out the Spatial Data Organization and Spatial Reference panels.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeSpatialPanels()
        Me.grpbxIndirectSpatialReference = New System.Windows.Forms.GroupBox
        Me.txtbxIndirectSpatialRef = New System.Windows.Forms.TextBox
        Me.lblDirectSpatialRefMethod = New System.Windows.Forms.Label
        Me.cmbxDirectSpatialRefMethod = New System.Windows.Forms.ComboBox
        Me.grpbxRasterObjectInfo = New System.Windows.Forms.GroupBox
        Me.lblrasterObjectType = New System.Windows.Forms.Label
        Me.cmbxRasterObjectType = New System.Windows.Forms.ComboBox
        Me.lblRasterRowCount = New System.Windows.Forms.Label
        Me.txtbxRasterRowCount = New System.Windows.Forms.TextBox
        Me.lblRasterColCount = New System.Windows.Forms.Label
        Me.txtbxRasterColCount = New System.Windows.Forms.TextBox
        Me.lblRasterVertCount = New System.Windows.Forms.Label
        Me.txtbxRasterVertcount = New System.Windows.Forms.TextBox
        Me.grpbxPointVectorObjectInfo = New System.Windows.Forms.GroupBox
        Me.rdobtnSDTSTerms = New System.Windows.Forms.RadioButton
        Me.rdobtnVPFTerms = New System.Windows.Forms.RadioButton
        Me.lblVPFTopologyLevel = New System.Windows.Forms.Label
        Me.cmbxVPFTopologyLevel = New System.Windows.Forms.ComboBox
        Me.grpbxPointVectorTerms = New System.Windows.Forms.GroupBox
        Me.lblCurrTerm = New System.Windows.Forms.Label
        Me.itmslctrCurrTerm = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.lblPointVectorObjectType = New System.Windows.Forms.Label
        Me.cmbxPointVectorObjectType = New System.Windows.Forms.ComboBox
        Me.cmbxPointVectorObjTypeVPF = New System.Windows.Forms.ComboBox
        Me.lblPointVectorObjectCount = New System.Windows.Forms.Label
        Me.txtbxPointVectorObjectCount = New System.Windows.Forms.TextBox
        Me.grpbxHorizontalCoordSystemType = New System.Windows.Forms.GroupBox
        Me.rdobtnHorizontalCoordGeographic = New System.Windows.Forms.RadioButton
        Me.rdobtnHorizontalCoordPlanar = New System.Windows.Forms.RadioButton
        Me.rdobtnHorizontalCoordLocal = New System.Windows.Forms.RadioButton
        Me.grpbxHorizontalCoordGeographic = New System.Windows.Forms.GroupBox
        Me.lblHorizontalCoordGeographicLongRes = New System.Windows.Forms.Label
        Me.txtbxHorizontalCoordGeographicLongRes = New System.Windows.Forms.TextBox
        Me.lblHorizontalCoordGeographicLatRes = New System.Windows.Forms.Label
        Me.txtbxHorizontalCoordGeographicLatRes = New System.Windows.Forms.TextBox
        Me.lblHorizontalCoordGeographicUnits = New System.Windows.Forms.Label
        Me.cmbxHorizontalCoordGeographicUnits = New System.Windows.Forms.ComboBox
        Me.grpbxHorizontalCoordLocal = New System.Windows.Forms.GroupBox
        Me.grpbxLocalDescription = New System.Windows.Forms.GroupBox
        Me.txtbxLocalDescription = New System.Windows.Forms.TextBox
        Me.grpbxLocalGeoreferenceInformation = New System.Windows.Forms.GroupBox
        Me.txtbxLocalGeoreferenceInformation = New System.Windows.Forms.TextBox
        Me.grpbxHorizontalCoordPlanar = New System.Windows.Forms.GroupBox
        Me.lblCurrPlanar = New System.Windows.Forms.Label
        Me.itmslctrCurrPlanar = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.grpbxHorizontalEncoding = New System.Windows.Forms.GroupBox
        Me.lblEncoding = New System.Windows.Forms.Label
        Me.lblHorizontalEncodingType = New System.Windows.Forms.Label
        Me.btnHorizontalEncodingDetails = New System.Windows.Forms.Button
        Me.grpbxRepresentationMethod = New System.Windows.Forms.GroupBox
        Me.rdobtnCoordRepCoordPair = New System.Windows.Forms.RadioButton
        Me.rdobtnCoordRepRowCol = New System.Windows.Forms.RadioButton
        Me.rdobtnCoordRepDistBear = New System.Windows.Forms.RadioButton
        Me.lblPlanarDistanceUnits = New System.Windows.Forms.Label
        Me.cmbxPlanarDistanceUnits = New System.Windows.Forms.ComboBox
        Me.grpbxPlanarRepCoordinate = New System.Windows.Forms.GroupBox
        Me.lblCoordRepAbscissaResolution = New System.Windows.Forms.Label
        Me.txtbxCoordRepAbscissaResolution = New System.Windows.Forms.TextBox
        Me.lblCoordRepOrdinateResolution = New System.Windows.Forms.Label
        Me.txtbxCoordRepOrdinateResolution = New System.Windows.Forms.TextBox
        Me.grpbxPlanarRepDistBearing = New System.Windows.Forms.GroupBox
        Me.lblDistBearDistResolution = New System.Windows.Forms.Label
        Me.txtxDistBearDistanceResolution = New System.Windows.Forms.TextBox
        Me.lblDistBearBearingResolution = New System.Windows.Forms.Label
        Me.txtxDistBearBearingResolution = New System.Windows.Forms.TextBox
        Me.lblDistBearBearingUnits = New System.Windows.Forms.Label
        Me.cmbxDistBearBearingUnits = New System.Windows.Forms.ComboBox
        Me.lblDistBearBearingDirection = New System.Windows.Forms.Label
        Me.cmbxDistBearBearingDirection = New System.Windows.Forms.ComboBox
        Me.lblDistBearBearingMeridian = New System.Windows.Forms.Label
        Me.cmbxDistBearBearingMeridian = New System.Windows.Forms.ComboBox
        Me.lblGeodeticHorizontDatumName = New System.Windows.Forms.Label
        Me.cmbxGeodeticHorizontalDatumName = New System.Windows.Forms.ComboBox
        Me.lblGeodeticEllipsoidName = New System.Windows.Forms.Label
        Me.cmbxGeodeticEllipsoidName = New System.Windows.Forms.ComboBox
        Me.lblGeodeticSemiMajorAxis = New System.Windows.Forms.Label
        Me.txtbxGeodeticSemiMajorAxis = New System.Windows.Forms.TextBox
        Me.lblGeodeticDenominator = New System.Windows.Forms.Label
        Me.txtbxGeodeticDenominator = New System.Windows.Forms.TextBox
        Me.grpbxAltitudeSystemDefinition = New System.Windows.Forms.GroupBox
        Me.lblAltitudeSysDatumName = New System.Windows.Forms.Label
        Me.cmbxAltitudeSysDatumName = New System.Windows.Forms.ComboBox
        Me.lblAltitudeSysDistanceUnits = New System.Windows.Forms.Label
        Me.cmbxAltitudeSysDistanceUnits = New System.Windows.Forms.ComboBox
        Me.lblAltitudeSysEncodingMethod = New System.Windows.Forms.Label
        Me.cmbxAltitudeSysEncodingMethod = New System.Windows.Forms.ComboBox
        Me.txtbxAltitudeSysReslutions = New System.Windows.Forms.GroupBox
        Me.itmslctrAltitudeSysCurrResolution = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.lblAltitudeSysCurrResolution = New System.Windows.Forms.Label
        Me.txtbxAltitudeSysCurrResolution = New System.Windows.Forms.TextBox
        Me.grpbxDepthSystemDefinition = New System.Windows.Forms.GroupBox
        Me.lblDepthSysDatumName = New System.Windows.Forms.Label
        Me.cmbxDepthSysDatumName = New System.Windows.Forms.ComboBox
        Me.lblDepthSysDistanceUnits = New System.Windows.Forms.Label
        Me.cmbxDepthSysDistanceUnits = New System.Windows.Forms.ComboBox
        Me.lblDepthSysEncodingMethod = New System.Windows.Forms.Label
        Me.cmbxDepthSysEncodingMethod = New System.Windows.Forms.ComboBox
        Me.grpbxDepthSysResolutions = New System.Windows.Forms.GroupBox
        Me.itmslctrDepthSysCurrResolution = New mwOpenMetadataManagerControls.ctrlItemSelector
        Me.lblDepthSysCurrResolution = New System.Windows.Forms.Label
        Me.txtbxDepthSysCurrResolution = New System.Windows.Forms.TextBox
        Me.grpbxIndirectSpatialReference.SuspendLayout()
        Me.grpbxRasterObjectInfo.SuspendLayout()
        Me.grpbxPointVectorObjectInfo.SuspendLayout()
        Me.grpbxPointVectorTerms.SuspendLayout()
        Me.grpbxHorizontalCoordSystemType.SuspendLayout()
        Me.grpbxHorizontalCoordGeographic.SuspendLayout()
        Me.grpbxHorizontalCoordLocal.SuspendLayout()
        Me.grpbxLocalDescription.SuspendLayout()
        Me.grpbxLocalGeoreferenceInformation.SuspendLayout()
        Me.grpbxHorizontalCoordPlanar.SuspendLayout()
        Me.grpbxHorizontalEncoding.SuspendLayout()
        Me.grpbxRepresentationMethod.SuspendLayout()
        Me.grpbxPlanarRepCoordinate.SuspendLayout()
        Me.grpbxPlanarRepDistBearing.SuspendLayout()
        Me.grpbxAltitudeSystemDefinition.SuspendLayout()
        Me.txtbxAltitudeSysReslutions.SuspendLayout()
        Me.grpbxDepthSystemDefinition.SuspendLayout()
        Me.grpbxDepthSysResolutions.SuspendLayout()
        '
        'pnlIndirectSpatialRef
        '
        Me.pnlIndirectSpatialRef.Controls.Add(Me.grpbxIndirectSpatialReference)
        '
        'grpbxIndirectSpatialReference
        '
        Me.grpbxIndirectSpatialReference.Controls.Add(Me.txtbxIndirectSpatialRef)
        Me.grpbxIndirectSpatialReference.Location = New System.Drawing.Point(3, 3)
        Me.grpbxIndirectSpatialReference.Name = "grpbxIndirectSpatialReference"
        Me.grpbxIndirectSpatialReference.Size = New System.Drawing.Size(600, 170)
        Me.grpbxIndirectSpatialReference.TabIndex = 0
        Me.grpbxIndirectSpatialReference.TabStop = False
        Me.grpbxIndirectSpatialReference.Text = "Indirect Spatial Reference"
        '
        'txtbxIndirectSpatialRef
        '
        Me.txtbxIndirectSpatialRef.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxIndirectSpatialRef.Location = New System.Drawing.Point(3, 16)
        Me.txtbxIndirectSpatialRef.Multiline = True
        Me.txtbxIndirectSpatialRef.Name = "txtbxIndirectSpatialRef"
        Me.txtbxIndirectSpatialRef.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxIndirectSpatialRef.Size = New System.Drawing.Size(594, 151)
        Me.txtbxIndirectSpatialRef.TabIndex = 0
        '
        'pnlDirectSpatialRef
        '
        Me.pnlDirectSpatialRef.Controls.Add(Me.lblDirectSpatialRefMethod)
        Me.pnlDirectSpatialRef.Controls.Add(Me.cmbxDirectSpatialRefMethod)
        Me.pnlDirectSpatialRef.Controls.Add(Me.grpbxRasterObjectInfo)
        Me.pnlDirectSpatialRef.Controls.Add(Me.grpbxPointVectorObjectInfo)
        '
        'lblDirectSpatialRefMethod
        '
        Me.lblDirectSpatialRefMethod.AutoSize = True
        Me.lblDirectSpatialRefMethod.Location = New System.Drawing.Point(6, 9)
        Me.lblDirectSpatialRefMethod.Name = "lblDirectSpatialRefMethod"
        Me.lblDirectSpatialRefMethod.TabIndex = 0
        Me.lblDirectSpatialRefMethod.Text = "Direct Spatial Reference Method:"
        '
        'cmbxDirectSpatialRefMethod
        '
        Me.cmbxDirectSpatialRefMethod.FormattingEnabled = True
        Me.cmbxDirectSpatialRefMethod.Items.AddRange(New Object() {"Point", "Vector", "Raster"})
        Me.cmbxDirectSpatialRefMethod.Location = New System.Drawing.Point(190, 6)
        Me.cmbxDirectSpatialRefMethod.Name = "cmbxDirectSpatialRefMethod"
        Me.cmbxDirectSpatialRefMethod.Size = New System.Drawing.Size(150, 21)
        Me.cmbxDirectSpatialRefMethod.TabIndex = 1
        '
        'grpbxRasterObjectInfo
        '
        Me.grpbxRasterObjectInfo.Controls.Add(Me.lblrasterObjectType)
        Me.grpbxRasterObjectInfo.Controls.Add(Me.cmbxRasterObjectType)
        Me.grpbxRasterObjectInfo.Controls.Add(Me.lblRasterRowCount)
        Me.grpbxRasterObjectInfo.Controls.Add(Me.txtbxRasterRowCount)
        Me.grpbxRasterObjectInfo.Controls.Add(Me.lblRasterColCount)
        Me.grpbxRasterObjectInfo.Controls.Add(Me.txtbxRasterColCount)
        Me.grpbxRasterObjectInfo.Controls.Add(Me.lblRasterVertCount)
        Me.grpbxRasterObjectInfo.Controls.Add(Me.txtbxRasterVertcount)
        Me.grpbxRasterObjectInfo.Location = New System.Drawing.Point(3, 36)
        Me.grpbxRasterObjectInfo.Name = "grpbxRasterObjectInfo"
        Me.grpbxRasterObjectInfo.Size = New System.Drawing.Size(600, 130)
        Me.grpbxRasterObjectInfo.TabIndex = 2
        Me.grpbxRasterObjectInfo.TabStop = False
        Me.grpbxRasterObjectInfo.Text = "Raster Object Information"
        Me.grpbxRasterObjectInfo.Visible = False
        '
        'lblrasterObjectType
        '
        Me.lblrasterObjectType.AutoSize = True
        Me.lblrasterObjectType.Location = New System.Drawing.Point(10, 24)
        Me.lblrasterObjectType.Name = "lblrasterObjectType"
        Me.lblrasterObjectType.TabIndex = 0
        Me.lblrasterObjectType.Text = "Raster Object Type:"
        '
        'cmbxRasterObjectType
        '
        Me.cmbxRasterObjectType.FormattingEnabled = True
        Me.cmbxRasterObjectType.Items.AddRange(New Object() {"Point", "Pixel", "Grid Cell", "Voxel"})
        Me.cmbxRasterObjectType.Location = New System.Drawing.Point(190, 21)
        Me.cmbxRasterObjectType.Name = "cmbxRasterObjectType"
        Me.cmbxRasterObjectType.Size = New System.Drawing.Size(150, 21)
        Me.cmbxRasterObjectType.TabIndex = 1
        '
        'lblRasterRowCount
        '
        Me.lblRasterRowCount.AutoSize = True
        Me.lblRasterRowCount.Location = New System.Drawing.Point(10, 51)
        Me.lblRasterRowCount.Name = "lblRasterRowCount"
        Me.lblRasterRowCount.TabIndex = 2
        Me.lblRasterRowCount.Text = "Row Count:"
        '
        'txtbxRasterRowCount
        '
        Me.txtbxRasterRowCount.Location = New System.Drawing.Point(190, 48)
        Me.txtbxRasterRowCount.Name = "txtbxRasterRowCount"
        Me.txtbxRasterRowCount.Size = New System.Drawing.Size(100, 20)
        Me.txtbxRasterRowCount.TabIndex = 3
        '
        'lblRasterColCount
        '
        Me.lblRasterColCount.AutoSize = True
        Me.lblRasterColCount.Location = New System.Drawing.Point(10, 77)
        Me.lblRasterColCount.Name = "lblRasterColCount"
        Me.lblRasterColCount.TabIndex = 4
        Me.lblRasterColCount.Text = "Column Count:"
        '
        'txtbxRasterColCount
        '
        Me.txtbxRasterColCount.Location = New System.Drawing.Point(190, 74)
        Me.txtbxRasterColCount.Name = "txtbxRasterColCount"
        Me.txtbxRasterColCount.Size = New System.Drawing.Size(100, 20)
        Me.txtbxRasterColCount.TabIndex = 5
        '
        'lblRasterVertCount
        '
        Me.lblRasterVertCount.AutoSize = True
        Me.lblRasterVertCount.Location = New System.Drawing.Point(10, 103)
        Me.lblRasterVertCount.Name = "lblRasterVertCount"
        Me.lblRasterVertCount.TabIndex = 6
        Me.lblRasterVertCount.Text = "Vertical Count:"
        '
        'txtbxRasterVertcount
        '
        Me.txtbxRasterVertcount.Location = New System.Drawing.Point(190, 100)
        Me.txtbxRasterVertcount.Name = "txtbxRasterVertcount"
        Me.txtbxRasterVertcount.Size = New System.Drawing.Size(100, 20)
        Me.txtbxRasterVertcount.TabIndex = 7
        '
        'grpbxPointVectorObjectInfo
        '
        Me.grpbxPointVectorObjectInfo.Controls.Add(Me.rdobtnSDTSTerms)
        Me.grpbxPointVectorObjectInfo.Controls.Add(Me.rdobtnVPFTerms)
        Me.grpbxPointVectorObjectInfo.Controls.Add(Me.lblVPFTopologyLevel)
        Me.grpbxPointVectorObjectInfo.Controls.Add(Me.cmbxVPFTopologyLevel)
        Me.grpbxPointVectorObjectInfo.Controls.Add(Me.grpbxPointVectorTerms)
        Me.grpbxPointVectorObjectInfo.Location = New System.Drawing.Point(3, 36)
        Me.grpbxPointVectorObjectInfo.Name = "grpbxPointVectorObjectInfo"
        Me.grpbxPointVectorObjectInfo.Size = New System.Drawing.Size(600, 220)
        Me.grpbxPointVectorObjectInfo.TabIndex = 3
        Me.grpbxPointVectorObjectInfo.TabStop = False
        Me.grpbxPointVectorObjectInfo.Text = "Point and Vector Object Information"
        Me.grpbxPointVectorObjectInfo.Visible = False
        '
        'rdobtnSDTSTerms
        '
        Me.rdobtnSDTSTerms.AutoSize = True
        Me.rdobtnSDTSTerms.Location = New System.Drawing.Point(10, 19)
        Me.rdobtnSDTSTerms.Name = "rdobtnSDTSTerms"
        Me.rdobtnSDTSTerms.TabIndex = 0
        Me.rdobtnSDTSTerms.TabStop = True
        Me.rdobtnSDTSTerms.Text = "SDTS Terms"
        Me.rdobtnSDTSTerms.UseVisualStyleBackColor = True
        '
        'rdobtnVPFTerms
        '
        Me.rdobtnVPFTerms.AutoSize = True
        Me.rdobtnVPFTerms.Location = New System.Drawing.Point(190, 19)
        Me.rdobtnVPFTerms.Name = "rdobtnVPFTerms"
        Me.rdobtnVPFTerms.TabIndex = 1
        Me.rdobtnVPFTerms.TabStop = True
        Me.rdobtnVPFTerms.Text = "VPF Terms"
        Me.rdobtnVPFTerms.UseVisualStyleBackColor = True
        '
        'lblVPFTopologyLevel
        '
        Me.lblVPFTopologyLevel.AutoSize = True
        Me.lblVPFTopologyLevel.Location = New System.Drawing.Point(10, 49)
        Me.lblVPFTopologyLevel.Name = "lblVPFTopologyLevel"
        Me.lblVPFTopologyLevel.TabIndex = 2
        Me.lblVPFTopologyLevel.Text = "VPF Topology Level:"
        '
        'cmbxVPFTopologyLevel
        '
        Me.cmbxVPFTopologyLevel.FormattingEnabled = True
        Me.cmbxVPFTopologyLevel.Items.AddRange(New Object() {"1", "2", "3"})
        Me.cmbxVPFTopologyLevel.Location = New System.Drawing.Point(190, 46)
        Me.cmbxVPFTopologyLevel.Name = "cmbxVPFTopologyLevel"
        Me.cmbxVPFTopologyLevel.Size = New System.Drawing.Size(60, 21)
        Me.cmbxVPFTopologyLevel.TabIndex = 3
        '
        'grpbxPointVectorTerms
        '
        Me.grpbxPointVectorTerms.Controls.Add(Me.lblCurrTerm)
        Me.grpbxPointVectorTerms.Controls.Add(Me.itmslctrCurrTerm)
        Me.grpbxPointVectorTerms.Controls.Add(Me.lblPointVectorObjectType)
        Me.grpbxPointVectorTerms.Controls.Add(Me.cmbxPointVectorObjectType)
        Me.grpbxPointVectorTerms.Controls.Add(Me.cmbxPointVectorObjTypeVPF)
        Me.grpbxPointVectorTerms.Controls.Add(Me.lblPointVectorObjectCount)
        Me.grpbxPointVectorTerms.Controls.Add(Me.txtbxPointVectorObjectCount)
        Me.grpbxPointVectorTerms.Location = New System.Drawing.Point(6, 76)
        Me.grpbxPointVectorTerms.Name = "grpbxPointVectorTerms"
        Me.grpbxPointVectorTerms.Size = New System.Drawing.Size(588, 130)
        Me.grpbxPointVectorTerms.TabIndex = 4
        Me.grpbxPointVectorTerms.TabStop = False
        Me.grpbxPointVectorTerms.Text = "SDTS"
        '
        'lblCurrTerm
        '
        Me.lblCurrTerm.AutoSize = True
        Me.lblCurrTerm.Location = New System.Drawing.Point(10, 27)
        Me.lblCurrTerm.Name = "lblCurrTerm"
        Me.lblCurrTerm.TabIndex = 0
        Me.lblCurrTerm.Text = "Current Term:"
        '
        'itmslctrCurrTerm
        '
        Me.itmslctrCurrTerm.Location = New System.Drawing.Point(184, 19)
        Me.itmslctrCurrTerm.Name = "itmslctrCurrTerm"
        Me.itmslctrCurrTerm.Size = New System.Drawing.Size(226, 30)
        Me.itmslctrCurrTerm.TabIndex = 1
        '
        'lblPointVectorObjectType
        '
        Me.lblPointVectorObjectType.AutoSize = True
        Me.lblPointVectorObjectType.Location = New System.Drawing.Point(10, 60)
        Me.lblPointVectorObjectType.Name = "lblPointVectorObjectType"
        Me.lblPointVectorObjectType.TabIndex = 2
        Me.lblPointVectorObjectType.Text = "Object Type:"
        '
        'cmbxPointVectorObjectType
        '
        Me.cmbxPointVectorObjectType.FormattingEnabled = True
        Me.cmbxPointVectorObjectType.Items.AddRange(New Object() {"Point", "Entity point", "Label point", "Area point", "Node, planar graph", "Node, network", "String", "Link", "Complete chain", "Area chain", "Network chain, planar graph", "Network chain, nonplanar graph", "Circular arc, three point center", "Elliptical arc", "Uniform B-spline", "Piecewise Bezier", "Ring with mixed composition", "Ring composed of strings", "Ring composed of chains", "Ring composed of arcs", "G-polygon", "GT-polygon composed of rings", "GT-polygon composed of chains", "Universe polygon composed of rings", "Universe polygon composed of chains", "Void polygon composed of rings", "Void polygon composed of chains"})
        Me.cmbxPointVectorObjectType.Location = New System.Drawing.Point(184, 57)
        Me.cmbxPointVectorObjectType.Name = "cmbxPointVectorObjectType"
        Me.cmbxPointVectorObjectType.Size = New System.Drawing.Size(300, 21)
        Me.cmbxPointVectorObjectType.TabIndex = 3
        '
        'cmbxPointVectorObjTypeVPF
        '
        Me.cmbxPointVectorObjTypeVPF.FormattingEnabled = True
        Me.cmbxPointVectorObjTypeVPF.Items.AddRange(New Object() {"Node", "Edge", "Face", "Text"})
        Me.cmbxPointVectorObjTypeVPF.Location = New System.Drawing.Point(184, 57)
        Me.cmbxPointVectorObjTypeVPF.Name = "cmbxPointVectorObjTypeVPF"
        Me.cmbxPointVectorObjTypeVPF.Size = New System.Drawing.Size(300, 21)
        Me.cmbxPointVectorObjTypeVPF.TabIndex = 4
        Me.cmbxPointVectorObjTypeVPF.Visible = False
        '
        'lblPointVectorObjectCount
        '
        Me.lblPointVectorObjectCount.AutoSize = True
        Me.lblPointVectorObjectCount.Location = New System.Drawing.Point(10, 90)
        Me.lblPointVectorObjectCount.Name = "lblPointVectorObjectCount"
        Me.lblPointVectorObjectCount.TabIndex = 5
        Me.lblPointVectorObjectCount.Text = "Object Count:"
        '
        'txtbxPointVectorObjectCount
        '
        Me.txtbxPointVectorObjectCount.Location = New System.Drawing.Point(184, 87)
        Me.txtbxPointVectorObjectCount.Name = "txtbxPointVectorObjectCount"
        Me.txtbxPointVectorObjectCount.Size = New System.Drawing.Size(100, 20)
        Me.txtbxPointVectorObjectCount.TabIndex = 6
        '
        'pnlHorizontalCoordSystem
        '
        Me.pnlHorizontalCoordSystem.Controls.Add(Me.grpbxHorizontalCoordSystemType)
        Me.pnlHorizontalCoordSystem.Controls.Add(Me.grpbxHorizontalCoordGeographic)
        Me.pnlHorizontalCoordSystem.Controls.Add(Me.grpbxHorizontalCoordPlanar)
        Me.pnlHorizontalCoordSystem.Controls.Add(Me.grpbxHorizontalCoordLocal)
        '
        'grpbxHorizontalCoordSystemType
        '
        Me.grpbxHorizontalCoordSystemType.Controls.Add(Me.rdobtnHorizontalCoordGeographic)
        Me.grpbxHorizontalCoordSystemType.Controls.Add(Me.rdobtnHorizontalCoordPlanar)
        Me.grpbxHorizontalCoordSystemType.Controls.Add(Me.rdobtnHorizontalCoordLocal)
        Me.grpbxHorizontalCoordSystemType.Location = New System.Drawing.Point(3, 3)
        Me.grpbxHorizontalCoordSystemType.Name = "grpbxHorizontalCoordSystemType"
        Me.grpbxHorizontalCoordSystemType.Size = New System.Drawing.Size(600, 45)
        Me.grpbxHorizontalCoordSystemType.TabIndex = 0
        Me.grpbxHorizontalCoordSystemType.TabStop = False
        Me.grpbxHorizontalCoordSystemType.Text = "Coordinate System"
        '
        'rdobtnHorizontalCoordGeographic
        '
        Me.rdobtnHorizontalCoordGeographic.AutoSize = True
        Me.rdobtnHorizontalCoordGeographic.Location = New System.Drawing.Point(10, 19)
        Me.rdobtnHorizontalCoordGeographic.Name = "rdobtnHorizontalCoordGeographic"
        Me.rdobtnHorizontalCoordGeographic.TabIndex = 0
        Me.rdobtnHorizontalCoordGeographic.TabStop = True
        Me.rdobtnHorizontalCoordGeographic.Text = "Geographic"
        Me.rdobtnHorizontalCoordGeographic.UseVisualStyleBackColor = True
        '
        'rdobtnHorizontalCoordPlanar
        '
        Me.rdobtnHorizontalCoordPlanar.AutoSize = True
        Me.rdobtnHorizontalCoordPlanar.Location = New System.Drawing.Point(190, 19)
        Me.rdobtnHorizontalCoordPlanar.Name = "rdobtnHorizontalCoordPlanar"
        Me.rdobtnHorizontalCoordPlanar.TabIndex = 1
        Me.rdobtnHorizontalCoordPlanar.TabStop = True
        Me.rdobtnHorizontalCoordPlanar.Text = "Planar"
        Me.rdobtnHorizontalCoordPlanar.UseVisualStyleBackColor = True
        '
        'rdobtnHorizontalCoordLocal
        '
        Me.rdobtnHorizontalCoordLocal.AutoSize = True
        Me.rdobtnHorizontalCoordLocal.Location = New System.Drawing.Point(370, 19)
        Me.rdobtnHorizontalCoordLocal.Name = "rdobtnHorizontalCoordLocal"
        Me.rdobtnHorizontalCoordLocal.TabIndex = 2
        Me.rdobtnHorizontalCoordLocal.TabStop = True
        Me.rdobtnHorizontalCoordLocal.Text = "Local"
        Me.rdobtnHorizontalCoordLocal.UseVisualStyleBackColor = True
        '
        'grpbxHorizontalCoordGeographic
        '
        Me.grpbxHorizontalCoordGeographic.Controls.Add(Me.lblHorizontalCoordGeographicLongRes)
        Me.grpbxHorizontalCoordGeographic.Controls.Add(Me.txtbxHorizontalCoordGeographicLongRes)
        Me.grpbxHorizontalCoordGeographic.Controls.Add(Me.lblHorizontalCoordGeographicLatRes)
        Me.grpbxHorizontalCoordGeographic.Controls.Add(Me.txtbxHorizontalCoordGeographicLatRes)
        Me.grpbxHorizontalCoordGeographic.Controls.Add(Me.lblHorizontalCoordGeographicUnits)
        Me.grpbxHorizontalCoordGeographic.Controls.Add(Me.cmbxHorizontalCoordGeographicUnits)
        Me.grpbxHorizontalCoordGeographic.Location = New System.Drawing.Point(3, 54)
        Me.grpbxHorizontalCoordGeographic.Name = "grpbxHorizontalCoordGeographic"
        Me.grpbxHorizontalCoordGeographic.Size = New System.Drawing.Size(600, 110)
        Me.grpbxHorizontalCoordGeographic.TabIndex = 1
        Me.grpbxHorizontalCoordGeographic.TabStop = False
        Me.grpbxHorizontalCoordGeographic.Text = "Geographic"
        '
        'lblHorizontalCoordGeographicLongRes
        '
        Me.lblHorizontalCoordGeographicLongRes.AutoSize = True
        Me.lblHorizontalCoordGeographicLongRes.Location = New System.Drawing.Point(10, 24)
        Me.lblHorizontalCoordGeographicLongRes.Name = "lblHorizontalCoordGeographicLongRes"
        Me.lblHorizontalCoordGeographicLongRes.TabIndex = 0
        Me.lblHorizontalCoordGeographicLongRes.Text = "Longitude Resolution:"
        '
        'txtbxHorizontalCoordGeographicLongRes
        '
        Me.txtbxHorizontalCoordGeographicLongRes.Location = New System.Drawing.Point(190, 21)
        Me.txtbxHorizontalCoordGeographicLongRes.Name = "txtbxHorizontalCoordGeographicLongRes"
        Me.txtbxHorizontalCoordGeographicLongRes.Size = New System.Drawing.Size(150, 20)
        Me.txtbxHorizontalCoordGeographicLongRes.TabIndex = 1
        '
        'lblHorizontalCoordGeographicLatRes
        '
        Me.lblHorizontalCoordGeographicLatRes.AutoSize = True
        Me.lblHorizontalCoordGeographicLatRes.Location = New System.Drawing.Point(10, 50)
        Me.lblHorizontalCoordGeographicLatRes.Name = "lblHorizontalCoordGeographicLatRes"
        Me.lblHorizontalCoordGeographicLatRes.TabIndex = 2
        Me.lblHorizontalCoordGeographicLatRes.Text = "Latitude Resolution:"
        '
        'txtbxHorizontalCoordGeographicLatRes
        '
        Me.txtbxHorizontalCoordGeographicLatRes.Location = New System.Drawing.Point(190, 47)
        Me.txtbxHorizontalCoordGeographicLatRes.Name = "txtbxHorizontalCoordGeographicLatRes"
        Me.txtbxHorizontalCoordGeographicLatRes.Size = New System.Drawing.Size(150, 20)
        Me.txtbxHorizontalCoordGeographicLatRes.TabIndex = 3
        '
        'lblHorizontalCoordGeographicUnits
        '
        Me.lblHorizontalCoordGeographicUnits.AutoSize = True
        Me.lblHorizontalCoordGeographicUnits.Location = New System.Drawing.Point(10, 76)
        Me.lblHorizontalCoordGeographicUnits.Name = "lblHorizontalCoordGeographicUnits"
        Me.lblHorizontalCoordGeographicUnits.TabIndex = 4
        Me.lblHorizontalCoordGeographicUnits.Text = "Coordinate Units:"
        '
        'cmbxHorizontalCoordGeographicUnits
        '
        Me.cmbxHorizontalCoordGeographicUnits.FormattingEnabled = True
        Me.cmbxHorizontalCoordGeographicUnits.Items.AddRange(New Object() {"Decimal degrees", "Decimal minutes", "Decimal seconds", "Degrees and decimal minutes", "Degrees, minutes, and decimal seconds", "Radians", "Grads"})
        Me.cmbxHorizontalCoordGeographicUnits.Location = New System.Drawing.Point(190, 73)
        Me.cmbxHorizontalCoordGeographicUnits.Name = "cmbxHorizontalCoordGeographicUnits"
        Me.cmbxHorizontalCoordGeographicUnits.Size = New System.Drawing.Size(250, 21)
        Me.cmbxHorizontalCoordGeographicUnits.TabIndex = 5
        '
        'grpbxHorizontalCoordLocal
        '
        Me.grpbxHorizontalCoordLocal.Controls.Add(Me.grpbxLocalDescription)
        Me.grpbxHorizontalCoordLocal.Controls.Add(Me.grpbxLocalGeoreferenceInformation)
        Me.grpbxHorizontalCoordLocal.Location = New System.Drawing.Point(3, 54)
        Me.grpbxHorizontalCoordLocal.Name = "grpbxHorizontalCoordLocal"
        Me.grpbxHorizontalCoordLocal.Size = New System.Drawing.Size(600, 290)
        Me.grpbxHorizontalCoordLocal.TabIndex = 3
        Me.grpbxHorizontalCoordLocal.TabStop = False
        Me.grpbxHorizontalCoordLocal.Text = "Local"
        Me.grpbxHorizontalCoordLocal.Visible = False
        '
        'grpbxLocalDescription
        '
        Me.grpbxLocalDescription.Controls.Add(Me.txtbxLocalDescription)
        Me.grpbxLocalDescription.Location = New System.Drawing.Point(6, 19)
        Me.grpbxLocalDescription.Name = "grpbxLocalDescription"
        Me.grpbxLocalDescription.Size = New System.Drawing.Size(588, 130)
        Me.grpbxLocalDescription.TabIndex = 0
        Me.grpbxLocalDescription.TabStop = False
        Me.grpbxLocalDescription.Text = "Local Description"
        '
        'txtbxLocalDescription
        '
        Me.txtbxLocalDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxLocalDescription.Location = New System.Drawing.Point(3, 16)
        Me.txtbxLocalDescription.Multiline = True
        Me.txtbxLocalDescription.Name = "txtbxLocalDescription"
        Me.txtbxLocalDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxLocalDescription.Size = New System.Drawing.Size(582, 111)
        Me.txtbxLocalDescription.TabIndex = 0
        '
        'grpbxLocalGeoreferenceInformation
        '
        Me.grpbxLocalGeoreferenceInformation.Controls.Add(Me.txtbxLocalGeoreferenceInformation)
        Me.grpbxLocalGeoreferenceInformation.Location = New System.Drawing.Point(6, 153)
        Me.grpbxLocalGeoreferenceInformation.Name = "grpbxLocalGeoreferenceInformation"
        Me.grpbxLocalGeoreferenceInformation.Size = New System.Drawing.Size(588, 130)
        Me.grpbxLocalGeoreferenceInformation.TabIndex = 1
        Me.grpbxLocalGeoreferenceInformation.TabStop = False
        Me.grpbxLocalGeoreferenceInformation.Text = "Local Georeference Information"
        '
        'txtbxLocalGeoreferenceInformation
        '
        Me.txtbxLocalGeoreferenceInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtbxLocalGeoreferenceInformation.Location = New System.Drawing.Point(3, 16)
        Me.txtbxLocalGeoreferenceInformation.Multiline = True
        Me.txtbxLocalGeoreferenceInformation.Name = "txtbxLocalGeoreferenceInformation"
        Me.txtbxLocalGeoreferenceInformation.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbxLocalGeoreferenceInformation.Size = New System.Drawing.Size(582, 111)
        Me.txtbxLocalGeoreferenceInformation.TabIndex = 0
        '
        'grpbxHorizontalCoordPlanar
        '
        Me.grpbxHorizontalCoordPlanar.Controls.Add(Me.lblCurrPlanar)
        Me.grpbxHorizontalCoordPlanar.Controls.Add(Me.itmslctrCurrPlanar)
        Me.grpbxHorizontalCoordPlanar.Controls.Add(Me.grpbxHorizontalEncoding)
        Me.grpbxHorizontalCoordPlanar.Controls.Add(Me.grpbxRepresentationMethod)
        Me.grpbxHorizontalCoordPlanar.Controls.Add(Me.lblPlanarDistanceUnits)
        Me.grpbxHorizontalCoordPlanar.Controls.Add(Me.cmbxPlanarDistanceUnits)
        Me.grpbxHorizontalCoordPlanar.Controls.Add(Me.grpbxPlanarRepCoordinate)
        Me.grpbxHorizontalCoordPlanar.Controls.Add(Me.grpbxPlanarRepDistBearing)
        Me.grpbxHorizontalCoordPlanar.Location = New System.Drawing.Point(3, 54)
        Me.grpbxHorizontalCoordPlanar.Name = "grpbxHorizontalCoordPlanar"
        Me.grpbxHorizontalCoordPlanar.Size = New System.Drawing.Size(600, 365)
        Me.grpbxHorizontalCoordPlanar.TabIndex = 2
        Me.grpbxHorizontalCoordPlanar.TabStop = False
        Me.grpbxHorizontalCoordPlanar.Text = "Planar"
        Me.grpbxHorizontalCoordPlanar.Visible = False
        '
        'lblCurrPlanar
        '
        Me.lblCurrPlanar.AutoSize = True
        Me.lblCurrPlanar.Location = New System.Drawing.Point(10, 27)
        Me.lblCurrPlanar.Name = "lblCurrPlanar"
        Me.lblCurrPlanar.TabIndex = 0
        Me.lblCurrPlanar.Text = "Current Planar System:"
        '
        'itmslctrCurrPlanar
        '
        Me.itmslctrCurrPlanar.Location = New System.Drawing.Point(190, 19)
        Me.itmslctrCurrPlanar.Name = "itmslctrCurrPlanar"
        Me.itmslctrCurrPlanar.Size = New System.Drawing.Size(226, 30)
        Me.itmslctrCurrPlanar.TabIndex = 1
        '
        'grpbxHorizontalEncoding
        '
        Me.grpbxHorizontalEncoding.Controls.Add(Me.lblEncoding)
        Me.grpbxHorizontalEncoding.Controls.Add(Me.lblHorizontalEncodingType)
        Me.grpbxHorizontalEncoding.Controls.Add(Me.btnHorizontalEncodingDetails)
        Me.grpbxHorizontalEncoding.Location = New System.Drawing.Point(6, 54)
        Me.grpbxHorizontalEncoding.Name = "grpbxHorizontalEncoding"
        Me.grpbxHorizontalEncoding.Size = New System.Drawing.Size(588, 50)
        Me.grpbxHorizontalEncoding.TabIndex = 2
        Me.grpbxHorizontalEncoding.TabStop = False
        Me.grpbxHorizontalEncoding.Text = "Map Projection or Grid Coordinate System"
        '
        'lblEncoding
        '
        Me.lblEncoding.AutoSize = True
        Me.lblEncoding.Location = New System.Drawing.Point(10, 22)
        Me.lblEncoding.Name = "lblEncoding"
        Me.lblEncoding.TabIndex = 0
        Me.lblEncoding.Text = "Encoding:"
        '
        'lblHorizontalEncodingType
        '
        Me.lblHorizontalEncodingType.AutoSize = True
        Me.lblHorizontalEncodingType.Location = New System.Drawing.Point(100, 22)
        Me.lblHorizontalEncodingType.Name = "lblHorizontalEncodingType"
        Me.lblHorizontalEncodingType.TabIndex = 1
        Me.lblHorizontalEncodingType.Text = "(No Encoding)"
        '
        'btnHorizontalEncodingDetails
        '
        Me.btnHorizontalEncodingDetails.Location = New System.Drawing.Point(505, 17)
        Me.btnHorizontalEncodingDetails.Name = "btnHorizontalEncodingDetails"
        Me.btnHorizontalEncodingDetails.Size = New System.Drawing.Size(75, 23)
        Me.btnHorizontalEncodingDetails.TabIndex = 2
        Me.btnHorizontalEncodingDetails.Text = "Details..."
        Me.btnHorizontalEncodingDetails.UseVisualStyleBackColor = True
        '
        'grpbxRepresentationMethod
        '
        Me.grpbxRepresentationMethod.Controls.Add(Me.rdobtnCoordRepCoordPair)
        Me.grpbxRepresentationMethod.Controls.Add(Me.rdobtnCoordRepRowCol)
        Me.grpbxRepresentationMethod.Controls.Add(Me.rdobtnCoordRepDistBear)
        Me.grpbxRepresentationMethod.Location = New System.Drawing.Point(6, 110)
        Me.grpbxRepresentationMethod.Name = "grpbxRepresentationMethod"
        Me.grpbxRepresentationMethod.Size = New System.Drawing.Size(588, 45)
        Me.grpbxRepresentationMethod.TabIndex = 3
        Me.grpbxRepresentationMethod.TabStop = False
        Me.grpbxRepresentationMethod.Text = "Planar Coordinate Encoding Method"
        '
        'rdobtnCoordRepCoordPair
        '
        Me.rdobtnCoordRepCoordPair.AutoSize = True
        Me.rdobtnCoordRepCoordPair.Location = New System.Drawing.Point(10, 19)
        Me.rdobtnCoordRepCoordPair.Name = "rdobtnCoordRepCoordPair"
        Me.rdobtnCoordRepCoordPair.TabIndex = 0
        Me.rdobtnCoordRepCoordPair.TabStop = True
        Me.rdobtnCoordRepCoordPair.Text = "Coordinate Pair"
        Me.rdobtnCoordRepCoordPair.UseVisualStyleBackColor = True
        '
        'rdobtnCoordRepRowCol
        '
        Me.rdobtnCoordRepRowCol.AutoSize = True
        Me.rdobtnCoordRepRowCol.Location = New System.Drawing.Point(184, 19)
        Me.rdobtnCoordRepRowCol.Name = "rdobtnCoordRepRowCol"
        Me.rdobtnCoordRepRowCol.TabIndex = 1
        Me.rdobtnCoordRepRowCol.TabStop = True
        Me.rdobtnCoordRepRowCol.Text = "Row and Column"
        Me.rdobtnCoordRepRowCol.UseVisualStyleBackColor = True
        '
        'rdobtnCoordRepDistBear
        '
        Me.rdobtnCoordRepDistBear.AutoSize = True
        Me.rdobtnCoordRepDistBear.Location = New System.Drawing.Point(364, 19)
        Me.rdobtnCoordRepDistBear.Name = "rdobtnCoordRepDistBear"
        Me.rdobtnCoordRepDistBear.TabIndex = 2
        Me.rdobtnCoordRepDistBear.TabStop = True
        Me.rdobtnCoordRepDistBear.Text = "Distance and Bearing"
        Me.rdobtnCoordRepDistBear.UseVisualStyleBackColor = True
        '
        'lblPlanarDistanceUnits
        '
        Me.lblPlanarDistanceUnits.AutoSize = True
        Me.lblPlanarDistanceUnits.Location = New System.Drawing.Point(10, 167)
        Me.lblPlanarDistanceUnits.Name = "lblPlanarDistanceUnits"
        Me.lblPlanarDistanceUnits.TabIndex = 4
        Me.lblPlanarDistanceUnits.Text = "Planar Distance Units:"
        '
        'cmbxPlanarDistanceUnits
        '
        Me.cmbxPlanarDistanceUnits.FormattingEnabled = True
        Me.cmbxPlanarDistanceUnits.Items.AddRange(New Object() {"meters", "international feet", "survey feet"})
        Me.cmbxPlanarDistanceUnits.Location = New System.Drawing.Point(190, 164)
        Me.cmbxPlanarDistanceUnits.Name = "cmbxPlanarDistanceUnits"
        Me.cmbxPlanarDistanceUnits.Size = New System.Drawing.Size(200, 21)
        Me.cmbxPlanarDistanceUnits.TabIndex = 5
        '
        'grpbxPlanarRepCoordinate
        '
        Me.grpbxPlanarRepCoordinate.Controls.Add(Me.lblCoordRepAbscissaResolution)
        Me.grpbxPlanarRepCoordinate.Controls.Add(Me.txtbxCoordRepAbscissaResolution)
        Me.grpbxPlanarRepCoordinate.Controls.Add(Me.lblCoordRepOrdinateResolution)
        Me.grpbxPlanarRepCoordinate.Controls.Add(Me.txtbxCoordRepOrdinateResolution)
        Me.grpbxPlanarRepCoordinate.Location = New System.Drawing.Point(6, 194)
        Me.grpbxPlanarRepCoordinate.Name = "grpbxPlanarRepCoordinate"
        Me.grpbxPlanarRepCoordinate.Size = New System.Drawing.Size(588, 80)
        Me.grpbxPlanarRepCoordinate.TabIndex = 6
        Me.grpbxPlanarRepCoordinate.TabStop = False
        Me.grpbxPlanarRepCoordinate.Text = "Coordinate Representation"
        '
        'lblCoordRepAbscissaResolution
        '
        Me.lblCoordRepAbscissaResolution.AutoSize = True
        Me.lblCoordRepAbscissaResolution.Location = New System.Drawing.Point(10, 24)
        Me.lblCoordRepAbscissaResolution.Name = "lblCoordRepAbscissaResolution"
        Me.lblCoordRepAbscissaResolution.TabIndex = 0
        Me.lblCoordRepAbscissaResolution.Text = "Abscissa Resolution:"
        '
        'txtbxCoordRepAbscissaResolution
        '
        Me.txtbxCoordRepAbscissaResolution.Location = New System.Drawing.Point(184, 21)
        Me.txtbxCoordRepAbscissaResolution.Name = "txtbxCoordRepAbscissaResolution"
        Me.txtbxCoordRepAbscissaResolution.Size = New System.Drawing.Size(150, 20)
        Me.txtbxCoordRepAbscissaResolution.TabIndex = 1
        '
        'lblCoordRepOrdinateResolution
        '
        Me.lblCoordRepOrdinateResolution.AutoSize = True
        Me.lblCoordRepOrdinateResolution.Location = New System.Drawing.Point(10, 50)
        Me.lblCoordRepOrdinateResolution.Name = "lblCoordRepOrdinateResolution"
        Me.lblCoordRepOrdinateResolution.TabIndex = 2
        Me.lblCoordRepOrdinateResolution.Text = "Ordinate Resolution:"
        '
        'txtbxCoordRepOrdinateResolution
        '
        Me.txtbxCoordRepOrdinateResolution.Location = New System.Drawing.Point(184, 47)
        Me.txtbxCoordRepOrdinateResolution.Name = "txtbxCoordRepOrdinateResolution"
        Me.txtbxCoordRepOrdinateResolution.Size = New System.Drawing.Size(150, 20)
        Me.txtbxCoordRepOrdinateResolution.TabIndex = 3
        '
        'grpbxPlanarRepDistBearing
        '
        Me.grpbxPlanarRepDistBearing.Controls.Add(Me.lblDistBearDistResolution)
        Me.grpbxPlanarRepDistBearing.Controls.Add(Me.txtxDistBearDistanceResolution)
        Me.grpbxPlanarRepDistBearing.Controls.Add(Me.lblDistBearBearingResolution)
        Me.grpbxPlanarRepDistBearing.Controls.Add(Me.txtxDistBearBearingResolution)
        Me.grpbxPlanarRepDistBearing.Controls.Add(Me.lblDistBearBearingUnits)
        Me.grpbxPlanarRepDistBearing.Controls.Add(Me.cmbxDistBearBearingUnits)
        Me.grpbxPlanarRepDistBearing.Controls.Add(Me.lblDistBearBearingDirection)
        Me.grpbxPlanarRepDistBearing.Controls.Add(Me.cmbxDistBearBearingDirection)
        Me.grpbxPlanarRepDistBearing.Controls.Add(Me.lblDistBearBearingMeridian)
        Me.grpbxPlanarRepDistBearing.Controls.Add(Me.cmbxDistBearBearingMeridian)
        Me.grpbxPlanarRepDistBearing.Location = New System.Drawing.Point(6, 194)
        Me.grpbxPlanarRepDistBearing.Name = "grpbxPlanarRepDistBearing"
        Me.grpbxPlanarRepDistBearing.Size = New System.Drawing.Size(588, 160)
        Me.grpbxPlanarRepDistBearing.TabIndex = 7
        Me.grpbxPlanarRepDistBearing.TabStop = False
        Me.grpbxPlanarRepDistBearing.Text = "Distance and Bearing Representation"
        Me.grpbxPlanarRepDistBearing.Visible = False
        '
        'lblDistBearDistResolution
        '
        Me.lblDistBearDistResolution.AutoSize = True
        Me.lblDistBearDistResolution.Location = New System.Drawing.Point(10, 24)
        Me.lblDistBearDistResolution.Name = "lblDistBearDistResolution"
        Me.lblDistBearDistResolution.TabIndex = 0
        Me.lblDistBearDistResolution.Text = "Distance Resolution:"
        '
        'txtxDistBearDistanceResolution
        '
        Me.txtxDistBearDistanceResolution.Location = New System.Drawing.Point(184, 21)
        Me.txtxDistBearDistanceResolution.Name = "txtxDistBearDistanceResolution"
        Me.txtxDistBearDistanceResolution.Size = New System.Drawing.Size(150, 20)
        Me.txtxDistBearDistanceResolution.TabIndex = 1
        '
        'lblDistBearBearingResolution
        '
        Me.lblDistBearBearingResolution.AutoSize = True
        Me.lblDistBearBearingResolution.Location = New System.Drawing.Point(10, 50)
        Me.lblDistBearBearingResolution.Name = "lblDistBearBearingResolution"
        Me.lblDistBearBearingResolution.TabIndex = 2
        Me.lblDistBearBearingResolution.Text = "Bearing Resolution:"
        '
        'txtxDistBearBearingResolution
        '
        Me.txtxDistBearBearingResolution.Location = New System.Drawing.Point(184, 47)
        Me.txtxDistBearBearingResolution.Name = "txtxDistBearBearingResolution"
        Me.txtxDistBearBearingResolution.Size = New System.Drawing.Size(150, 20)
        Me.txtxDistBearBearingResolution.TabIndex = 3
        '
        'lblDistBearBearingUnits
        '
        Me.lblDistBearBearingUnits.AutoSize = True
        Me.lblDistBearBearingUnits.Location = New System.Drawing.Point(10, 76)
        Me.lblDistBearBearingUnits.Name = "lblDistBearBearingUnits"
        Me.lblDistBearBearingUnits.TabIndex = 4
        Me.lblDistBearBearingUnits.Text = "Bearing Units:"
        '
        'cmbxDistBearBearingUnits
        '
        Me.cmbxDistBearBearingUnits.FormattingEnabled = True
        Me.cmbxDistBearBearingUnits.Items.AddRange(New Object() {"Decimal degrees", "Decimal minutes", "Decimal seconds", "Degrees and decimal minutes", "Degrees, minutes, and decimal seconds", "Radians", "Grads"})
        Me.cmbxDistBearBearingUnits.Location = New System.Drawing.Point(184, 73)
        Me.cmbxDistBearBearingUnits.Name = "cmbxDistBearBearingUnits"
        Me.cmbxDistBearBearingUnits.Size = New System.Drawing.Size(250, 21)
        Me.cmbxDistBearBearingUnits.TabIndex = 5
        '
        'lblDistBearBearingDirection
        '
        Me.lblDistBearBearingDirection.AutoSize = True
        Me.lblDistBearBearingDirection.Location = New System.Drawing.Point(10, 103)
        Me.lblDistBearBearingDirection.Name = "lblDistBearBearingDirection"
        Me.lblDistBearBearingDirection.TabIndex = 6
        Me.lblDistBearBearingDirection.Text = "Bearing Reference Direction:"
        '
        'cmbxDistBearBearingDirection
        '
        Me.cmbxDistBearBearingDirection.FormattingEnabled = True
        Me.cmbxDistBearBearingDirection.Items.AddRange(New Object() {"North", "South"})
        Me.cmbxDistBearBearingDirection.Location = New System.Drawing.Point(184, 100)
        Me.cmbxDistBearBearingDirection.Name = "cmbxDistBearBearingDirection"
        Me.cmbxDistBearBearingDirection.Size = New System.Drawing.Size(100, 21)
        Me.cmbxDistBearBearingDirection.TabIndex = 7
        '
        'lblDistBearBearingMeridian
        '
        Me.lblDistBearBearingMeridian.AutoSize = True
        Me.lblDistBearBearingMeridian.Location = New System.Drawing.Point(10, 130)
        Me.lblDistBearBearingMeridian.Name = "lblDistBearBearingMeridian"
        Me.lblDistBearBearingMeridian.TabIndex = 8
        Me.lblDistBearBearingMeridian.Text = "Bearing Reference Meridian:"
        '
        'cmbxDistBearBearingMeridian
        '
        Me.cmbxDistBearBearingMeridian.FormattingEnabled = True
        Me.cmbxDistBearBearingMeridian.Items.AddRange(New Object() {"Assumed", "Grid", "Magnetic", "Astronomic", "Geodetic"})
        Me.cmbxDistBearBearingMeridian.Location = New System.Drawing.Point(184, 127)
        Me.cmbxDistBearBearingMeridian.Name = "cmbxDistBearBearingMeridian"
        Me.cmbxDistBearBearingMeridian.Size = New System.Drawing.Size(150, 21)
        Me.cmbxDistBearBearingMeridian.TabIndex = 9
        '
        'pnlGeodeticModel
        '
        Me.pnlGeodeticModel.Controls.Add(Me.lblGeodeticHorizontDatumName)
        Me.pnlGeodeticModel.Controls.Add(Me.cmbxGeodeticHorizontalDatumName)
        Me.pnlGeodeticModel.Controls.Add(Me.lblGeodeticEllipsoidName)
        Me.pnlGeodeticModel.Controls.Add(Me.cmbxGeodeticEllipsoidName)
        Me.pnlGeodeticModel.Controls.Add(Me.lblGeodeticSemiMajorAxis)
        Me.pnlGeodeticModel.Controls.Add(Me.txtbxGeodeticSemiMajorAxis)
        Me.pnlGeodeticModel.Controls.Add(Me.lblGeodeticDenominator)
        Me.pnlGeodeticModel.Controls.Add(Me.txtbxGeodeticDenominator)
        '
        'lblGeodeticHorizontDatumName
        '
        Me.lblGeodeticHorizontDatumName.AutoSize = True
        Me.lblGeodeticHorizontDatumName.Location = New System.Drawing.Point(6, 9)
        Me.lblGeodeticHorizontDatumName.Name = "lblGeodeticHorizontDatumName"
        Me.lblGeodeticHorizontDatumName.TabIndex = 0
        Me.lblGeodeticHorizontDatumName.Text = "Horizontal Datum Name:"
        '
        'cmbxGeodeticHorizontalDatumName
        '
        Me.cmbxGeodeticHorizontalDatumName.FormattingEnabled = True
        Me.cmbxGeodeticHorizontalDatumName.Items.AddRange(New Object() {"North American Datum of 1927", "North American Datum of 1983"})
        Me.cmbxGeodeticHorizontalDatumName.Location = New System.Drawing.Point(190, 6)
        Me.cmbxGeodeticHorizontalDatumName.Name = "cmbxGeodeticHorizontalDatumName"
        Me.cmbxGeodeticHorizontalDatumName.Size = New System.Drawing.Size(300, 21)
        Me.cmbxGeodeticHorizontalDatumName.TabIndex = 1
        '
        'lblGeodeticEllipsoidName
        '
        Me.lblGeodeticEllipsoidName.AutoSize = True
        Me.lblGeodeticEllipsoidName.Location = New System.Drawing.Point(6, 36)
        Me.lblGeodeticEllipsoidName.Name = "lblGeodeticEllipsoidName"
        Me.lblGeodeticEllipsoidName.TabIndex = 2
        Me.lblGeodeticEllipsoidName.Text = "Ellipsoid Name:"
        '
        'cmbxGeodeticEllipsoidName
        '
        Me.cmbxGeodeticEllipsoidName.FormattingEnabled = True
        Me.cmbxGeodeticEllipsoidName.Items.AddRange(New Object() {"Clarke 1866", "Geodetic Reference System 80"})
        Me.cmbxGeodeticEllipsoidName.Location = New System.Drawing.Point(190, 33)
        Me.cmbxGeodeticEllipsoidName.Name = "cmbxGeodeticEllipsoidName"
        Me.cmbxGeodeticEllipsoidName.Size = New System.Drawing.Size(300, 21)
        Me.cmbxGeodeticEllipsoidName.TabIndex = 3
        '
        'lblGeodeticSemiMajorAxis
        '
        Me.lblGeodeticSemiMajorAxis.AutoSize = True
        Me.lblGeodeticSemiMajorAxis.Location = New System.Drawing.Point(6, 63)
        Me.lblGeodeticSemiMajorAxis.Name = "lblGeodeticSemiMajorAxis"
        Me.lblGeodeticSemiMajorAxis.TabIndex = 4
        Me.lblGeodeticSemiMajorAxis.Text = "Semi-major Axis:"
        '
        'txtbxGeodeticSemiMajorAxis
        '
        Me.txtbxGeodeticSemiMajorAxis.Location = New System.Drawing.Point(190, 60)
        Me.txtbxGeodeticSemiMajorAxis.Name = "txtbxGeodeticSemiMajorAxis"
        Me.txtbxGeodeticSemiMajorAxis.Size = New System.Drawing.Size(150, 20)
        Me.txtbxGeodeticSemiMajorAxis.TabIndex = 5
        '
        'lblGeodeticDenominator
        '
        Me.lblGeodeticDenominator.AutoSize = True
        Me.lblGeodeticDenominator.Location = New System.Drawing.Point(6, 89)
        Me.lblGeodeticDenominator.Name = "lblGeodeticDenominator"
        Me.lblGeodeticDenominator.TabIndex = 6
        Me.lblGeodeticDenominator.Text = "Denominator of Flattening Ratio:"
        '
        'txtbxGeodeticDenominator
        '
        Me.txtbxGeodeticDenominator.Location = New System.Drawing.Point(190, 86)
        Me.txtbxGeodeticDenominator.Name = "txtbxGeodeticDenominator"
        Me.txtbxGeodeticDenominator.Size = New System.Drawing.Size(150, 20)
        Me.txtbxGeodeticDenominator.TabIndex = 7
        '
        'pnlVerticalCoordSystem
        '
        Me.pnlVerticalCoordSystem.Controls.Add(Me.grpbxAltitudeSystemDefinition)
        Me.pnlVerticalCoordSystem.Controls.Add(Me.grpbxDepthSystemDefinition)
        '
        'grpbxAltitudeSystemDefinition
        '
        Me.grpbxAltitudeSystemDefinition.Controls.Add(Me.lblAltitudeSysDatumName)
        Me.grpbxAltitudeSystemDefinition.Controls.Add(Me.cmbxAltitudeSysDatumName)
        Me.grpbxAltitudeSystemDefinition.Controls.Add(Me.lblAltitudeSysDistanceUnits)
        Me.grpbxAltitudeSystemDefinition.Controls.Add(Me.cmbxAltitudeSysDistanceUnits)
        Me.grpbxAltitudeSystemDefinition.Controls.Add(Me.lblAltitudeSysEncodingMethod)
        Me.grpbxAltitudeSystemDefinition.Controls.Add(Me.cmbxAltitudeSysEncodingMethod)
        Me.grpbxAltitudeSystemDefinition.Controls.Add(Me.txtbxAltitudeSysReslutions)
        Me.grpbxAltitudeSystemDefinition.Location = New System.Drawing.Point(3, 3)
        Me.grpbxAltitudeSystemDefinition.Name = "grpbxAltitudeSystemDefinition"
        Me.grpbxAltitudeSystemDefinition.Size = New System.Drawing.Size(600, 200)
        Me.grpbxAltitudeSystemDefinition.TabIndex = 0
        Me.grpbxAltitudeSystemDefinition.TabStop = False
        Me.grpbxAltitudeSystemDefinition.Text = "Altitude System Definition"
        '
        'lblAltitudeSysDatumName
        '
        Me.lblAltitudeSysDatumName.AutoSize = True
        Me.lblAltitudeSysDatumName.Location = New System.Drawing.Point(10, 24)
        Me.lblAltitudeSysDatumName.Name = "lblAltitudeSysDatumName"
        Me.lblAltitudeSysDatumName.TabIndex = 0
        Me.lblAltitudeSysDatumName.Text = "Altitude Datum Name:"
        '
        'cmbxAltitudeSysDatumName
        '
        Me.cmbxAltitudeSysDatumName.FormattingEnabled = True
        Me.cmbxAltitudeSysDatumName.Items.AddRange(New Object() {"National Geodetic Vertical Datum of 1929", "North American Vertical Datum of 1988"})
        Me.cmbxAltitudeSysDatumName.Location = New System.Drawing.Point(184, 21)
        Me.cmbxAltitudeSysDatumName.Name = "cmbxAltitudeSysDatumName"
        Me.cmbxAltitudeSysDatumName.Size = New System.Drawing.Size(300, 21)
        Me.cmbxAltitudeSysDatumName.TabIndex = 1
        '
        'lblAltitudeSysDistanceUnits
        '
        Me.lblAltitudeSysDistanceUnits.AutoSize = True
        Me.lblAltitudeSysDistanceUnits.Location = New System.Drawing.Point(10, 51)
        Me.lblAltitudeSysDistanceUnits.Name = "lblAltitudeSysDistanceUnits"
        Me.lblAltitudeSysDistanceUnits.TabIndex = 2
        Me.lblAltitudeSysDistanceUnits.Text = "Altitude Distance Units:"
        '
        'cmbxAltitudeSysDistanceUnits
        '
        Me.cmbxAltitudeSysDistanceUnits.FormattingEnabled = True
        Me.cmbxAltitudeSysDistanceUnits.Items.AddRange(New Object() {"meters", "feet"})
        Me.cmbxAltitudeSysDistanceUnits.Location = New System.Drawing.Point(184, 48)
        Me.cmbxAltitudeSysDistanceUnits.Name = "cmbxAltitudeSysDistanceUnits"
        Me.cmbxAltitudeSysDistanceUnits.Size = New System.Drawing.Size(150, 21)
        Me.cmbxAltitudeSysDistanceUnits.TabIndex = 3
        '
        'lblAltitudeSysEncodingMethod
        '
        Me.lblAltitudeSysEncodingMethod.AutoSize = True
        Me.lblAltitudeSysEncodingMethod.Location = New System.Drawing.Point(10, 78)
        Me.lblAltitudeSysEncodingMethod.Name = "lblAltitudeSysEncodingMethod"
        Me.lblAltitudeSysEncodingMethod.TabIndex = 4
        Me.lblAltitudeSysEncodingMethod.Text = "Altitude Encoding Method:"
        '
        'cmbxAltitudeSysEncodingMethod
        '
        Me.cmbxAltitudeSysEncodingMethod.FormattingEnabled = True
        Me.cmbxAltitudeSysEncodingMethod.Items.AddRange(New Object() {"Explicit elevation coordinate included with horizontal coordinates", "Implicit coordinate", "Attribute values"})
        Me.cmbxAltitudeSysEncodingMethod.Location = New System.Drawing.Point(184, 75)
        Me.cmbxAltitudeSysEncodingMethod.Name = "cmbxAltitudeSysEncodingMethod"
        Me.cmbxAltitudeSysEncodingMethod.Size = New System.Drawing.Size(400, 21)
        Me.cmbxAltitudeSysEncodingMethod.TabIndex = 5
        '
        'txtbxAltitudeSysReslutions
        '
        Me.txtbxAltitudeSysReslutions.Controls.Add(Me.itmslctrAltitudeSysCurrResolution)
        Me.txtbxAltitudeSysReslutions.Controls.Add(Me.lblAltitudeSysCurrResolution)
        Me.txtbxAltitudeSysReslutions.Controls.Add(Me.txtbxAltitudeSysCurrResolution)
        Me.txtbxAltitudeSysReslutions.Location = New System.Drawing.Point(6, 104)
        Me.txtbxAltitudeSysReslutions.Name = "txtbxAltitudeSysReslutions"
        Me.txtbxAltitudeSysReslutions.Size = New System.Drawing.Size(588, 86)
        Me.txtbxAltitudeSysReslutions.TabIndex = 6
        Me.txtbxAltitudeSysReslutions.TabStop = False
        Me.txtbxAltitudeSysReslutions.Text = "Altitude Resolutions"
        '
        'itmslctrAltitudeSysCurrResolution
        '
        Me.itmslctrAltitudeSysCurrResolution.Location = New System.Drawing.Point(178, 16)
        Me.itmslctrAltitudeSysCurrResolution.Name = "itmslctrAltitudeSysCurrResolution"
        Me.itmslctrAltitudeSysCurrResolution.Size = New System.Drawing.Size(226, 30)
        Me.itmslctrAltitudeSysCurrResolution.TabIndex = 0
        '
        'lblAltitudeSysCurrResolution
        '
        Me.lblAltitudeSysCurrResolution.AutoSize = True
        Me.lblAltitudeSysCurrResolution.Location = New System.Drawing.Point(10, 56)
        Me.lblAltitudeSysCurrResolution.Name = "lblAltitudeSysCurrResolution"
        Me.lblAltitudeSysCurrResolution.TabIndex = 1
        Me.lblAltitudeSysCurrResolution.Text = "Resolution:"
        '
        'txtbxAltitudeSysCurrResolution
        '
        Me.txtbxAltitudeSysCurrResolution.Location = New System.Drawing.Point(178, 53)
        Me.txtbxAltitudeSysCurrResolution.Name = "txtbxAltitudeSysCurrResolution"
        Me.txtbxAltitudeSysCurrResolution.Size = New System.Drawing.Size(150, 20)
        Me.txtbxAltitudeSysCurrResolution.TabIndex = 2
        '
        'grpbxDepthSystemDefinition
        '
        Me.grpbxDepthSystemDefinition.Controls.Add(Me.lblDepthSysDatumName)
        Me.grpbxDepthSystemDefinition.Controls.Add(Me.cmbxDepthSysDatumName)
        Me.grpbxDepthSystemDefinition.Controls.Add(Me.lblDepthSysDistanceUnits)
        Me.grpbxDepthSystemDefinition.Controls.Add(Me.cmbxDepthSysDistanceUnits)
        Me.grpbxDepthSystemDefinition.Controls.Add(Me.lblDepthSysEncodingMethod)
        Me.grpbxDepthSystemDefinition.Controls.Add(Me.cmbxDepthSysEncodingMethod)
        Me.grpbxDepthSystemDefinition.Controls.Add(Me.grpbxDepthSysResolutions)
        Me.grpbxDepthSystemDefinition.Location = New System.Drawing.Point(3, 209)
        Me.grpbxDepthSystemDefinition.Name = "grpbxDepthSystemDefinition"
        Me.grpbxDepthSystemDefinition.Size = New System.Drawing.Size(600, 200)
        Me.grpbxDepthSystemDefinition.TabIndex = 1
        Me.grpbxDepthSystemDefinition.TabStop = False
        Me.grpbxDepthSystemDefinition.Text = "Depth System Definition"
        '
        'lblDepthSysDatumName
        '
        Me.lblDepthSysDatumName.AutoSize = True
        Me.lblDepthSysDatumName.Location = New System.Drawing.Point(10, 24)
        Me.lblDepthSysDatumName.Name = "lblDepthSysDatumName"
        Me.lblDepthSysDatumName.TabIndex = 0
        Me.lblDepthSysDatumName.Text = "Depth Datum Name:"
        '
        'cmbxDepthSysDatumName
        '
        Me.cmbxDepthSysDatumName.FormattingEnabled = True
        Me.cmbxDepthSysDatumName.Items.AddRange(New Object() {"Local surface", "Chart datum; datum for sounding reduction", "Lowest astronomical tide", "Highest astronomical tide", "Mean low water", "Mean high water", "Mean sea level", "Land survey datum", "Mean low water springs", "Mean high water springs", "Mean low water neap", "Mean high water neap", "Mean lower low water", "Mean lower low water springs", "Mean higher high water", "Mean higher low water", "Mean lower high water", "Spring tide", "Tropic lower low water", "Neap tide", "High water", "Higher high water", "Low water", "Low-water datum", "Lowest low water", "Lower low water", "Lowest normal low water"})
        Me.cmbxDepthSysDatumName.Location = New System.Drawing.Point(184, 21)
        Me.cmbxDepthSysDatumName.Name = "cmbxDepthSysDatumName"
        Me.cmbxDepthSysDatumName.Size = New System.Drawing.Size(300, 21)
        Me.cmbxDepthSysDatumName.TabIndex = 1
        '
        'lblDepthSysDistanceUnits
        '
        Me.lblDepthSysDistanceUnits.AutoSize = True
        Me.lblDepthSysDistanceUnits.Location = New System.Drawing.Point(10, 51)
        Me.lblDepthSysDistanceUnits.Name = "lblDepthSysDistanceUnits"
        Me.lblDepthSysDistanceUnits.TabIndex = 2
        Me.lblDepthSysDistanceUnits.Text = "Depth Distance Units:"
        '
        'cmbxDepthSysDistanceUnits
        '
        Me.cmbxDepthSysDistanceUnits.FormattingEnabled = True
        Me.cmbxDepthSysDistanceUnits.Items.AddRange(New Object() {"meters", "feet"})
        Me.cmbxDepthSysDistanceUnits.Location = New System.Drawing.Point(184, 48)
        Me.cmbxDepthSysDistanceUnits.Name = "cmbxDepthSysDistanceUnits"
        Me.cmbxDepthSysDistanceUnits.Size = New System.Drawing.Size(150, 21)
        Me.cmbxDepthSysDistanceUnits.TabIndex = 3
        '
        'lblDepthSysEncodingMethod
        '
        Me.lblDepthSysEncodingMethod.AutoSize = True
        Me.lblDepthSysEncodingMethod.Location = New System.Drawing.Point(10, 78)
        Me.lblDepthSysEncodingMethod.Name = "lblDepthSysEncodingMethod"
        Me.lblDepthSysEncodingMethod.TabIndex = 4
        Me.lblDepthSysEncodingMethod.Text = "Depth Encoding Method:"
        '
        'cmbxDepthSysEncodingMethod
        '
        Me.cmbxDepthSysEncodingMethod.FormattingEnabled = True
        Me.cmbxDepthSysEncodingMethod.Items.AddRange(New Object() {"Explicit depth coordinate included with horizontal coordinates", "Implicit coordinate", "Attribute values"})
        Me.cmbxDepthSysEncodingMethod.Location = New System.Drawing.Point(184, 75)
        Me.cmbxDepthSysEncodingMethod.Name = "cmbxDepthSysEncodingMethod"
        Me.cmbxDepthSysEncodingMethod.Size = New System.Drawing.Size(400, 21)
        Me.cmbxDepthSysEncodingMethod.TabIndex = 5
        '
        'grpbxDepthSysResolutions
        '
        Me.grpbxDepthSysResolutions.Controls.Add(Me.itmslctrDepthSysCurrResolution)
        Me.grpbxDepthSysResolutions.Controls.Add(Me.lblDepthSysCurrResolution)
        Me.grpbxDepthSysResolutions.Controls.Add(Me.txtbxDepthSysCurrResolution)
        Me.grpbxDepthSysResolutions.Location = New System.Drawing.Point(6, 104)
        Me.grpbxDepthSysResolutions.Name = "grpbxDepthSysResolutions"
        Me.grpbxDepthSysResolutions.Size = New System.Drawing.Size(588, 86)
        Me.grpbxDepthSysResolutions.TabIndex = 6
        Me.grpbxDepthSysResolutions.TabStop = False
        Me.grpbxDepthSysResolutions.Text = "Depth Resolutions"
        '
        'itmslctrDepthSysCurrResolution
        '
        Me.itmslctrDepthSysCurrResolution.Location = New System.Drawing.Point(178, 16)
        Me.itmslctrDepthSysCurrResolution.Name = "itmslctrDepthSysCurrResolution"
        Me.itmslctrDepthSysCurrResolution.Size = New System.Drawing.Size(226, 30)
        Me.itmslctrDepthSysCurrResolution.TabIndex = 0
        '
        'lblDepthSysCurrResolution
        '
        Me.lblDepthSysCurrResolution.AutoSize = True
        Me.lblDepthSysCurrResolution.Location = New System.Drawing.Point(10, 56)
        Me.lblDepthSysCurrResolution.Name = "lblDepthSysCurrResolution"
        Me.lblDepthSysCurrResolution.TabIndex = 1
        Me.lblDepthSysCurrResolution.Text = "Resolution:"
        '
        'txtbxDepthSysCurrResolution
        '
        Me.txtbxDepthSysCurrResolution.Location = New System.Drawing.Point(178, 53)
        Me.txtbxDepthSysCurrResolution.Name = "txtbxDepthSysCurrResolution"
        Me.txtbxDepthSysCurrResolution.Size = New System.Drawing.Size(150, 20)
        Me.txtbxDepthSysCurrResolution.TabIndex = 2
        Me.grpbxIndirectSpatialReference.ResumeLayout(False)
        Me.grpbxIndirectSpatialReference.PerformLayout()
        Me.grpbxRasterObjectInfo.ResumeLayout(False)
        Me.grpbxRasterObjectInfo.PerformLayout()
        Me.grpbxPointVectorTerms.ResumeLayout(False)
        Me.grpbxPointVectorTerms.PerformLayout()
        Me.grpbxPointVectorObjectInfo.ResumeLayout(False)
        Me.grpbxPointVectorObjectInfo.PerformLayout()
        Me.grpbxHorizontalCoordSystemType.ResumeLayout(False)
        Me.grpbxHorizontalCoordSystemType.PerformLayout()
        Me.grpbxHorizontalCoordGeographic.ResumeLayout(False)
        Me.grpbxHorizontalCoordGeographic.PerformLayout()
        Me.grpbxLocalDescription.ResumeLayout(False)
        Me.grpbxLocalDescription.PerformLayout()
        Me.grpbxLocalGeoreferenceInformation.ResumeLayout(False)
        Me.grpbxLocalGeoreferenceInformation.PerformLayout()
        Me.grpbxHorizontalCoordLocal.ResumeLayout(False)
        Me.grpbxHorizontalEncoding.ResumeLayout(False)
        Me.grpbxHorizontalEncoding.PerformLayout()
        Me.grpbxRepresentationMethod.ResumeLayout(False)
        Me.grpbxRepresentationMethod.PerformLayout()
        Me.grpbxPlanarRepCoordinate.ResumeLayout(False)
        Me.grpbxPlanarRepCoordinate.PerformLayout()
        Me.grpbxPlanarRepDistBearing.ResumeLayout(False)
        Me.grpbxPlanarRepDistBearing.PerformLayout()
        Me.grpbxHorizontalCoordPlanar.ResumeLayout(False)
        Me.grpbxHorizontalCoordPlanar.PerformLayout()
        Me.txtbxAltitudeSysReslutions.ResumeLayout(False)
        Me.txtbxAltitudeSysReslutions.PerformLayout()
        Me.grpbxAltitudeSystemDefinition.ResumeLayout(False)
        Me.grpbxAltitudeSystemDefinition.PerformLayout()
        Me.grpbxDepthSysResolutions.ResumeLayout(False)
        Me.grpbxDepthSysResolutions.PerformLayout()
        Me.grpbxDepthSystemDefinition.ResumeLayout(False)
        Me.grpbxDepthSystemDefinition.PerformLayout()

    End Sub

End Class
