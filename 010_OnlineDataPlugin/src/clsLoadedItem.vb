''' <summary>
''' One online layer: what it shows (CatalogItem), how it is loaded, the fetcher that downloads it,
''' its temporary files and, once it is on the map, its layer handle.
''' </summary>
Public Class clsLoadedItem
    Public FriendlyName As String = ""
    Public DataLoadOpt As DataLoadOption = DataLoadOption.OptimalView
    Public CatalogItem As clsCatalogItem
    Public DataFetcher As clsDataFetcher

    ''' <summary>
    ''' The status shown for a screen-based item.
    ''' </summary>
    Public ScreenBasedStatus As String = ""

    ''' <summary>
    ''' The file the fetcher downloaded last, and the one the layer was made from.
    ''' </summary>
    Public NewestTempFile As String = ""
    Public LoadedTempFile As String = ""

    ''' <summary>
    ''' -1 until the layer is on the map.
    ''' </summary>
    Public mwLayerHandle As Integer = -1

    ''' <summary>
    ''' The legend group the layer goes into; "" for the root.
    ''' </summary>
    Public TargetGroup As String = ""
    Public StartVisible As Boolean = True
    Public LockDuringUpdate As Boolean = True

    ''' <summary>
    ''' True when a newer file holds all the data, so it replaces the layer's file; False when it
    ''' only adds to it, as a supplemental layer.
    ''' </summary>
    Public NewestFileReplacesAll As Boolean = True
    Public InvisibleLayersList As New List(Of Integer)

    ''' <summary>
    ''' Layer settings saved with a project, applied when the layer is first loaded.
    ''' </summary>
    Public ProjectLoading_CustomizationsNode As System.Xml.XmlNode

    ''' <summary>
    ''' The legend's expansion box under the layer holds one line: the fetcher's status.
    ''' </summary>
    Public Sub CustomRenderHeight(ByVal Handle As Integer, ByVal Width As Integer, ByRef ItemHeight As Integer)
        ItemHeight = SystemFonts.DefaultFont.Height + 2
    End Sub

    Public Sub CustomRender(ByVal Handle As Integer, ByVal Bounds As Rectangle, ByVal G As Graphics)
        G.DrawString("Status: " & DataFetcher.GetStatus, SystemFonts.DefaultFont, Brushes.Black, Bounds.Left, Bounds.Top + 1)
    End Sub
End Class
