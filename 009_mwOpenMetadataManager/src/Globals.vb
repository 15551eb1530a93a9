' Module members are reachable project-wide without qualification: an IMapWin reference, an
' integer handle, menu and toolbar name strings, and a status bar panel.
Imports MapWindow.Interfaces

Module Globals
    Public g_MapWin As IMapWin
    Public g_handle As Integer

    ''' <summary>
    ''' These are public fields, not constants, so any code can reassign these names.
    ''' </summary>
    Public g_mnuMetadataMain As String = "metapMainMenu"
    Public g_mnuMetadataWizard As String = "metaMetaWizard"
    Public g_mnuEditGISMetadata As String = "metaEditGISMeta"
    Public g_mnuSplitter1 As String = "metaSplit1"
    Public g_mnuMetadataViewer As String = "metaMetaViewer"
    Public g_mnuViewGISMetadata As String = "metaViewGISMeta"
    Public g_ToolBarName As String = "gpspToolbar"
    Public g_StatusBar As System.Windows.Forms.StatusBarPanel
End Module
