' Declares the control fields and state fields of a Windows Forms dialog class, which is split
' across partial class files as the DesignerGenerated attribute indicates. Labels and text boxes
' come in groups by name prefix: VerticalNearPerspective, Equirect, EquidistCon, AziEquidist and
' AlbersCon. Alongside them sit OK and Cancel buttons and two text boxes for other projection and
' grid system definitions. Five private fields hold FGDCMetadata objects, two of them of the
' PlanarSystem type, plus a change flag. None of these fields has an initializer, so each starts
' at its type's default value.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPlanarEncoding
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared WithEvents, so a method with a Handles clause on a field is
    ''' attached to whatever control is assigned to it. It is detached from the previous control
    ''' when the field is reassigned.
    ''' </summary>
    Friend WithEvents lblVerticalNearPerspectiveHeight As System.Windows.Forms.Label
    Friend WithEvents txtbxVerticalNearPerspectiveLongPC As System.Windows.Forms.TextBox
    Friend WithEvents lblVerticalNearPerspectiveLongPC As System.Windows.Forms.Label
    Friend WithEvents txtbxVerticalNearPerspectiveFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents txtbxVerticalNearPerspectiveFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents txtbxVerticalNearPerspectiveLatPC As System.Windows.Forms.TextBox
    Friend WithEvents lblVerticalNearPerspectiveFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents lblVerticalNearPerspectiveFalseEasting As System.Windows.Forms.Label
    Friend WithEvents lblVerticalNearPerspectiveLatPC As System.Windows.Forms.Label
    ''' <summary>
    ''' The Equirect group has a standard parallel box but no latitude box, unlike the EquidistCon,
    ''' AziEquidist and AlbersCon groups declared below, which each have a LatPO box.
    ''' </summary>
    Friend WithEvents txtbxEquirectStandardParallel As System.Windows.Forms.TextBox
    Friend WithEvents lblEquirectStandardParallel As System.Windows.Forms.Label
    Friend WithEvents txtbxEquirectFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents txtbxEquirectFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents txtbxEquirectLongCM As System.Windows.Forms.TextBox
    Friend WithEvents lblEquirectFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents lblEquirectFalseEasting As System.Windows.Forms.Label
    Friend WithEvents lblEquirectLongCM As System.Windows.Forms.Label
    ''' <summary>
    ''' EquidistCon has two standard parallel boxes, as does the AlbersCon group at the end of this
    ''' list.
    ''' </summary>
    Friend WithEvents txtbxEquidistConStandardParallel1 As System.Windows.Forms.TextBox
    Friend WithEvents lblEquidistConStandardParallel1 As System.Windows.Forms.Label
    Friend WithEvents txtbxEquidistConStandardParallel2 As System.Windows.Forms.TextBox
    Friend WithEvents lblEquidistConStandardParallel2 As System.Windows.Forms.Label
    Friend WithEvents txtbxEquidistConLongCM As System.Windows.Forms.TextBox
    Friend WithEvents lblEquidistConLongCM As System.Windows.Forms.Label
    Friend WithEvents txtbxEquidistConFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents txtbxEquidistConFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents txtbxEquidistConLatPO As System.Windows.Forms.TextBox
    Friend WithEvents lblEquidistConFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents lblEquidistConFalseEasting As System.Windows.Forms.Label
    Friend WithEvents lblEquidistConLatPO As System.Windows.Forms.Label
    Friend WithEvents txtbxAziEquidistLongCM As System.Windows.Forms.TextBox
    Friend WithEvents lblAziEquidistLongCM As System.Windows.Forms.Label
    Friend WithEvents txtbxAziEquidistFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents txtbxAziEquidistFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents txtbxAziEquidistLatPO As System.Windows.Forms.TextBox
    Friend WithEvents lblAziEquidistFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents lblAziEquidistFalseEasting As System.Windows.Forms.Label
    Friend WithEvents lblAziEquidistLatPO As System.Windows.Forms.Label
    Friend WithEvents txtbxAlbersConStandardParallel2 As System.Windows.Forms.TextBox
    Friend WithEvents lblAlbersConStandardParallel2 As System.Windows.Forms.Label
    Friend WithEvents txtbxAlbersConLongCM As System.Windows.Forms.TextBox
    Friend WithEvents lblAlbersConLongCM As System.Windows.Forms.Label
    Friend WithEvents txtbxAlbersConFalseNorthing As System.Windows.Forms.TextBox
    Friend WithEvents txtbxAlbersConStandardParallel1 As System.Windows.Forms.TextBox
    Friend WithEvents txtbxAlbersConFalseEasting As System.Windows.Forms.TextBox
    Friend WithEvents txtbxAlbersConLatPO As System.Windows.Forms.TextBox
    Friend WithEvents lblAlbersConStandardParallel1 As System.Windows.Forms.Label
    Friend WithEvents lblAlbersConFalseNorthing As System.Windows.Forms.Label
    Friend WithEvents lblAlbersConFalseEasting As System.Windows.Forms.Label
    Friend WithEvents lblAlbersConLatPO As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    ''' <summary>
    ''' These two boxes belong to no prefix group, and each has no label field of its own.
    ''' </summary>
    Friend WithEvents txtbxOtherProjectionDef As System.Windows.Forms.TextBox
    Friend WithEvents txtbxOtherGridSysDef As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Both PlanarSystem fields share one type and start as Nothing, so any code that reads either
    ''' one must allow for Nothing until it is set.
    ''' </summary>
    Private _RealEncoding As FGDCMetadata.SpatialReferenceClasses.PlanarSystem
    Private _Encoding As FGDCMetadata.SpatialReferenceClasses.PlanarSystem

    ''' <summary>
    ''' The HorizontalCoordSystem and MetadataMain references likewise start as Nothing.
    ''' </summary>
    Private _EncodingParent As FGDCMetadata.SpatialReferenceClasses.HorizontalCoordSystem
    Private _Root As FGDCMetadata.MetadataMain
    ''' <summary>
    ''' Starts as False, the default for Boolean fields.
    ''' </summary>
    Private _HasChanged As Boolean
End Class
