Partial Class frmPlanarEncoding
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpbxARCCoordinateSystem = New System.Windows.Forms.GroupBox()
        Me.txtbxARCFalseNorthing = New System.Windows.Forms.TextBox()
        Me.lblARCFalseNorthing = New System.Windows.Forms.Label()
        Me.txtbxARCFalseEasting = New System.Windows.Forms.TextBox()
        Me.lblARCFalseEasting = New System.Windows.Forms.Label()
        Me.txtbxARCLongCMOrLatPrjO = New System.Windows.Forms.TextBox()
        Me.lblARCLongCMOrLatPrjO = New System.Windows.Forms.Label()
        Me.txtbxARCStandardParOrLongCM = New System.Windows.Forms.TextBox()
        Me.lblARCStandardParOrLongCM = New System.Windows.Forms.Label()
        Me.rdobtnARCAzimuthEquidist = New System.Windows.Forms.RadioButton()
        Me.rdobtnARCEquirectangular = New System.Windows.Forms.RadioButton()
        Me.txtbxARCSystemZoneID = New System.Windows.Forms.TextBox()
        Me.lblARCSysZoneID = New System.Windows.Forms.Label()
        Me.grpbxStatePlaneCoordinateSystem = New System.Windows.Forms.GroupBox()
        Me.rdobtnSPCSPolyconic = New System.Windows.Forms.RadioButton()
        Me.rdobtnSPCSObMercPoint = New System.Windows.Forms.RadioButton()
        Me.rdobtnSPCSOblMercAzi = New System.Windows.Forms.RadioButton()
        Me.rdobtnSPCSTransMerc = New System.Windows.Forms.RadioButton()
        Me.rdobtnSPCSLambertConformal = New System.Windows.Forms.RadioButton()
        Me.pnlSPCSObliqueMercPoint = New System.Windows.Forms.Panel()
        Me.txtbxSPCSOMPointZoneID = New System.Windows.Forms.TextBox()
        Me.txtbxSPCSOMPointFalseNorthing = New System.Windows.Forms.TextBox()
        Me.txtbxSPCSOMPointScaleCL = New System.Windows.Forms.TextBox()
        Me.txtbxSPCSOMPointFalseEasting = New System.Windows.Forms.TextBox()
        Me.txtbxSPCSOMPointObLat1 = New System.Windows.Forms.TextBox()
        Me.txtbxSPCSOMPointLatOfProjOrig = New System.Windows.Forms.TextBox()
        Me.txtbxSPCSOMPointObLon1 = New System.Windows.Forms.TextBox()
        Me.txtbxSPCSOMPointObLon2 = New System.Windows.Forms.TextBox()
        Me.txtbxSPCSOMPointObLat2 = New System.Windows.Forms.TextBox()
        Me.lblSPCSOMPointScaleCL = New System.Windows.Forms.Label()
        Me.lblSPCSOMPointObLat1 = New System.Windows.Forms.Label()
        Me.lblSPCSOMPointObLon1 = New System.Windows.Forms.Label()
        Me.lblSPCSOMPointObLat2 = New System.Windows.Forms.Label()
        Me.lblSPCSOMPointZoneID = New System.Windows.Forms.Label()
        Me.lblSPCSOMPointFalseNorthing = New System.Windows.Forms.Label()
        Me.lblSPCSOMPointFalseEasting = New System.Windows.Forms.Label()
        Me.lblSPCSOMPointLatOfProjOrig = New System.Windows.Forms.Label()
        Me.lblSPCSOMPointObLon2 = New System.Windows.Forms.Label()
        Me.pnlSPCSLambertConformal = New System.Windows.Forms.Panel()
        Me.txtbxSPCSLambertStandardParallel2 = New System.Windows.Forms.TextBox()
        Me.lblSPCSLambertStandardParallel2 = New System.Windows.Forms.Label()
        Me.txtbxSPCSLambertLongCM = New System.Windows.Forms.TextBox()
        Me.lblSPCSLambertLongCM = New System.Windows.Forms.Label()
        Me.txtbxSPCSLambertZoneIdentifier = New System.Windows.Forms.TextBox()
        Me.txtbxSPCSLambertFalseNorthing = New System.Windows.Forms.TextBox()
        Me.txtbxSPCSLambertStandardParallel1 = New System.Windows.Forms.TextBox()
        Me.txtbxSPCSLambertFalseEasting = New System.Windows.Forms.TextBox()
        Me.txtbxSPCSLambertLatPO = New System.Windows.Forms.TextBox()
        Me.lblSPCSLambertStandardParallel1 = New System.Windows.Forms.Label()
        Me.lblSPCSLambertZoneIdentifier = New System.Windows.Forms.Label()
        Me.lblSPCSLambertFalseNorthing = New System.Windows.Forms.Label()
        Me.lblSPCSLambertFalseEasting = New System.Windows.Forms.Label()
        Me.lblSPCSLambertLatPO = New System.Windows.Forms.Label()
        Me.pnlSPCSTransMerc = New System.Windows.Forms.Panel()
        Me.txtbxSPCSTransMercLongCM = New System.Windows.Forms.TextBox()
        Me.lblSPCSTransMercLongCM = New System.Windows.Forms.Label()
        Me.txtbxSPCSTransMercZoneID = New System.Windows.Forms.TextBox()
        Me.txtbxSPCSTransMercFalseNorthing = New System.Windows.Forms.TextBox()
        Me.txtbxSPCSTransMercSFCM = New System.Windows.Forms.TextBox()
        Me.txtbxSPCSTransMercFalseEasting = New System.Windows.Forms.TextBox()
        Me.txtbxSPCSTransMercLatPO = New System.Windows.Forms.TextBox()
        Me.lblSPCSTransMercSFCM = New System.Windows.Forms.Label()
        Me.lblSPCSTransMercZoneID = New System.Windows.Forms.Label()
        Me.lblSPCSTransMercFalseNorthing = New System.Windows.Forms.Label()
        Me.lblSPCSTransMercFalseEasting = New System.Windows.Forms.Label()
        Me.lblSPCSTransMercLatPO = New System.Windows.Forms.Label()
        Me.pnlSPCSPolyconic = New System.Windows.Forms.Panel()
        Me.txtbxSPCSPolyconZoneID = New System.Windows.Forms.TextBox()
        Me.txtbxSPCSPolyconFalseNorthing = New System.Windows.Forms.TextBox()
        Me.txtbxSPCSPolyconLongCM = New System.Windows.Forms.TextBox()
        Me.txtbxSPCSPolyconFalseEasting = New System.Windows.Forms.TextBox()
        Me.txtbxSPCSPolyconLatPO = New System.Windows.Forms.TextBox()
        Me.lblSPCSPolyconLongCM = New System.Windows.Forms.Label()
        Me.lblSPCSPolyconZoneID = New System.Windows.Forms.Label()
        Me.lblSPCSPolyconFalseNorthing = New System.Windows.Forms.Label()
        Me.lblSPCSPolyconFalseEasting = New System.Windows.Forms.Label()
        Me.lblSPCSPolyconLatPO = New System.Windows.Forms.Label()
        Me.pnlSPCSObMercAzi = New System.Windows.Forms.Panel()
        Me.txtbxSPCSObMercAziAziAngle = New System.Windows.Forms.TextBox()
        Me.lblSPCSObMercAziAziAngle = New System.Windows.Forms.Label()
        Me.txtbxSPCSObMercAziAziMeasurePointLong = New System.Windows.Forms.TextBox()
        Me.lblSPCSObMercAziAziMeasurePointLong = New System.Windows.Forms.Label()
        Me.txtbxSPCSObMercAziZoneID = New System.Windows.Forms.TextBox()
        Me.txtbxSPCSObMercAziFalseNorthing = New System.Windows.Forms.TextBox()
        Me.txtbxSPCSObMercAziScaleAtCL = New System.Windows.Forms.TextBox()
        Me.txtbxSPCSObMercAziFalseEasting = New System.Windows.Forms.TextBox()
        Me.txtbxSPCSObMercAziLatPO = New System.Windows.Forms.TextBox()
        Me.lblSPCSObMercAziScaleAtCL = New System.Windows.Forms.Label()
        Me.lblSPCSObMercAziZoneID = New System.Windows.Forms.Label()
        Me.lblSPCSObMercAziFalseNorthing = New System.Windows.Forms.Label()
        Me.lblSPCSObMercAziFalseEasting = New System.Windows.Forms.Label()
        Me.lblSPCSObMercAziLatPO = New System.Windows.Forms.Label()
        Me.grpbxUniversalPolarStereographic = New System.Windows.Forms.GroupBox()
        Me.txtbxUPSFalseNorthing = New System.Windows.Forms.TextBox()
        Me.lblUPSFalseNorthing = New System.Windows.Forms.Label()
        Me.txtbxUPSFalseEasting = New System.Windows.Forms.TextBox()
        Me.lblUPSFalseEasting = New System.Windows.Forms.Label()
        Me.txtbxUPSStandardParallelOrScalePO = New System.Windows.Forms.TextBox()
        Me.lblUPSStandardParallelOrScalePO = New System.Windows.Forms.Label()
        Me.txtbxUPSStraightVertLongPole = New System.Windows.Forms.TextBox()
        Me.lblUPSStraightVertLongPole = New System.Windows.Forms.Label()
        Me.rdobtnUPSScalePO = New System.Windows.Forms.RadioButton()
        Me.rdobtnUPSStandardParallel = New System.Windows.Forms.RadioButton()
        Me.txtbxUPSZoneID = New System.Windows.Forms.TextBox()
        Me.lblUPSZoneID = New System.Windows.Forms.Label()
        Me.grpbxUniversalTransverseMercator = New System.Windows.Forms.GroupBox()
        Me.txtbxUTMScaleCM = New System.Windows.Forms.TextBox()
        Me.lblUTMScaleCM = New System.Windows.Forms.Label()
        Me.txtbxUTMLongCM = New System.Windows.Forms.TextBox()
        Me.lblUTMLongCM = New System.Windows.Forms.Label()
        Me.txtbxUTMFalseNorthing = New System.Windows.Forms.TextBox()
        Me.txtbxUTMZoneID = New System.Windows.Forms.TextBox()
        Me.txtbxUTMFalseEasting = New System.Windows.Forms.TextBox()
        Me.txtbxUTMLatPO = New System.Windows.Forms.TextBox()
        Me.lblUTMZoneID = New System.Windows.Forms.Label()
        Me.lblUTMFalseNorthing = New System.Windows.Forms.Label()
        Me.lblUTMFalseEasting = New System.Windows.Forms.Label()
        Me.lblUTMLatPO = New System.Windows.Forms.Label()
        Me.grpbxOtherProjectionDefinition = New System.Windows.Forms.GroupBox()
        Me.txtbxOtherProjectionDef = New System.Windows.Forms.TextBox()
        Me.grpbxvanderGrinten = New System.Windows.Forms.GroupBox()
        Me.txtbxVanDerGrintenFalseLongCM = New System.Windows.Forms.TextBox()
        Me.lblVanDerGrintenLongCM = New System.Windows.Forms.Label()
        Me.txtbxVanDerGrintenFalseEasting = New System.Windows.Forms.TextBox()
        Me.lblVanDerGrintenFalseEasting = New System.Windows.Forms.Label()
        Me.txtbxVanDerGrintenFalseNorthing = New System.Windows.Forms.TextBox()
        Me.lblVanDerGrintenFalseNorthing = New System.Windows.Forms.Label()
        Me.grpbxTransverseMercator = New System.Windows.Forms.GroupBox()
        Me.txtbxTransMercLongCM = New System.Windows.Forms.TextBox()
        Me.lblTransMercLongCM = New System.Windows.Forms.Label()
        Me.txtbxTransMercFalseNorthing = New System.Windows.Forms.TextBox()
        Me.txtbxTransMercScaleFCM = New System.Windows.Forms.TextBox()
        Me.txtbxTransMercFalseEasting = New System.Windows.Forms.TextBox()
        Me.txtbxTransMercLatPO = New System.Windows.Forms.TextBox()
        Me.lblTransMercScaleFCM = New System.Windows.Forms.Label()
        Me.lblTransMercFalseNorthing = New System.Windows.Forms.Label()
        Me.lblTransMercFalseEasting = New System.Windows.Forms.Label()
        Me.lblTransMercLatPO = New System.Windows.Forms.Label()
        Me.grpbxStereographic = New System.Windows.Forms.GroupBox()
        Me.txtbxStereoLongPC = New System.Windows.Forms.TextBox()
        Me.lblStereoLongPC = New System.Windows.Forms.Label()
        Me.txtbxStereoFalseNorthing = New System.Windows.Forms.TextBox()
        Me.txtbxStereoFalseEasting = New System.Windows.Forms.TextBox()
        Me.txtbxStereoLatPC = New System.Windows.Forms.TextBox()
        Me.lblStereoFalseNorthing = New System.Windows.Forms.Label()
        Me.lblStereoFalseEasting = New System.Windows.Forms.Label()
        Me.lblStereoLatPC = New System.Windows.Forms.Label()
        Me.grpbxSpaceObliqueMercatorLandsat = New System.Windows.Forms.GroupBox()
        Me.txtbxSpaceObliqueLandsatNum = New System.Windows.Forms.TextBox()
        Me.lblSpaceObliqueLandsatNum = New System.Windows.Forms.Label()
        Me.txtbxSpaceObliqueFalseNorthing = New System.Windows.Forms.TextBox()
        Me.txtbxSpaceObliqueFalseEasting = New System.Windows.Forms.TextBox()
        Me.txtbxSpaceObliquePathNum = New System.Windows.Forms.TextBox()
        Me.lblSpaceObliqueFalseNorthing = New System.Windows.Forms.Label()
        Me.lblSpaceObliqueFalseEasting = New System.Windows.Forms.Label()
        Me.lblSpaceObliquePathNum = New System.Windows.Forms.Label()
        Me.grpbxSinusoidal = New System.Windows.Forms.GroupBox()
        Me.txtbxSinuFalseNorthing = New System.Windows.Forms.TextBox()
        Me.txtbxSinuFalseEasting = New System.Windows.Forms.TextBox()
        Me.txtbxSinuLongCM = New System.Windows.Forms.TextBox()
        Me.lblSinuFalseNorthing = New System.Windows.Forms.Label()
        Me.lblSinuFalseEasting = New System.Windows.Forms.Label()
        Me.lblSinuLongCM = New System.Windows.Forms.Label()
        Me.grpbxRobinson = New System.Windows.Forms.GroupBox()
        Me.txtbxRobinFalseNothing = New System.Windows.Forms.TextBox()
        Me.txtbxRobinFalseEasting = New System.Windows.Forms.TextBox()
        Me.txtbxRobinLongPC = New System.Windows.Forms.TextBox()
        Me.lblRobinFalseNothing = New System.Windows.Forms.Label()
        Me.lblRobinFalseEasting = New System.Windows.Forms.Label()
        Me.lblRobinLongPC = New System.Windows.Forms.Label()
        Me.grpbxPolyconic = New System.Windows.Forms.GroupBox()
        Me.txtbxPolyconLongCM = New System.Windows.Forms.TextBox()
        Me.lblPolyconLongCM = New System.Windows.Forms.Label()
        Me.txtbxPolyconFalseNorthing = New System.Windows.Forms.TextBox()
        Me.txtbxPolyconFalseEasting = New System.Windows.Forms.TextBox()
        Me.txtbxPolyconLatPO = New System.Windows.Forms.TextBox()
        Me.lblPolyconFalseNorthing = New System.Windows.Forms.Label()
        Me.lblPolyconFalseEasting = New System.Windows.Forms.Label()
        Me.lblPolyconLatPO = New System.Windows.Forms.Label()
        Me.grpbxPolarStereographic = New System.Windows.Forms.GroupBox()
        Me.txtbxPolardStereoFalseNorthing = New System.Windows.Forms.TextBox()
        Me.lblPolardStereoFalseNorthing = New System.Windows.Forms.Label()
        Me.txtbxPolardStereoFalseEasting = New System.Windows.Forms.TextBox()
        Me.lblPolardStereoFalseEasting = New System.Windows.Forms.Label()
        Me.txtbxPolardStereoStandardParallelOrScalePO = New System.Windows.Forms.TextBox()
        Me.lblPolardStereoStandardParallelOrScalePO = New System.Windows.Forms.Label()
        Me.rdobtnPolarStereoScalePO = New System.Windows.Forms.RadioButton()
        Me.rdobtnPolarStereoStandardParallel = New System.Windows.Forms.RadioButton()
        Me.txtbxPolardStereoStraightVertLongPole = New System.Windows.Forms.TextBox()
        Me.lblPolardStereoStraightVertLongPole = New System.Windows.Forms.Label()
        Me.grpbxOrthographic = New System.Windows.Forms.GroupBox()
        Me.txtbxOrthoFalseNorthing = New System.Windows.Forms.TextBox()
        Me.lblOrthoFalseNorthing = New System.Windows.Forms.Label()
        Me.txtbxOrthoFalseEasting = New System.Windows.Forms.TextBox()
        Me.lblOrthoFalseEasting = New System.Windows.Forms.Label()
        Me.txtbxOrthoLatPC = New System.Windows.Forms.TextBox()
        Me.lblOrthoLatPC = New System.Windows.Forms.Label()
        Me.txtbxOrthoLongPC = New System.Windows.Forms.TextBox()
        Me.lblOrthoLongPC = New System.Windows.Forms.Label()
        Me.grpbxObliqueMercator = New System.Windows.Forms.GroupBox()
        Me.rdobtnObMercLinePoint = New System.Windows.Forms.RadioButton()
        Me.rdobtnObMercLineAzi = New System.Windows.Forms.RadioButton()
        Me.pnlObMercPoint = New System.Windows.Forms.Panel()
        Me.txtbxObMercPointFalseNorthing = New System.Windows.Forms.TextBox()
        Me.txtbxObMercPointScaleCL = New System.Windows.Forms.TextBox()
        Me.txtbxObMercPointFalseEasting = New System.Windows.Forms.TextBox()
        Me.txtbxObMercPointLineLat1 = New System.Windows.Forms.TextBox()
        Me.txtbxObMercPointLatPO = New System.Windows.Forms.TextBox()
        Me.txtbxObMercPointLineLong1 = New System.Windows.Forms.TextBox()
        Me.txtbxObMercPointLineLong2 = New System.Windows.Forms.TextBox()
        Me.txtbxObMercPointLineLat2 = New System.Windows.Forms.TextBox()
        Me.lblObMercPointScaleCL = New System.Windows.Forms.Label()
        Me.lblObMercPointLineLat1 = New System.Windows.Forms.Label()
        Me.lblObMercPointLineLong1 = New System.Windows.Forms.Label()
        Me.lblObMercPointLineLat2 = New System.Windows.Forms.Label()
        Me.lblObMercPointFalseNorthing = New System.Windows.Forms.Label()
        Me.lblObMercPointFalseEasting = New System.Windows.Forms.Label()
        Me.lblObMercPointLatPO = New System.Windows.Forms.Label()
        Me.lblObMercPointLineLong2 = New System.Windows.Forms.Label()
        Me.pnlObMercAzimuth = New System.Windows.Forms.Panel()
        Me.txtbxObMercAziAngle = New System.Windows.Forms.TextBox()
        Me.lblObMercAziAngle = New System.Windows.Forms.Label()
        Me.txtbxObMercAziMeasurePointLong = New System.Windows.Forms.TextBox()
        Me.lblObMercAziMeasurePointLong = New System.Windows.Forms.Label()
        Me.txtbxObMercAziFalseNorthing = New System.Windows.Forms.TextBox()
        Me.txtbxObMercAziScaleCL = New System.Windows.Forms.TextBox()
        Me.txtbxObMercAziFalseEasting = New System.Windows.Forms.TextBox()
        Me.txtbxObMercAziLatPO = New System.Windows.Forms.TextBox()
        Me.lblObMercAziScaleCL = New System.Windows.Forms.Label()
        Me.lblObMercAziFalseNorthing = New System.Windows.Forms.Label()
        Me.lblObMercAziFalseEasting = New System.Windows.Forms.Label()
        Me.lblObMercAziLatPO = New System.Windows.Forms.Label()
        Me.grpbxMillerCylindrical = New System.Windows.Forms.GroupBox()
        Me.txtbxMillerFalseNorthing = New System.Windows.Forms.TextBox()
        Me.lblMillerFalseNorthing = New System.Windows.Forms.Label()
        Me.txtbxMillerFalseEasting = New System.Windows.Forms.TextBox()
        Me.lblMillerFalseEasting = New System.Windows.Forms.Label()
        Me.txtbxMillerLongCM = New System.Windows.Forms.TextBox()
        Me.lblMillerLongCM = New System.Windows.Forms.Label()
        Me.grpbxModifiedStereographicforAlaska = New System.Windows.Forms.GroupBox()
        Me.txtbxModifiedStereoFalseNorthing = New System.Windows.Forms.TextBox()
        Me.lblModifiedStereoFalseNorthing = New System.Windows.Forms.Label()
        Me.txtbxModifiedStereoFalseEasting = New System.Windows.Forms.TextBox()
        Me.lblModifiedStereoFalseEasting = New System.Windows.Forms.Label()
        Me.grpbxMercator = New System.Windows.Forms.GroupBox()
        Me.txtbxMercFalseNorthing = New System.Windows.Forms.TextBox()
        Me.lblMercFalseNorthing = New System.Windows.Forms.Label()
        Me.txtbxlMercFalseEasting = New System.Windows.Forms.TextBox()
        Me.lblMercFalseEasting = New System.Windows.Forms.Label()
        Me.txtbxMercLongCM = New System.Windows.Forms.TextBox()
        Me.lblMercLongCM = New System.Windows.Forms.Label()
        Me.txtbxMercStandardParallelOrScaleAtEquator = New System.Windows.Forms.TextBox()
        Me.lblMercStandardParallelOrScaleAtEquator = New System.Windows.Forms.Label()
        Me.rdobtnMercScaleFactorAtEquator = New System.Windows.Forms.RadioButton()
        Me.rdobtnMercStandardParallel = New System.Windows.Forms.RadioButton()
        Me.grpbxLambertConformalConic = New System.Windows.Forms.GroupBox()
        Me.txtbxLambertConStandardParallel2 = New System.Windows.Forms.TextBox()
        Me.lblLambertConStandardParallel2 = New System.Windows.Forms.Label()
        Me.txtbxLambertConLongCM = New System.Windows.Forms.TextBox()
        Me.lblLambertConLongCM = New System.Windows.Forms.Label()
        Me.txtbxLambertConFalseNorthing = New System.Windows.Forms.TextBox()
        Me.txtbxLambertConStandardParallel1 = New System.Windows.Forms.TextBox()
        Me.txtbxLambertConFalseEasting = New System.Windows.Forms.TextBox()
        Me.txtbxLambertConLatPO = New System.Windows.Forms.TextBox()
        Me.lblLambertConStandardParallel1 = New System.Windows.Forms.Label()
        Me.lblLambertConFalseNorthing = New System.Windows.Forms.Label()
        Me.lblLambertConFalseEasting = New System.Windows.Forms.Label()
        Me.lblLambertConLatPO = New System.Windows.Forms.Label()
        Me.grpbxLambertAzimuthalEqualArea = New System.Windows.Forms.GroupBox()
        Me.txtbxLambertAziLongPC = New System.Windows.Forms.TextBox()
        Me.lblLambertAziLongPC = New System.Windows.Forms.Label()
        Me.txtbxLambertAziFalseNorthing = New System.Windows.Forms.TextBox()
        Me.txtbxLambertAziFalseEasting = New System.Windows.Forms.TextBox()
        Me.txtbxLambertAziLatPC = New System.Windows.Forms.TextBox()
        Me.lblLambertAziFalseNorthing = New System.Windows.Forms.Label()
        Me.lblLambertAziFalseEasting = New System.Windows.Forms.Label()
        Me.lblLambertAziLatPC = New System.Windows.Forms.Label()
        Me.grpbxGnomonic = New System.Windows.Forms.GroupBox()
        Me.txtbxGnomonicLongPC = New System.Windows.Forms.TextBox()
        Me.lblGnomonicLongPC = New System.Windows.Forms.Label()
        Me.txtbxGnomonicFalseNorthing = New System.Windows.Forms.TextBox()
        Me.txtbxGnomonicFalseEasting = New System.Windows.Forms.TextBox()
        Me.txtbxGnomonicLatPC = New System.Windows.Forms.TextBox()
        Me.lblGnomonicFalseNorthing = New System.Windows.Forms.Label()
        Me.lblGnomonicFalseEasting = New System.Windows.Forms.Label()
        Me.lblGnomonicLatPC = New System.Windows.Forms.Label()
        Me.grpbxGeneralVerticalNearsidedPerspective = New System.Windows.Forms.GroupBox()
        Me.txtbxVerticalNearPerspectiveHeight = New System.Windows.Forms.TextBox()
        Me.lblVerticalNearPerspectiveHeight = New System.Windows.Forms.Label()
        Me.txtbxVerticalNearPerspectiveLongPC = New System.Windows.Forms.TextBox()
        Me.lblVerticalNearPerspectiveLongPC = New System.Windows.Forms.Label()
        Me.txtbxVerticalNearPerspectiveFalseNorthing = New System.Windows.Forms.TextBox()
        Me.txtbxVerticalNearPerspectiveFalseEasting = New System.Windows.Forms.TextBox()
        Me.txtbxVerticalNearPerspectiveLatPC = New System.Windows.Forms.TextBox()
        Me.lblVerticalNearPerspectiveFalseNorthing = New System.Windows.Forms.Label()
        Me.lblVerticalNearPerspectiveFalseEasting = New System.Windows.Forms.Label()
        Me.lblVerticalNearPerspectiveLatPC = New System.Windows.Forms.Label()
        Me.grpbxEquirectangular = New System.Windows.Forms.GroupBox()
        Me.txtbxEquirectStandardParallel = New System.Windows.Forms.TextBox()
        Me.lblEquirectStandardParallel = New System.Windows.Forms.Label()
        Me.txtbxEquirectFalseNorthing = New System.Windows.Forms.TextBox()
        Me.txtbxEquirectFalseEasting = New System.Windows.Forms.TextBox()
        Me.txtbxEquirectLongCM = New System.Windows.Forms.TextBox()
        Me.lblEquirectFalseNorthing = New System.Windows.Forms.Label()
        Me.lblEquirectFalseEasting = New System.Windows.Forms.Label()
        Me.lblEquirectLongCM = New System.Windows.Forms.Label()
        Me.grpbxEquidistantConic = New System.Windows.Forms.GroupBox()
        Me.txtbxEquidistConStandardParallel1 = New System.Windows.Forms.TextBox()
        Me.lblEquidistConStandardParallel1 = New System.Windows.Forms.Label()
        Me.txtbxEquidistConStandardParallel2 = New System.Windows.Forms.TextBox()
        Me.lblEquidistConStandardParallel2 = New System.Windows.Forms.Label()
        Me.txtbxEquidistConLongCM = New System.Windows.Forms.TextBox()
        Me.lblEquidistConLongCM = New System.Windows.Forms.Label()
        Me.txtbxEquidistConFalseNorthing = New System.Windows.Forms.TextBox()
        Me.txtbxEquidistConFalseEasting = New System.Windows.Forms.TextBox()
        Me.txtbxEquidistConLatPO = New System.Windows.Forms.TextBox()
        Me.lblEquidistConFalseNorthing = New System.Windows.Forms.Label()
        Me.lblEquidistConFalseEasting = New System.Windows.Forms.Label()
        Me.lblEquidistConLatPO = New System.Windows.Forms.Label()
        Me.grpbxAzimuthalEquidistant = New System.Windows.Forms.GroupBox()
        Me.txtbxAziEquidistLongCM = New System.Windows.Forms.TextBox()
        Me.lblAziEquidistLongCM = New System.Windows.Forms.Label()
        Me.txtbxAziEquidistFalseNorthing = New System.Windows.Forms.TextBox()
        Me.txtbxAziEquidistFalseEasting = New System.Windows.Forms.TextBox()
        Me.txtbxAziEquidistLatPO = New System.Windows.Forms.TextBox()
        Me.lblAziEquidistFalseNorthing = New System.Windows.Forms.Label()
        Me.lblAziEquidistFalseEasting = New System.Windows.Forms.Label()
        Me.lblAziEquidistLatPO = New System.Windows.Forms.Label()
        Me.grpbxAlbersConicalEqualArea = New System.Windows.Forms.GroupBox()
        Me.txtbxAlbersConStandardParallel2 = New System.Windows.Forms.TextBox()
        Me.lblAlbersConStandardParallel2 = New System.Windows.Forms.Label()
        Me.txtbxAlbersConLongCM = New System.Windows.Forms.TextBox()
        Me.lblAlbersConLongCM = New System.Windows.Forms.Label()
        Me.txtbxAlbersConFalseNorthing = New System.Windows.Forms.TextBox()
        Me.txtbxAlbersConStandardParallel1 = New System.Windows.Forms.TextBox()
        Me.txtbxAlbersConFalseEasting = New System.Windows.Forms.TextBox()
        Me.txtbxAlbersConLatPO = New System.Windows.Forms.TextBox()
        Me.lblAlbersConStandardParallel1 = New System.Windows.Forms.Label()
        Me.lblAlbersConFalseNorthing = New System.Windows.Forms.Label()
        Me.lblAlbersConFalseEasting = New System.Windows.Forms.Label()
        Me.lblAlbersConLatPO = New System.Windows.Forms.Label()
        Me.cmbxEncodingType = New System.Windows.Forms.ComboBox()
        Me.lblEncodingType = New System.Windows.Forms.Label()
        Me.grpbxLocalPlanar = New System.Windows.Forms.GroupBox()
        Me.grpbxLocalPlanarGeorefInfo = New System.Windows.Forms.GroupBox()
        Me.txtbxLocalPlanarGeorefInfo = New System.Windows.Forms.TextBox()
        Me.grpbxLocalPlanarDesc = New System.Windows.Forms.GroupBox()
        Me.txtbxLocalPlanarDesc = New System.Windows.Forms.TextBox()
        Me.grpbxOtherGridSystemsDefinition = New System.Windows.Forms.GroupBox()
        Me.txtbxOtherGridSysDef = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.grpbxARCCoordinateSystem.SuspendLayout()
        Me.grpbxStatePlaneCoordinateSystem.SuspendLayout()
        Me.pnlSPCSObliqueMercPoint.SuspendLayout()
        Me.pnlSPCSLambertConformal.SuspendLayout()
        Me.pnlSPCSTransMerc.SuspendLayout()
        Me.pnlSPCSPolyconic.SuspendLayout()
        Me.pnlSPCSObMercAzi.SuspendLayout()
        Me.grpbxUniversalPolarStereographic.SuspendLayout()
        Me.grpbxUniversalTransverseMercator.SuspendLayout()
        Me.grpbxOtherProjectionDefinition.SuspendLayout()
        Me.grpbxvanderGrinten.SuspendLayout()
        Me.grpbxTransverseMercator.SuspendLayout()
        Me.grpbxStereographic.SuspendLayout()
        Me.grpbxSpaceObliqueMercatorLandsat.SuspendLayout()
        Me.grpbxSinusoidal.SuspendLayout()
        Me.grpbxRobinson.SuspendLayout()
        Me.grpbxPolyconic.SuspendLayout()
        Me.grpbxPolarStereographic.SuspendLayout()
        Me.grpbxOrthographic.SuspendLayout()
        Me.grpbxObliqueMercator.SuspendLayout()
        Me.pnlObMercPoint.SuspendLayout()
        Me.pnlObMercAzimuth.SuspendLayout()
        Me.grpbxMillerCylindrical.SuspendLayout()
        Me.grpbxModifiedStereographicforAlaska.SuspendLayout()
        Me.grpbxMercator.SuspendLayout()
        Me.grpbxLambertConformalConic.SuspendLayout()
        Me.grpbxLambertAzimuthalEqualArea.SuspendLayout()
        Me.grpbxGnomonic.SuspendLayout()
        Me.grpbxGeneralVerticalNearsidedPerspective.SuspendLayout()
        Me.grpbxEquirectangular.SuspendLayout()
        Me.grpbxEquidistantConic.SuspendLayout()
        Me.grpbxAzimuthalEquidistant.SuspendLayout()
        Me.grpbxAlbersConicalEqualArea.SuspendLayout()
        Me.grpbxLocalPlanar.SuspendLayout()
        Me.grpbxLocalPlanarGeorefInfo.SuspendLayout()
        Me.grpbxLocalPlanarDesc.SuspendLayout()
        Me.grpbxOtherGridSystemsDefinition.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpbxARCCoordinateSystem
        '
        Me.grpbxARCCoordinateSystem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxARCCoordinateSystem.Controls.Add(Me.txtbxARCFalseNorthing)
        Me.grpbxARCCoordinateSystem.Controls.Add(Me.lblARCFalseNorthing)
        Me.grpbxARCCoordinateSystem.Controls.Add(Me.txtbxARCFalseEasting)
        Me.grpbxARCCoordinateSystem.Controls.Add(Me.lblARCFalseEasting)
        Me.grpbxARCCoordinateSystem.Controls.Add(Me.txtbxARCLongCMOrLatPrjO)
        Me.grpbxARCCoordinateSystem.Controls.Add(Me.lblARCLongCMOrLatPrjO)
        Me.grpbxARCCoordinateSystem.Controls.Add(Me.txtbxARCStandardParOrLongCM)
        Me.grpbxARCCoordinateSystem.Controls.Add(Me.lblARCStandardParOrLongCM)
        Me.grpbxARCCoordinateSystem.Controls.Add(Me.rdobtnARCAzimuthEquidist)
        Me.grpbxARCCoordinateSystem.Controls.Add(Me.rdobtnARCEquirectangular)
        Me.grpbxARCCoordinateSystem.Controls.Add(Me.txtbxARCSystemZoneID)
        Me.grpbxARCCoordinateSystem.Controls.Add(Me.lblARCSysZoneID)
        Me.grpbxARCCoordinateSystem.Location = New System.Drawing.Point(12, 36)
        Me.grpbxARCCoordinateSystem.Name = "grpbxARCCoordinateSystem"
        Me.grpbxARCCoordinateSystem.Size = New System.Drawing.Size(609, 143)
        Me.grpbxARCCoordinateSystem.TabIndex = 131
        Me.grpbxARCCoordinateSystem.TabStop = False
        Me.grpbxARCCoordinateSystem.Text = "ARC Coordinate System"
        '
        'txtbxARCFalseNorthing
        '
        Me.txtbxARCFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxARCFalseNorthing.Location = New System.Drawing.Point(308, 116)
        Me.txtbxARCFalseNorthing.Name = "txtbxARCFalseNorthing"
        Me.txtbxARCFalseNorthing.Size = New System.Drawing.Size(292, 20)
        Me.txtbxARCFalseNorthing.TabIndex = 83
        '
        'lblARCFalseNorthing
        '
        Me.lblARCFalseNorthing.Location = New System.Drawing.Point(150, 119)
        Me.lblARCFalseNorthing.Name = "lblARCFalseNorthing"
        Me.lblARCFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblARCFalseNorthing.TabIndex = 82
        Me.lblARCFalseNorthing.Text = "False Northing:"
        '
        'txtbxARCFalseEasting
        '
        Me.txtbxARCFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxARCFalseEasting.Location = New System.Drawing.Point(308, 91)
        Me.txtbxARCFalseEasting.Name = "txtbxARCFalseEasting"
        Me.txtbxARCFalseEasting.Size = New System.Drawing.Size(292, 20)
        Me.txtbxARCFalseEasting.TabIndex = 81
        '
        'lblARCFalseEasting
        '
        Me.lblARCFalseEasting.Location = New System.Drawing.Point(150, 94)
        Me.lblARCFalseEasting.Name = "lblARCFalseEasting"
        Me.lblARCFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblARCFalseEasting.TabIndex = 80
        Me.lblARCFalseEasting.Text = "False Easting:"
        '
        'txtbxARCLongCMOrLatPrjO
        '
        Me.txtbxARCLongCMOrLatPrjO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxARCLongCMOrLatPrjO.Location = New System.Drawing.Point(308, 66)
        Me.txtbxARCLongCMOrLatPrjO.Name = "txtbxARCLongCMOrLatPrjO"
        Me.txtbxARCLongCMOrLatPrjO.Size = New System.Drawing.Size(292, 20)
        Me.txtbxARCLongCMOrLatPrjO.TabIndex = 79
        '
        'lblARCLongCMOrLatPrjO
        '
        Me.lblARCLongCMOrLatPrjO.Location = New System.Drawing.Point(150, 69)
        Me.lblARCLongCMOrLatPrjO.Name = "lblARCLongCMOrLatPrjO"
        Me.lblARCLongCMOrLatPrjO.Size = New System.Drawing.Size(171, 19)
        Me.lblARCLongCMOrLatPrjO.TabIndex = 78
        Me.lblARCLongCMOrLatPrjO.Text = "Longitude of Central Meridian:"
        '
        'txtbxARCStandardParOrLongCM
        '
        Me.txtbxARCStandardParOrLongCM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxARCStandardParOrLongCM.Location = New System.Drawing.Point(308, 41)
        Me.txtbxARCStandardParOrLongCM.Name = "txtbxARCStandardParOrLongCM"
        Me.txtbxARCStandardParOrLongCM.Size = New System.Drawing.Size(292, 20)
        Me.txtbxARCStandardParOrLongCM.TabIndex = 77
        '
        'lblARCStandardParOrLongCM
        '
        Me.lblARCStandardParOrLongCM.Location = New System.Drawing.Point(150, 44)
        Me.lblARCStandardParOrLongCM.Name = "lblARCStandardParOrLongCM"
        Me.lblARCStandardParOrLongCM.Size = New System.Drawing.Size(171, 19)
        Me.lblARCStandardParOrLongCM.TabIndex = 76
        Me.lblARCStandardParOrLongCM.Text = "Standard Parallel:"
        '
        'rdobtnARCAzimuthEquidist
        '
        Me.rdobtnARCAzimuthEquidist.AutoSize = True
        Me.rdobtnARCAzimuthEquidist.Location = New System.Drawing.Point(6, 77)
        Me.rdobtnARCAzimuthEquidist.Name = "rdobtnARCAzimuthEquidist"
        Me.rdobtnARCAzimuthEquidist.Size = New System.Drawing.Size(125, 17)
        Me.rdobtnARCAzimuthEquidist.TabIndex = 75
        Me.rdobtnARCAzimuthEquidist.Text = "Azimuthal Equidistant"
        Me.rdobtnARCAzimuthEquidist.UseVisualStyleBackColor = True
        '
        'rdobtnARCEquirectangular
        '
        Me.rdobtnARCEquirectangular.AutoSize = True
        Me.rdobtnARCEquirectangular.Checked = True
        Me.rdobtnARCEquirectangular.Location = New System.Drawing.Point(6, 54)
        Me.rdobtnARCEquirectangular.Name = "rdobtnARCEquirectangular"
        Me.rdobtnARCEquirectangular.Size = New System.Drawing.Size(99, 17)
        Me.rdobtnARCEquirectangular.TabIndex = 74
        Me.rdobtnARCEquirectangular.TabStop = True
        Me.rdobtnARCEquirectangular.Text = "Equirectangular"
        Me.rdobtnARCEquirectangular.UseVisualStyleBackColor = True
        '
        'txtbxARCSystemZoneID
        '
        Me.txtbxARCSystemZoneID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxARCSystemZoneID.Location = New System.Drawing.Point(308, 16)
        Me.txtbxARCSystemZoneID.Name = "txtbxARCSystemZoneID"
        Me.txtbxARCSystemZoneID.Size = New System.Drawing.Size(292, 20)
        Me.txtbxARCSystemZoneID.TabIndex = 73
        '
        'lblARCSysZoneID
        '
        Me.lblARCSysZoneID.Location = New System.Drawing.Point(150, 19)
        Me.lblARCSysZoneID.Name = "lblARCSysZoneID"
        Me.lblARCSysZoneID.Size = New System.Drawing.Size(158, 19)
        Me.lblARCSysZoneID.TabIndex = 72
        Me.lblARCSysZoneID.Text = "ARC System Zone Identifier:"
        '
        'grpbxStatePlaneCoordinateSystem
        '
        Me.grpbxStatePlaneCoordinateSystem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxStatePlaneCoordinateSystem.Controls.Add(Me.rdobtnSPCSPolyconic)
        Me.grpbxStatePlaneCoordinateSystem.Controls.Add(Me.rdobtnSPCSObMercPoint)
        Me.grpbxStatePlaneCoordinateSystem.Controls.Add(Me.rdobtnSPCSOblMercAzi)
        Me.grpbxStatePlaneCoordinateSystem.Controls.Add(Me.rdobtnSPCSTransMerc)
        Me.grpbxStatePlaneCoordinateSystem.Controls.Add(Me.rdobtnSPCSLambertConformal)
        Me.grpbxStatePlaneCoordinateSystem.Controls.Add(Me.pnlSPCSObliqueMercPoint)
        Me.grpbxStatePlaneCoordinateSystem.Controls.Add(Me.pnlSPCSLambertConformal)
        Me.grpbxStatePlaneCoordinateSystem.Controls.Add(Me.pnlSPCSTransMerc)
        Me.grpbxStatePlaneCoordinateSystem.Controls.Add(Me.pnlSPCSPolyconic)
        Me.grpbxStatePlaneCoordinateSystem.Controls.Add(Me.pnlSPCSObMercAzi)
        Me.grpbxStatePlaneCoordinateSystem.Location = New System.Drawing.Point(12, 36)
        Me.grpbxStatePlaneCoordinateSystem.Name = "grpbxStatePlaneCoordinateSystem"
        Me.grpbxStatePlaneCoordinateSystem.Size = New System.Drawing.Size(609, 254)
        Me.grpbxStatePlaneCoordinateSystem.TabIndex = 130
        Me.grpbxStatePlaneCoordinateSystem.TabStop = False
        Me.grpbxStatePlaneCoordinateSystem.Text = "State Plane Coordinate System"
        '
        'rdobtnSPCSPolyconic
        '
        Me.rdobtnSPCSPolyconic.AutoSize = True
        Me.rdobtnSPCSPolyconic.Location = New System.Drawing.Point(6, 154)
        Me.rdobtnSPCSPolyconic.Name = "rdobtnSPCSPolyconic"
        Me.rdobtnSPCSPolyconic.Size = New System.Drawing.Size(71, 17)
        Me.rdobtnSPCSPolyconic.TabIndex = 106
        Me.rdobtnSPCSPolyconic.Text = "Polyconic"
        Me.rdobtnSPCSPolyconic.UseVisualStyleBackColor = True
        '
        'rdobtnSPCSObMercPoint
        '
        Me.rdobtnSPCSObMercPoint.AutoSize = True
        Me.rdobtnSPCSObMercPoint.Location = New System.Drawing.Point(6, 131)
        Me.rdobtnSPCSObMercPoint.Name = "rdobtnSPCSObMercPoint"
        Me.rdobtnSPCSObMercPoint.Size = New System.Drawing.Size(139, 17)
        Me.rdobtnSPCSObMercPoint.TabIndex = 105
        Me.rdobtnSPCSObMercPoint.Text = "Oblique Mercator (Point)"
        Me.rdobtnSPCSObMercPoint.UseVisualStyleBackColor = True
        '
        'rdobtnSPCSOblMercAzi
        '
        Me.rdobtnSPCSOblMercAzi.AutoSize = True
        Me.rdobtnSPCSOblMercAzi.Location = New System.Drawing.Point(6, 108)
        Me.rdobtnSPCSOblMercAzi.Name = "rdobtnSPCSOblMercAzi"
        Me.rdobtnSPCSOblMercAzi.Size = New System.Drawing.Size(152, 17)
        Me.rdobtnSPCSOblMercAzi.TabIndex = 104
        Me.rdobtnSPCSOblMercAzi.Text = "Oblique Mercator (Azimuth)"
        Me.rdobtnSPCSOblMercAzi.UseVisualStyleBackColor = True
        '
        'rdobtnSPCSTransMerc
        '
        Me.rdobtnSPCSTransMerc.AutoSize = True
        Me.rdobtnSPCSTransMerc.Location = New System.Drawing.Point(7, 85)
        Me.rdobtnSPCSTransMerc.Name = "rdobtnSPCSTransMerc"
        Me.rdobtnSPCSTransMerc.Size = New System.Drawing.Size(123, 17)
        Me.rdobtnSPCSTransMerc.TabIndex = 87
        Me.rdobtnSPCSTransMerc.Text = "Transverse Mercator"
        Me.rdobtnSPCSTransMerc.UseVisualStyleBackColor = True
        '
        'rdobtnSPCSLambertConformal
        '
        Me.rdobtnSPCSLambertConformal.AutoSize = True
        Me.rdobtnSPCSLambertConformal.Checked = True
        Me.rdobtnSPCSLambertConformal.Location = New System.Drawing.Point(7, 62)
        Me.rdobtnSPCSLambertConformal.Name = "rdobtnSPCSLambertConformal"
        Me.rdobtnSPCSLambertConformal.Size = New System.Drawing.Size(143, 17)
        Me.rdobtnSPCSLambertConformal.TabIndex = 86
        Me.rdobtnSPCSLambertConformal.TabStop = True
        Me.rdobtnSPCSLambertConformal.Text = "Lambert Conformal Conic"
        Me.rdobtnSPCSLambertConformal.UseVisualStyleBackColor = True
        '
        'pnlSPCSObliqueMercPoint
        '
        Me.pnlSPCSObliqueMercPoint.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSPCSObliqueMercPoint.Controls.Add(Me.txtbxSPCSOMPointZoneID)
        Me.pnlSPCSObliqueMercPoint.Controls.Add(Me.txtbxSPCSOMPointFalseNorthing)
        Me.pnlSPCSObliqueMercPoint.Controls.Add(Me.txtbxSPCSOMPointScaleCL)
        Me.pnlSPCSObliqueMercPoint.Controls.Add(Me.txtbxSPCSOMPointFalseEasting)
        Me.pnlSPCSObliqueMercPoint.Controls.Add(Me.txtbxSPCSOMPointObLat1)
        Me.pnlSPCSObliqueMercPoint.Controls.Add(Me.txtbxSPCSOMPointLatOfProjOrig)
        Me.pnlSPCSObliqueMercPoint.Controls.Add(Me.txtbxSPCSOMPointObLon1)
        Me.pnlSPCSObliqueMercPoint.Controls.Add(Me.txtbxSPCSOMPointObLon2)
        Me.pnlSPCSObliqueMercPoint.Controls.Add(Me.txtbxSPCSOMPointObLat2)
        Me.pnlSPCSObliqueMercPoint.Controls.Add(Me.lblSPCSOMPointScaleCL)
        Me.pnlSPCSObliqueMercPoint.Controls.Add(Me.lblSPCSOMPointObLat1)
        Me.pnlSPCSObliqueMercPoint.Controls.Add(Me.lblSPCSOMPointObLon1)
        Me.pnlSPCSObliqueMercPoint.Controls.Add(Me.lblSPCSOMPointObLat2)
        Me.pnlSPCSObliqueMercPoint.Controls.Add(Me.lblSPCSOMPointZoneID)
        Me.pnlSPCSObliqueMercPoint.Controls.Add(Me.lblSPCSOMPointFalseNorthing)
        Me.pnlSPCSObliqueMercPoint.Controls.Add(Me.lblSPCSOMPointFalseEasting)
        Me.pnlSPCSObliqueMercPoint.Controls.Add(Me.lblSPCSOMPointLatOfProjOrig)
        Me.pnlSPCSObliqueMercPoint.Controls.Add(Me.lblSPCSOMPointObLon2)
        Me.pnlSPCSObliqueMercPoint.Location = New System.Drawing.Point(173, 15)
        Me.pnlSPCSObliqueMercPoint.Name = "pnlSPCSObliqueMercPoint"
        Me.pnlSPCSObliqueMercPoint.Size = New System.Drawing.Size(427, 233)
        Me.pnlSPCSObliqueMercPoint.TabIndex = 107
        '
        'txtbxSPCSOMPointZoneID
        '
        Me.txtbxSPCSOMPointZoneID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSOMPointZoneID.Location = New System.Drawing.Point(162, 4)
        Me.txtbxSPCSOMPointZoneID.Name = "txtbxSPCSOMPointZoneID"
        Me.txtbxSPCSOMPointZoneID.Size = New System.Drawing.Size(261, 20)
        Me.txtbxSPCSOMPointZoneID.TabIndex = 85
        '
        'txtbxSPCSOMPointFalseNorthing
        '
        Me.txtbxSPCSOMPointFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSOMPointFalseNorthing.Location = New System.Drawing.Point(162, 205)
        Me.txtbxSPCSOMPointFalseNorthing.Name = "txtbxSPCSOMPointFalseNorthing"
        Me.txtbxSPCSOMPointFalseNorthing.Size = New System.Drawing.Size(261, 20)
        Me.txtbxSPCSOMPointFalseNorthing.TabIndex = 103
        '
        'txtbxSPCSOMPointScaleCL
        '
        Me.txtbxSPCSOMPointScaleCL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSOMPointScaleCL.Location = New System.Drawing.Point(162, 29)
        Me.txtbxSPCSOMPointScaleCL.Name = "txtbxSPCSOMPointScaleCL"
        Me.txtbxSPCSOMPointScaleCL.Size = New System.Drawing.Size(261, 20)
        Me.txtbxSPCSOMPointScaleCL.TabIndex = 89
        '
        'txtbxSPCSOMPointFalseEasting
        '
        Me.txtbxSPCSOMPointFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSOMPointFalseEasting.Location = New System.Drawing.Point(162, 180)
        Me.txtbxSPCSOMPointFalseEasting.Name = "txtbxSPCSOMPointFalseEasting"
        Me.txtbxSPCSOMPointFalseEasting.Size = New System.Drawing.Size(261, 20)
        Me.txtbxSPCSOMPointFalseEasting.TabIndex = 101
        '
        'txtbxSPCSOMPointObLat1
        '
        Me.txtbxSPCSOMPointObLat1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSOMPointObLat1.Location = New System.Drawing.Point(162, 54)
        Me.txtbxSPCSOMPointObLat1.Name = "txtbxSPCSOMPointObLat1"
        Me.txtbxSPCSOMPointObLat1.Size = New System.Drawing.Size(261, 20)
        Me.txtbxSPCSOMPointObLat1.TabIndex = 91
        '
        'txtbxSPCSOMPointLatOfProjOrig
        '
        Me.txtbxSPCSOMPointLatOfProjOrig.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSOMPointLatOfProjOrig.Location = New System.Drawing.Point(162, 155)
        Me.txtbxSPCSOMPointLatOfProjOrig.Name = "txtbxSPCSOMPointLatOfProjOrig"
        Me.txtbxSPCSOMPointLatOfProjOrig.Size = New System.Drawing.Size(261, 20)
        Me.txtbxSPCSOMPointLatOfProjOrig.TabIndex = 99
        '
        'txtbxSPCSOMPointObLon1
        '
        Me.txtbxSPCSOMPointObLon1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSOMPointObLon1.Location = New System.Drawing.Point(162, 79)
        Me.txtbxSPCSOMPointObLon1.Name = "txtbxSPCSOMPointObLon1"
        Me.txtbxSPCSOMPointObLon1.Size = New System.Drawing.Size(261, 20)
        Me.txtbxSPCSOMPointObLon1.TabIndex = 93
        '
        'txtbxSPCSOMPointObLon2
        '
        Me.txtbxSPCSOMPointObLon2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSOMPointObLon2.Location = New System.Drawing.Point(162, 130)
        Me.txtbxSPCSOMPointObLon2.Name = "txtbxSPCSOMPointObLon2"
        Me.txtbxSPCSOMPointObLon2.Size = New System.Drawing.Size(261, 20)
        Me.txtbxSPCSOMPointObLon2.TabIndex = 97
        '
        'txtbxSPCSOMPointObLat2
        '
        Me.txtbxSPCSOMPointObLat2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSOMPointObLat2.Location = New System.Drawing.Point(162, 104)
        Me.txtbxSPCSOMPointObLat2.Name = "txtbxSPCSOMPointObLat2"
        Me.txtbxSPCSOMPointObLat2.Size = New System.Drawing.Size(261, 20)
        Me.txtbxSPCSOMPointObLat2.TabIndex = 95
        '
        'lblSPCSOMPointScaleCL
        '
        Me.lblSPCSOMPointScaleCL.Location = New System.Drawing.Point(9, 32)
        Me.lblSPCSOMPointScaleCL.Name = "lblSPCSOMPointScaleCL"
        Me.lblSPCSOMPointScaleCL.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSOMPointScaleCL.TabIndex = 88
        Me.lblSPCSOMPointScaleCL.Text = "Scale Factor at Center Line:"
        '
        'lblSPCSOMPointObLat1
        '
        Me.lblSPCSOMPointObLat1.Location = New System.Drawing.Point(9, 57)
        Me.lblSPCSOMPointObLat1.Name = "lblSPCSOMPointObLat1"
        Me.lblSPCSOMPointObLat1.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSOMPointObLat1.TabIndex = 90
        Me.lblSPCSOMPointObLat1.Text = "Oblique Line Latitude:"
        '
        'lblSPCSOMPointObLon1
        '
        Me.lblSPCSOMPointObLon1.Location = New System.Drawing.Point(9, 82)
        Me.lblSPCSOMPointObLon1.Name = "lblSPCSOMPointObLon1"
        Me.lblSPCSOMPointObLon1.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSOMPointObLon1.TabIndex = 92
        Me.lblSPCSOMPointObLon1.Text = "Oblique Line Longitude:"
        '
        'lblSPCSOMPointObLat2
        '
        Me.lblSPCSOMPointObLat2.Location = New System.Drawing.Point(9, 107)
        Me.lblSPCSOMPointObLat2.Name = "lblSPCSOMPointObLat2"
        Me.lblSPCSOMPointObLat2.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSOMPointObLat2.TabIndex = 94
        Me.lblSPCSOMPointObLat2.Text = "Oblique Line Latitude:"
        '
        'lblSPCSOMPointZoneID
        '
        Me.lblSPCSOMPointZoneID.Location = New System.Drawing.Point(9, 7)
        Me.lblSPCSOMPointZoneID.Name = "lblSPCSOMPointZoneID"
        Me.lblSPCSOMPointZoneID.Size = New System.Drawing.Size(158, 19)
        Me.lblSPCSOMPointZoneID.TabIndex = 84
        Me.lblSPCSOMPointZoneID.Text = "SPCS Zone Identifier:"
        '
        'lblSPCSOMPointFalseNorthing
        '
        Me.lblSPCSOMPointFalseNorthing.Location = New System.Drawing.Point(9, 208)
        Me.lblSPCSOMPointFalseNorthing.Name = "lblSPCSOMPointFalseNorthing"
        Me.lblSPCSOMPointFalseNorthing.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSOMPointFalseNorthing.TabIndex = 102
        Me.lblSPCSOMPointFalseNorthing.Text = "False Northing:"
        '
        'lblSPCSOMPointFalseEasting
        '
        Me.lblSPCSOMPointFalseEasting.Location = New System.Drawing.Point(9, 183)
        Me.lblSPCSOMPointFalseEasting.Name = "lblSPCSOMPointFalseEasting"
        Me.lblSPCSOMPointFalseEasting.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSOMPointFalseEasting.TabIndex = 100
        Me.lblSPCSOMPointFalseEasting.Text = "False Easting:"
        '
        'lblSPCSOMPointLatOfProjOrig
        '
        Me.lblSPCSOMPointLatOfProjOrig.Location = New System.Drawing.Point(9, 158)
        Me.lblSPCSOMPointLatOfProjOrig.Name = "lblSPCSOMPointLatOfProjOrig"
        Me.lblSPCSOMPointLatOfProjOrig.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSOMPointLatOfProjOrig.TabIndex = 98
        Me.lblSPCSOMPointLatOfProjOrig.Text = "Latitude of Projection Origin:"
        '
        'lblSPCSOMPointObLon2
        '
        Me.lblSPCSOMPointObLon2.Location = New System.Drawing.Point(9, 133)
        Me.lblSPCSOMPointObLon2.Name = "lblSPCSOMPointObLon2"
        Me.lblSPCSOMPointObLon2.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSOMPointObLon2.TabIndex = 96
        Me.lblSPCSOMPointObLon2.Text = "Oblique Line Longitude:"
        '
        'pnlSPCSLambertConformal
        '
        Me.pnlSPCSLambertConformal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSPCSLambertConformal.Controls.Add(Me.txtbxSPCSLambertStandardParallel2)
        Me.pnlSPCSLambertConformal.Controls.Add(Me.lblSPCSLambertStandardParallel2)
        Me.pnlSPCSLambertConformal.Controls.Add(Me.txtbxSPCSLambertLongCM)
        Me.pnlSPCSLambertConformal.Controls.Add(Me.lblSPCSLambertLongCM)
        Me.pnlSPCSLambertConformal.Controls.Add(Me.txtbxSPCSLambertZoneIdentifier)
        Me.pnlSPCSLambertConformal.Controls.Add(Me.txtbxSPCSLambertFalseNorthing)
        Me.pnlSPCSLambertConformal.Controls.Add(Me.txtbxSPCSLambertStandardParallel1)
        Me.pnlSPCSLambertConformal.Controls.Add(Me.txtbxSPCSLambertFalseEasting)
        Me.pnlSPCSLambertConformal.Controls.Add(Me.txtbxSPCSLambertLatPO)
        Me.pnlSPCSLambertConformal.Controls.Add(Me.lblSPCSLambertStandardParallel1)
        Me.pnlSPCSLambertConformal.Controls.Add(Me.lblSPCSLambertZoneIdentifier)
        Me.pnlSPCSLambertConformal.Controls.Add(Me.lblSPCSLambertFalseNorthing)
        Me.pnlSPCSLambertConformal.Controls.Add(Me.lblSPCSLambertFalseEasting)
        Me.pnlSPCSLambertConformal.Controls.Add(Me.lblSPCSLambertLatPO)
        Me.pnlSPCSLambertConformal.Location = New System.Drawing.Point(173, 15)
        Me.pnlSPCSLambertConformal.Name = "pnlSPCSLambertConformal"
        Me.pnlSPCSLambertConformal.Size = New System.Drawing.Size(427, 189)
        Me.pnlSPCSLambertConformal.TabIndex = 108
        '
        'txtbxSPCSLambertStandardParallel2
        '
        Me.txtbxSPCSLambertStandardParallel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSLambertStandardParallel2.Location = New System.Drawing.Point(162, 52)
        Me.txtbxSPCSLambertStandardParallel2.Name = "txtbxSPCSLambertStandardParallel2"
        Me.txtbxSPCSLambertStandardParallel2.Size = New System.Drawing.Size(261, 20)
        Me.txtbxSPCSLambertStandardParallel2.TabIndex = 107
        '
        'lblSPCSLambertStandardParallel2
        '
        Me.lblSPCSLambertStandardParallel2.Location = New System.Drawing.Point(9, 55)
        Me.lblSPCSLambertStandardParallel2.Name = "lblSPCSLambertStandardParallel2"
        Me.lblSPCSLambertStandardParallel2.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSLambertStandardParallel2.TabIndex = 106
        Me.lblSPCSLambertStandardParallel2.Text = "Standard Parallel:"
        '
        'txtbxSPCSLambertLongCM
        '
        Me.txtbxSPCSLambertLongCM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSLambertLongCM.Location = New System.Drawing.Point(162, 78)
        Me.txtbxSPCSLambertLongCM.Name = "txtbxSPCSLambertLongCM"
        Me.txtbxSPCSLambertLongCM.Size = New System.Drawing.Size(261, 20)
        Me.txtbxSPCSLambertLongCM.TabIndex = 105
        '
        'lblSPCSLambertLongCM
        '
        Me.lblSPCSLambertLongCM.Location = New System.Drawing.Point(9, 81)
        Me.lblSPCSLambertLongCM.Name = "lblSPCSLambertLongCM"
        Me.lblSPCSLambertLongCM.Size = New System.Drawing.Size(171, 19)
        Me.lblSPCSLambertLongCM.TabIndex = 104
        Me.lblSPCSLambertLongCM.Text = "Longitude of Central Meridian:"
        '
        'txtbxSPCSLambertZoneIdentifier
        '
        Me.txtbxSPCSLambertZoneIdentifier.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSLambertZoneIdentifier.Location = New System.Drawing.Point(162, 4)
        Me.txtbxSPCSLambertZoneIdentifier.Name = "txtbxSPCSLambertZoneIdentifier"
        Me.txtbxSPCSLambertZoneIdentifier.Size = New System.Drawing.Size(261, 20)
        Me.txtbxSPCSLambertZoneIdentifier.TabIndex = 85
        '
        'txtbxSPCSLambertFalseNorthing
        '
        Me.txtbxSPCSLambertFalseNorthing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSLambertFalseNorthing.Location = New System.Drawing.Point(162, 160)
        Me.txtbxSPCSLambertFalseNorthing.Name = "txtbxSPCSLambertFalseNorthing"
        Me.txtbxSPCSLambertFalseNorthing.Size = New System.Drawing.Size(261, 20)
        Me.txtbxSPCSLambertFalseNorthing.TabIndex = 103
        '
        'txtbxSPCSLambertStandardParallel1
        '
        Me.txtbxSPCSLambertStandardParallel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSLambertStandardParallel1.Location = New System.Drawing.Point(162, 29)
        Me.txtbxSPCSLambertStandardParallel1.Name = "txtbxSPCSLambertStandardParallel1"
        Me.txtbxSPCSLambertStandardParallel1.Size = New System.Drawing.Size(261, 20)
        Me.txtbxSPCSLambertStandardParallel1.TabIndex = 89
        '
        'txtbxSPCSLambertFalseEasting
        '
        Me.txtbxSPCSLambertFalseEasting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSLambertFalseEasting.Location = New System.Drawing.Point(162, 133)
        Me.txtbxSPCSLambertFalseEasting.Name = "txtbxSPCSLambertFalseEasting"
        Me.txtbxSPCSLambertFalseEasting.Size = New System.Drawing.Size(261, 20)
        Me.txtbxSPCSLambertFalseEasting.TabIndex = 101
        '
        'txtbxSPCSLambertLatPO
        '
        Me.txtbxSPCSLambertLatPO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtbxSPCSLambertLatPO.Location = New System.Drawing.Point(162, 107)
        Me.txtbxSPCSLambertLatPO.Name = "txtbxSPCSLambertLatPO"
        Me.InitializeStereographicToStatePlaneLayout()
        Me.InitializeMillerToSpaceObliqueLayout()
        Me.InitializeAlbersToAlaskaStereographicLayout()
        Me.InitializeLocalPlanarAndOtherGridLayout()

    End Sub

    Friend WithEvents grpbxARCCoordinateSystem As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxARCFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents lblARCFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents txtbxARCFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents lblARCFalseEasting As System.Windows.Forms.Label
    Friend WithEvents txtbxARCLongCMOrLatPrjO As System.Windows.Forms.TextBox
    Friend WithEvents lblARCLongCMOrLatPrjO As System.Windows.Forms.Label
    Friend WithEvents txtbxARCStandardParOrLongCM As System.Windows.Forms.TextBox
    Friend WithEvents lblARCStandardParOrLongCM As System.Windows.Forms.Label
    Friend WithEvents rdobtnARCAzimuthEquidist As System.Windows.Forms.RadioButton
    Friend WithEvents rdobtnARCEquirectangular As System.Windows.Forms.RadioButton
    Friend WithEvents txtbxARCSystemZoneID As System.Windows.Forms.TextBox
    Friend WithEvents lblARCSysZoneID As System.Windows.Forms.Label
    Friend WithEvents grpbxStatePlaneCoordinateSystem As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxUniversalPolarStereographic As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxUniversalTransverseMercator As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxOtherProjectionDefinition As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxvanderGrinten As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxTransverseMercator As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxStereographic As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxSpaceObliqueMercatorLandsat As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxSinusoidal As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxRobinson As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxPolyconic As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxPolarStereographic As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxOrthographic As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxObliqueMercator As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxMillerCylindrical As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxModifiedStereographicforAlaska As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxMercator As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxLambertConformalConic As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxLambertAzimuthalEqualArea As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxGnomonic As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxGeneralVerticalNearsidedPerspective As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxEquirectangular As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxEquidistantConic As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxAzimuthalEquidistant As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxAlbersConicalEqualArea As System.Windows.Forms.GroupBox
    Friend WithEvents cmbxEncodingType As System.Windows.Forms.ComboBox
    Friend WithEvents lblEncodingType As System.Windows.Forms.Label
    Friend WithEvents grpbxLocalPlanar As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxLocalPlanarGeorefInfo As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxLocalPlanarGeorefInfo As System.Windows.Forms.TextBox
    Friend WithEvents grpbxLocalPlanarDesc As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxLocalPlanarDesc As System.Windows.Forms.TextBox
    Friend WithEvents grpbxOtherGridSystemsDefinition As System.Windows.Forms.GroupBox
    Friend WithEvents rdobtnSPCSPolyconic As System.Windows.Forms.RadioButton
    Friend WithEvents rdobtnSPCSObMercPoint As System.Windows.Forms.RadioButton
    Friend WithEvents rdobtnSPCSOblMercAzi As System.Windows.Forms.RadioButton
    Friend WithEvents txtbxSPCSOMPointFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents lblSPCSOMPointFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents txtbxSPCSOMPointFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents lblSPCSOMPointFalseEasting As System.Windows.Forms.Label
    Friend WithEvents txtbxSPCSOMPointLatOfProjOrig As System.Windows.Forms.TextBox
    Friend WithEvents lblSPCSOMPointLatOfProjOrig As System.Windows.Forms.Label
    Friend WithEvents txtbxSPCSOMPointObLon2 As System.Windows.Forms.TextBox
    Friend WithEvents lblSPCSOMPointObLon2 As System.Windows.Forms.Label
    Friend WithEvents txtbxSPCSOMPointObLat2 As System.Windows.Forms.TextBox
    Friend WithEvents lblSPCSOMPointObLat2 As System.Windows.Forms.Label
    Friend WithEvents txtbxSPCSOMPointObLon1 As System.Windows.Forms.TextBox
    Friend WithEvents lblSPCSOMPointObLon1 As System.Windows.Forms.Label
    Friend WithEvents txtbxSPCSOMPointObLat1 As System.Windows.Forms.TextBox
    Friend WithEvents lblSPCSOMPointObLat1 As System.Windows.Forms.Label
    Friend WithEvents txtbxSPCSOMPointScaleCL As System.Windows.Forms.TextBox
    Friend WithEvents lblSPCSOMPointScaleCL As System.Windows.Forms.Label
    Friend WithEvents rdobtnSPCSTransMerc As System.Windows.Forms.RadioButton
    Friend WithEvents rdobtnSPCSLambertConformal As System.Windows.Forms.RadioButton
    Friend WithEvents txtbxSPCSOMPointZoneID As System.Windows.Forms.TextBox
    Friend WithEvents lblSPCSOMPointZoneID As System.Windows.Forms.Label
    Friend WithEvents pnlSPCSObliqueMercPoint As System.Windows.Forms.Panel
    Friend WithEvents pnlSPCSLambertConformal As System.Windows.Forms.Panel
    Friend WithEvents txtbxSPCSLambertZoneIdentifier As System.Windows.Forms.TextBox
    Friend WithEvents txtbxSPCSLambertFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents txtbxSPCSLambertStandardParallel1 As System.Windows.Forms.TextBox
    Friend WithEvents txtbxSPCSLambertFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents txtbxSPCSLambertLatPO As System.Windows.Forms.TextBox
    Friend WithEvents lblSPCSLambertStandardParallel1 As System.Windows.Forms.Label
    Friend WithEvents lblSPCSLambertZoneIdentifier As System.Windows.Forms.Label
    Friend WithEvents lblSPCSLambertFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents lblSPCSLambertFalseEasting As System.Windows.Forms.Label
    Friend WithEvents lblSPCSLambertLatPO As System.Windows.Forms.Label
    Friend WithEvents txtbxSPCSLambertLongCM As System.Windows.Forms.TextBox
    Friend WithEvents lblSPCSLambertLongCM As System.Windows.Forms.Label
    Friend WithEvents txtbxSPCSLambertStandardParallel2 As System.Windows.Forms.TextBox
    Friend WithEvents lblSPCSLambertStandardParallel2 As System.Windows.Forms.Label
    Friend WithEvents pnlSPCSTransMerc As System.Windows.Forms.Panel
    Friend WithEvents txtbxSPCSTransMercLongCM As System.Windows.Forms.TextBox
    Friend WithEvents lblSPCSTransMercLongCM As System.Windows.Forms.Label
    Friend WithEvents txtbxSPCSTransMercZoneID As System.Windows.Forms.TextBox
    Friend WithEvents txtbxSPCSTransMercFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents txtbxSPCSTransMercSFCM As System.Windows.Forms.TextBox
    Friend WithEvents txtbxSPCSTransMercFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents txtbxSPCSTransMercLatPO As System.Windows.Forms.TextBox
    Friend WithEvents lblSPCSTransMercSFCM As System.Windows.Forms.Label
    Friend WithEvents lblSPCSTransMercZoneID As System.Windows.Forms.Label
    Friend WithEvents lblSPCSTransMercFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents lblSPCSTransMercFalseEasting As System.Windows.Forms.Label
    Friend WithEvents lblSPCSTransMercLatPO As System.Windows.Forms.Label
    Friend WithEvents pnlSPCSObMercAzi As System.Windows.Forms.Panel
    Friend WithEvents txtbxSPCSObMercAziAziAngle As System.Windows.Forms.TextBox
    Friend WithEvents lblSPCSObMercAziAziAngle As System.Windows.Forms.Label
    Friend WithEvents txtbxSPCSObMercAziAziMeasurePointLong As System.Windows.Forms.TextBox
    Friend WithEvents lblSPCSObMercAziAziMeasurePointLong As System.Windows.Forms.Label
    Friend WithEvents txtbxSPCSObMercAziZoneID As System.Windows.Forms.TextBox
    Friend WithEvents txtbxSPCSObMercAziFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents txtbxSPCSObMercAziScaleAtCL As System.Windows.Forms.TextBox
    Friend WithEvents txtbxSPCSObMercAziFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents txtbxSPCSObMercAziLatPO As System.Windows.Forms.TextBox
    Friend WithEvents lblSPCSObMercAziScaleAtCL As System.Windows.Forms.Label
    Friend WithEvents lblSPCSObMercAziZoneID As System.Windows.Forms.Label
    Friend WithEvents lblSPCSObMercAziFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents lblSPCSObMercAziFalseEasting As System.Windows.Forms.Label
    Friend WithEvents lblSPCSObMercAziLatPO As System.Windows.Forms.Label
    Friend WithEvents pnlSPCSPolyconic As System.Windows.Forms.Panel
    Friend WithEvents txtbxSPCSPolyconZoneID As System.Windows.Forms.TextBox
    Friend WithEvents txtbxSPCSPolyconFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents txtbxSPCSPolyconLongCM As System.Windows.Forms.TextBox
    Friend WithEvents txtbxSPCSPolyconFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents txtbxSPCSPolyconLatPO As System.Windows.Forms.TextBox
    Friend WithEvents lblSPCSPolyconLongCM As System.Windows.Forms.Label
    Friend WithEvents lblSPCSPolyconZoneID As System.Windows.Forms.Label
    Friend WithEvents lblSPCSPolyconFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents lblSPCSPolyconFalseEasting As System.Windows.Forms.Label
    Friend WithEvents lblSPCSPolyconLatPO As System.Windows.Forms.Label
    Friend WithEvents txtbxUPSFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents lblUPSFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents txtbxUPSFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents lblUPSFalseEasting As System.Windows.Forms.Label
    Friend WithEvents txtbxUPSStandardParallelOrScalePO As System.Windows.Forms.TextBox
    Friend WithEvents lblUPSStandardParallelOrScalePO As System.Windows.Forms.Label
    Friend WithEvents txtbxUPSStraightVertLongPole As System.Windows.Forms.TextBox
    Friend WithEvents lblUPSStraightVertLongPole As System.Windows.Forms.Label
    Friend WithEvents rdobtnUPSScalePO As System.Windows.Forms.RadioButton
    Friend WithEvents rdobtnUPSStandardParallel As System.Windows.Forms.RadioButton
    Friend WithEvents txtbxUPSZoneID As System.Windows.Forms.TextBox
    Friend WithEvents lblUPSZoneID As System.Windows.Forms.Label
    Friend WithEvents txtbxUTMScaleCM As System.Windows.Forms.TextBox
    Friend WithEvents lblUTMScaleCM As System.Windows.Forms.Label
    Friend WithEvents txtbxUTMLongCM As System.Windows.Forms.TextBox
    Friend WithEvents lblUTMLongCM As System.Windows.Forms.Label
    Friend WithEvents txtbxUTMFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents txtbxUTMZoneID As System.Windows.Forms.TextBox
    Friend WithEvents txtbxUTMFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents txtbxUTMLatPO As System.Windows.Forms.TextBox
    Friend WithEvents lblUTMZoneID As System.Windows.Forms.Label
    Friend WithEvents lblUTMFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents lblUTMFalseEasting As System.Windows.Forms.Label
    Friend WithEvents lblUTMLatPO As System.Windows.Forms.Label
    Friend WithEvents txtbxVanDerGrintenFalseLongCM As System.Windows.Forms.TextBox
    Friend WithEvents lblVanDerGrintenLongCM As System.Windows.Forms.Label
    Friend WithEvents txtbxVanDerGrintenFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents lblVanDerGrintenFalseEasting As System.Windows.Forms.Label
    Friend WithEvents txtbxVanDerGrintenFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents lblVanDerGrintenFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents txtbxTransMercLongCM As System.Windows.Forms.TextBox
    Friend WithEvents lblTransMercLongCM As System.Windows.Forms.Label
    Friend WithEvents txtbxTransMercFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents txtbxTransMercScaleFCM As System.Windows.Forms.TextBox
    Friend WithEvents txtbxTransMercFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents txtbxTransMercLatPO As System.Windows.Forms.TextBox
    Friend WithEvents lblTransMercScaleFCM As System.Windows.Forms.Label
    Friend WithEvents lblTransMercFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents lblTransMercFalseEasting As System.Windows.Forms.Label
    Friend WithEvents lblTransMercLatPO As System.Windows.Forms.Label
    Friend WithEvents txtbxStereoLongPC As System.Windows.Forms.TextBox
    Friend WithEvents lblStereoLongPC As System.Windows.Forms.Label
    Friend WithEvents txtbxStereoFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents txtbxStereoFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents txtbxStereoLatPC As System.Windows.Forms.TextBox
    Friend WithEvents lblStereoFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents lblStereoFalseEasting As System.Windows.Forms.Label
    Friend WithEvents lblStereoLatPC As System.Windows.Forms.Label
    Friend WithEvents txtbxSpaceObliqueLandsatNum As System.Windows.Forms.TextBox
    Friend WithEvents lblSpaceObliqueLandsatNum As System.Windows.Forms.Label
    Friend WithEvents txtbxSpaceObliqueFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents txtbxSpaceObliqueFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents txtbxSpaceObliquePathNum As System.Windows.Forms.TextBox
    Friend WithEvents lblSpaceObliqueFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents lblSpaceObliqueFalseEasting As System.Windows.Forms.Label
    Friend WithEvents lblSpaceObliquePathNum As System.Windows.Forms.Label
    Friend WithEvents txtbxSinuFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents txtbxSinuFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents txtbxSinuLongCM As System.Windows.Forms.TextBox
    Friend WithEvents lblSinuFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents lblSinuFalseEasting As System.Windows.Forms.Label
    Friend WithEvents lblSinuLongCM As System.Windows.Forms.Label
    Friend WithEvents txtbxRobinFalseNothing As System.Windows.Forms.TextBox
    Friend WithEvents txtbxRobinFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents txtbxRobinLongPC As System.Windows.Forms.TextBox
    Friend WithEvents lblRobinFalseNothing As System.Windows.Forms.Label
    Friend WithEvents lblRobinFalseEasting As System.Windows.Forms.Label
    Friend WithEvents lblRobinLongPC As System.Windows.Forms.Label
    Friend WithEvents txtbxPolyconLongCM As System.Windows.Forms.TextBox
    Friend WithEvents lblPolyconLongCM As System.Windows.Forms.Label
    Friend WithEvents txtbxPolyconFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents txtbxPolyconFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents txtbxPolyconLatPO As System.Windows.Forms.TextBox
    Friend WithEvents lblPolyconFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents lblPolyconFalseEasting As System.Windows.Forms.Label
    Friend WithEvents lblPolyconLatPO As System.Windows.Forms.Label
    Friend WithEvents txtbxPolardStereoFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents lblPolardStereoFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents txtbxPolardStereoFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents lblPolardStereoFalseEasting As System.Windows.Forms.Label
    Friend WithEvents txtbxPolardStereoStandardParallelOrScalePO As System.Windows.Forms.TextBox
    Friend WithEvents lblPolardStereoStandardParallelOrScalePO As System.Windows.Forms.Label
    Friend WithEvents rdobtnPolarStereoScalePO As System.Windows.Forms.RadioButton
    Friend WithEvents rdobtnPolarStereoStandardParallel As System.Windows.Forms.RadioButton
    Friend WithEvents txtbxPolardStereoStraightVertLongPole As System.Windows.Forms.TextBox
    Friend WithEvents lblPolardStereoStraightVertLongPole As System.Windows.Forms.Label
    Friend WithEvents txtbxOrthoFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents lblOrthoFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents txtbxOrthoFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents lblOrthoFalseEasting As System.Windows.Forms.Label
    Friend WithEvents txtbxOrthoLatPC As System.Windows.Forms.TextBox
    Friend WithEvents lblOrthoLatPC As System.Windows.Forms.Label
    Friend WithEvents txtbxOrthoLongPC As System.Windows.Forms.TextBox
    Friend WithEvents lblOrthoLongPC As System.Windows.Forms.Label
    Friend WithEvents rdobtnObMercLinePoint As System.Windows.Forms.RadioButton
    Friend WithEvents rdobtnObMercLineAzi As System.Windows.Forms.RadioButton
    Friend WithEvents pnlObMercPoint As System.Windows.Forms.Panel
    Friend WithEvents txtbxObMercPointFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents txtbxObMercPointScaleCL As System.Windows.Forms.TextBox
    Friend WithEvents txtbxObMercPointFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents txtbxObMercPointLineLat1 As System.Windows.Forms.TextBox
    Friend WithEvents txtbxObMercPointLatPO As System.Windows.Forms.TextBox
    Friend WithEvents txtbxObMercPointLineLong1 As System.Windows.Forms.TextBox
    Friend WithEvents txtbxObMercPointLineLong2 As System.Windows.Forms.TextBox
    Friend WithEvents txtbxObMercPointLineLat2 As System.Windows.Forms.TextBox
    Friend WithEvents lblObMercPointScaleCL As System.Windows.Forms.Label
    Friend WithEvents lblObMercPointLineLat1 As System.Windows.Forms.Label
    Friend WithEvents lblObMercPointLineLong1 As System.Windows.Forms.Label
    Friend WithEvents lblObMercPointLineLat2 As System.Windows.Forms.Label
    Friend WithEvents lblObMercPointFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents lblObMercPointFalseEasting As System.Windows.Forms.Label
    Friend WithEvents lblObMercPointLatPO As System.Windows.Forms.Label
    Friend WithEvents lblObMercPointLineLong2 As System.Windows.Forms.Label
    Friend WithEvents pnlObMercAzimuth As System.Windows.Forms.Panel
    Friend WithEvents txtbxObMercAziAngle As System.Windows.Forms.TextBox
    Friend WithEvents lblObMercAziAngle As System.Windows.Forms.Label
    Friend WithEvents txtbxObMercAziMeasurePointLong As System.Windows.Forms.TextBox
    Friend WithEvents lblObMercAziMeasurePointLong As System.Windows.Forms.Label
    Friend WithEvents txtbxObMercAziFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents txtbxObMercAziScaleCL As System.Windows.Forms.TextBox
    Friend WithEvents txtbxObMercAziFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents txtbxObMercAziLatPO As System.Windows.Forms.TextBox
    Friend WithEvents lblObMercAziScaleCL As System.Windows.Forms.Label
    Friend WithEvents lblObMercAziFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents lblObMercAziFalseEasting As System.Windows.Forms.Label
    Friend WithEvents lblObMercAziLatPO As System.Windows.Forms.Label
    Friend WithEvents txtbxMillerFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents lblMillerFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents txtbxMillerFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents lblMillerFalseEasting As System.Windows.Forms.Label
    Friend WithEvents txtbxMillerLongCM As System.Windows.Forms.TextBox
    Friend WithEvents lblMillerLongCM As System.Windows.Forms.Label
    Friend WithEvents txtbxModifiedStereoFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents lblModifiedStereoFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents txtbxModifiedStereoFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents lblModifiedStereoFalseEasting As System.Windows.Forms.Label
    Friend WithEvents txtbxMercFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents lblMercFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents txtbxlMercFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents lblMercFalseEasting As System.Windows.Forms.Label
    Friend WithEvents txtbxMercLongCM As System.Windows.Forms.TextBox
    Friend WithEvents lblMercLongCM As System.Windows.Forms.Label
    Friend WithEvents txtbxMercStandardParallelOrScaleAtEquator As System.Windows.Forms.TextBox
    Friend WithEvents lblMercStandardParallelOrScaleAtEquator As System.Windows.Forms.Label
    Friend WithEvents rdobtnMercScaleFactorAtEquator As System.Windows.Forms.RadioButton
    Friend WithEvents rdobtnMercStandardParallel As System.Windows.Forms.RadioButton
    Friend WithEvents txtbxLambertConStandardParallel2 As System.Windows.Forms.TextBox
    Friend WithEvents lblLambertConStandardParallel2 As System.Windows.Forms.Label
    Friend WithEvents txtbxLambertConLongCM As System.Windows.Forms.TextBox
    Friend WithEvents lblLambertConLongCM As System.Windows.Forms.Label
    Friend WithEvents txtbxLambertConFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents txtbxLambertConStandardParallel1 As System.Windows.Forms.TextBox
    Friend WithEvents txtbxLambertConFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents txtbxLambertConLatPO As System.Windows.Forms.TextBox
    Friend WithEvents lblLambertConStandardParallel1 As System.Windows.Forms.Label
    Friend WithEvents lblLambertConFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents lblLambertConFalseEasting As System.Windows.Forms.Label
    Friend WithEvents lblLambertConLatPO As System.Windows.Forms.Label
    Friend WithEvents txtbxLambertAziLongPC As System.Windows.Forms.TextBox
    Friend WithEvents lblLambertAziLongPC As System.Windows.Forms.Label
    Friend WithEvents txtbxLambertAziFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents txtbxLambertAziFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents txtbxLambertAziLatPC As System.Windows.Forms.TextBox
    Friend WithEvents lblLambertAziFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents lblLambertAziFalseEasting As System.Windows.Forms.Label
    Friend WithEvents lblLambertAziLatPC As System.Windows.Forms.Label
    Friend WithEvents txtbxGnomonicLongPC As System.Windows.Forms.TextBox
    Friend WithEvents lblGnomonicLongPC As System.Windows.Forms.Label
    Friend WithEvents txtbxGnomonicFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents txtbxGnomonicFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents txtbxGnomonicLatPC As System.Windows.Forms.TextBox
    Friend WithEvents lblGnomonicFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents lblGnomonicFalseEasting As System.Windows.Forms.Label
    Friend WithEvents lblGnomonicLatPC As System.Windows.Forms.Label
    Friend WithEvents txtbxVerticalNearPerspectiveHeight As System.Windows.Forms.TextBox
End Class
