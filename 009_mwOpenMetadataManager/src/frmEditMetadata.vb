Imports mwOpenMetadataManagerControls
Imports mwOpenMetadataManager.FGDCMetadata

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEditMetadata
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents rdobtnOrderDigital As System.Windows.Forms.RadioButton
    Friend WithEvents txtbxOrderTurnaround As System.Windows.Forms.TextBox
    Friend WithEvents lblOrderTurnaround As System.Windows.Forms.Label
    ''' <summary>
    ''' This field is a GroupBox even though it starts with brpbx rather than grpbx. A search for
    ''' the grpbx prefix will not find it.
    ''' </summary>
    Friend WithEvents brpbxOrderInstructions As System.Windows.Forms.GroupBox
    Friend WithEvents txtbxOrderInstructions As System.Windows.Forms.TextBox
    Friend WithEvents txtbxOrderFees As System.Windows.Forms.TextBox
    Friend WithEvents lblOrderFees As System.Windows.Forms.Label
    Friend WithEvents grpbxNonDigitalOrder As System.Windows.Forms.GroupBox
    Friend WithEvents grpbxDigitalOrder As System.Windows.Forms.GroupBox
    Friend WithEvents btnDigitalOrderDetails As System.Windows.Forms.Button
    Friend WithEvents txtbxNonDigital As System.Windows.Forms.TextBox
    Friend WithEvents lblDigitalOrdersDialog As System.Windows.Forms.Label
    Friend WithEvents lblDigitalCount As System.Windows.Forms.Label
    Friend WithEvents grpbxHorizontalEncoding As System.Windows.Forms.GroupBox
    Friend WithEvents lblHorizontalEncodingType As System.Windows.Forms.Label
    Friend WithEvents btnHorizontalEncodingDetails As System.Windows.Forms.Button
    Friend WithEvents lblEncoding As System.Windows.Forms.Label

    ''' <summary>
    ''' MetadataMain is written unqualified because mwOpenMetadataManager.FGDCMetadata is imported.
    ''' The field is Nothing until it is assigned, and calling any member on it before then throws a
    ''' NullReferenceException.
    ''' </summary>
    Private _Metadata As MetadataMain
    ''' <summary>
    ''' _lastPanel and _lastTabPage both start as Nothing. Any read that comes before their first
    ''' assignment must test for Nothing before using a member.
    ''' </summary>
    Private _lastPanel As Panel
    Private _lastTabPage As TabPage
    ''' <summary>
    ''' _HasChanged, _DisableChange and _CancelClicked all start False when the form is constructed.
    ''' These declarations never reset them, so a form instance that is shown again keeps whatever
    ''' values were last assigned.
    ''' </summary>
    Private _HasChanged As Boolean
    Private _DisableChange As Boolean
    Private _CancelClicked As Boolean
    ''' <summary>
    ''' _CurrFilename starts as Nothing. In Visual Basic, an = comparison with an empty string
    ''' treats Nothing as equal to it. Calling a String member such as Length or Trim on Nothing
    ''' throws instead.
    ''' </summary>
    Private _CurrFilename As String

    ''' <summary>
    ''' Records an edit: sets _HasChanged and enables Apply. Does nothing while _DisableChange is
    ''' raised, since the controls are then being filled from the model.
    ''' </summary>
    Private Sub SetChanged(ByVal Changed As Boolean)
        If _DisableChange Then Exit Sub
        _HasChanged = Changed
        btnApply.Enabled = Changed
    End Sub
End Class
