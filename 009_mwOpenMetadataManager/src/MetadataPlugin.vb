Imports System.IO
Imports MapWindow.Interfaces

''' <summary>
''' The plug-in. Its Metadata menu opens the editor and the viewer, on the current layer's metadata
''' file (the layer's file plus .xml) or, for the Metadata Viewer item, on no file.
''' </summary>
Public Class MetadataPlugin
    Implements IPlugin

    Public ReadOnly Property Name() As String Implements IPlugin.Name
        Get
            Return "Open Metadata Manager"
        End Get
    End Property

    Public ReadOnly Property Author() As String Implements IPlugin.Author
        Get
            Return ""
        End Get
    End Property

    Public ReadOnly Property Description() As String Implements IPlugin.Description
        Get
            Return "Edits and views FGDC metadata of the map's layers."
        End Get
    End Property

    Public ReadOnly Property BuildDate() As String Implements IPlugin.BuildDate
        Get
            ' The build date is the last write time of the plug-in's own assembly file on disk,
            ' turned to text with the current culture's default date format, so copying or
            ' touching the file changes it.
            Return File.GetLastWriteTime(Me.GetType.Assembly.Location).ToString
        End Get
    End Property

    Public ReadOnly Property Version() As String Implements IPlugin.Version
        Get
            ' The version is read from the assembly's version attribute at run time, in four-part
            ' form such as 1.0.0.0.
            Return Me.GetType.Assembly.GetName.Version.ToString
        End Get
    End Property

    Public ReadOnly Property SerialNumber() As String Implements IPlugin.SerialNumber
        Get
            Return ""
        End Get
    End Property

    Public Sub Initialize(ByVal MapWin As IMapWin, ByVal ParentHandle As Integer) Implements IPlugin.Initialize
        ' The host and parent handle are stored in shared fields first, because the menu calls
        ' below, ItemClicked, LayerMetadataFilename and Terminate all read g_MapWin.
        g_MapWin = MapWin
        g_handle = ParentHandle

        ' The parent key "" places Metadata on the main menu bar, and the four items below are
        ' added under it in display order. Each item's key is the value ItemClicked later compares
        ' with.
        g_MapWin.Menus.AddMenu(g_mnuMetadataMain, "", Nothing, "&Metadata")
        g_MapWin.Menus.AddMenu(g_mnuEditGISMetadata, g_mnuMetadataMain, Nothing, "Edit GIS Metadata")
        g_MapWin.Menus.AddMenu(g_mnuSplitter1, g_mnuMetadataMain, Nothing, "-")
        g_MapWin.Menus.AddMenu(g_mnuMetadataViewer, g_mnuMetadataMain, Nothing, "Metadata Viewer")
        g_MapWin.Menus.AddMenu(g_mnuViewGISMetadata, g_mnuMetadataMain, Nothing, "View GIS Metadata")
    End Sub

    Public Sub Terminate() Implements IPlugin.Terminate
        ' Items are removed children first and the parent last, the reverse of the order
        ' Initialize added them.
        g_MapWin.Menus.Remove(g_mnuViewGISMetadata)
        g_MapWin.Menus.Remove(g_mnuMetadataViewer)
        g_MapWin.Menus.Remove(g_mnuSplitter1)
        g_MapWin.Menus.Remove(g_mnuEditGISMetadata)
        g_MapWin.Menus.Remove(g_mnuMetadataMain)
    End Sub

    ''' <summary>
    ''' The current layer's metadata file, for example roads.shp.xml for roads.shp; "" when no
    ''' layer is current.
    ''' </summary>
    Private Function LayerMetadataFilename() As String
        ' VB's And evaluates both sides. A CurrentLayer of -1 means no layer is current, and the
        ' Item lookup uses that same CurrentLayer value.
        If g_MapWin.Layers.NumLayers > 0 And g_MapWin.Layers.CurrentLayer <> -1 Then
            Return g_MapWin.Layers.Item(g_MapWin.Layers.CurrentLayer).FileName & ".xml"
        End If
        Return ""
    End Function

    Public Sub ItemClicked(ByVal ItemName As String, ByRef Handled As Boolean) Implements IPlugin.ItemClicked
        ' Only the three item keys added in Initialize are matched. Any other item leaves Handled
        ' as the host passed it, so the click stays unclaimed by this plug-in.
        Select Case ItemName
            Case g_mnuEditGISMetadata
                ' Each click builds a new form, so several editors or viewers can be open at once.
                ' The filename is computed twice here, once for the test and once for the call.
                Dim frmEditor As New frmEditMetadata
                ' Without a current layer the editor starts on a new record.
                If LayerMetadataFilename() <> "" Then frmEditor.OpenMetadata(LayerMetadataFilename())
                frmEditor.Show()
                Handled = True
            Case g_mnuMetadataViewer
                Dim frmViewer As New frmViewMetadata
                ' This item sets no filename on the viewer.
                frmViewer.Show()
                Handled = True
            Case g_mnuViewGISMetadata
                Dim frmViewer As New frmViewMetadata
                ' No check is made here, so with no current layer the viewer receives "" as its
                ' filename.
                frmViewer.CurrentFilename = LayerMetadataFilename()
                frmViewer.Show()
                Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' This and the host event handlers below are empty and never set Handled, so the host's own
    ''' handling of these events goes on unchanged.
    ''' </summary>
    Public Sub Message(ByVal msg As String, ByRef Handled As Boolean) Implements IPlugin.Message
    End Sub

    Public Sub ProjectLoading(ByVal ProjectFile As String, ByVal SettingsString As String) Implements IPlugin.ProjectLoading
    End Sub

    ''' <summary>
    ''' SettingsString is left as passed in, so the plug-in adds nothing to the saved project.
    ''' </summary>
    Public Sub ProjectSaving(ByVal ProjectFile As String, ByRef SettingsString As String) Implements IPlugin.ProjectSaving
    End Sub

    Public Sub MapExtentsChanged() Implements IPlugin.MapExtentsChanged
    End Sub

    Public Sub MapMouseDown(ByVal Button As Integer, ByVal Shift As Integer, ByVal x As Integer, ByVal y As Integer, ByRef Handled As Boolean) Implements IPlugin.MapMouseDown
    End Sub

    Public Sub MapMouseMove(ByVal ScreenX As Integer, ByVal ScreenY As Integer, ByRef Handled As Boolean) Implements IPlugin.MapMouseMove
    End Sub

    Public Sub MapMouseUp(ByVal Button As Integer, ByVal Shift As Integer, ByVal x As Integer, ByVal y As Integer, ByRef Handled As Boolean) Implements IPlugin.MapMouseUp
    End Sub

    Public Sub MapDragFinished(ByVal Bounds As System.Drawing.Rectangle, ByRef Handled As Boolean) Implements IPlugin.MapDragFinished
    End Sub

    Public Sub LegendDoubleClick(ByVal Handle As Integer, ByVal Location As ClickLocation, ByRef Handled As Boolean) Implements IPlugin.LegendDoubleClick
    End Sub

    Public Sub LegendMouseDown(ByVal Handle As Integer, ByVal Button As Integer, ByVal Location As ClickLocation, ByRef Handled As Boolean) Implements IPlugin.LegendMouseDown
    End Sub

    Public Sub LegendMouseUp(ByVal Handle As Integer, ByVal Button As Integer, ByVal Location As ClickLocation, ByRef Handled As Boolean) Implements IPlugin.LegendMouseUp
    End Sub

    ''' <summary>
    ''' Layer changes are not tracked, because the metadata filename is worked out afresh from the
    ''' current layer on each menu click.
    ''' </summary>
    Public Sub LayersAdded(ByVal Layers() As Layer) Implements IPlugin.LayersAdded
    End Sub

    Public Sub LayerRemoved(ByVal Handle As Integer) Implements IPlugin.LayerRemoved
    End Sub

    Public Sub LayerSelected(ByVal Handle As Integer) Implements IPlugin.LayerSelected
    End Sub

    Public Sub LayersCleared() Implements IPlugin.LayersCleared
    End Sub

    Public Sub ShapesSelected(ByVal Handle As Integer, ByVal SelectInfo As SelectInfo) Implements IPlugin.ShapesSelected
    End Sub

End Class
