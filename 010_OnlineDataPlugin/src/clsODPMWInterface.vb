Imports System.IO
Imports MapWindow.Interfaces

''' <summary>
''' The plug-in. Its menu adds online (WMS) data for the map's current view and shows the status
''' window. Each added item is fetched in the background by its clsDataFetcher, and the status
''' window puts the fetched file on the map.
''' </summary>
Public Class clsODPMWInterface
    Implements MapWindow.Interfaces.IPlugin

    Private Const MenuTop As String = "mnuOnlineData"
    Private Const MenuAddForView As String = "mnuOnlineDataAddForView"
    Private Const MenuStatus As String = "mnuOnlineDataStatus"

    Public m_MapWin As MapWindow.Interfaces.IMapWin
    Public ConfigOpts As New clsConfigOptions
    Public AddedItems As New List(Of clsLoadedItem)
    Public AddedItemsSB As New clsScreenBasedItems
    Public form_ErrorLog As frmErrorLog
    Public form_Status As frmOnlineDataStatus

    ''' <summary>
    ''' The projection the map is shown in when it differs from the project's, else "".
    ''' ScaleHintToExtents measures in it.
    ''' </summary>
    Public originalProjection As String = ""

    ''' <summary>
    ''' Temporary files no longer needed once their layer is loaded or replaced. They are deleted
    ''' when the plug-in ends.
    ''' </summary>
    Public Shared CleanupDeleteList As New List(Of String)

    Public ReadOnly Property Name() As String Implements IPlugin.Name
        Get
            Return "Online Data"
        End Get
    End Property

    Public ReadOnly Property Author() As String Implements IPlugin.Author
        Get
            Return ""
        End Get
    End Property

    Public ReadOnly Property Description() As String Implements IPlugin.Description
        Get
            Return "Adds online (WMS) data for the current view, and shows the status of each online layer."
        End Get
    End Property

    Public ReadOnly Property BuildDate() As String Implements IPlugin.BuildDate
        Get
            Return File.GetLastWriteTime(Me.GetType.Assembly.Location).ToString
        End Get
    End Property

    Public ReadOnly Property Version() As String Implements IPlugin.Version
        Get
            Return Me.GetType.Assembly.GetName.Version.ToString
        End Get
    End Property

    Public ReadOnly Property SerialNumber() As String Implements IPlugin.SerialNumber
        Get
            Return ""
        End Get
    End Property

    Public Sub Initialize(ByVal MapWin As IMapWin, ByVal ParentHandle As Integer) Implements IPlugin.Initialize
        m_MapWin = MapWin
        form_Status = New frmOnlineDataStatus(Me)
        form_ErrorLog = New frmErrorLog
        ' The fetchers and the status bar thread call these forms through clsSafeInvokeHandler.
        ' With their handles made here, those calls run on the host's thread.
        Dim handle As IntPtr = form_Status.Handle
        handle = form_ErrorLog.Handle

        m_MapWin.Menus.AddMenu(MenuTop, "", Nothing, "&Online Data")
        m_MapWin.Menus.AddMenu(MenuAddForView, MenuTop, Nothing, "&Add Online Data for the Current View")
        m_MapWin.Menus.AddMenu(MenuStatus, MenuTop, Nothing, "Online Data &Status")
    End Sub

    Public Sub Terminate() Implements IPlugin.Terminate
        m_MapWin.Menus.Remove(MenuStatus)
        m_MapWin.Menus.Remove(MenuAddForView)
        m_MapWin.Menus.Remove(MenuTop)

        For Each li As clsLoadedItem In AddedItems
            li.DataFetcher.Halt("Halted (plug-in ended)")
        Next
        ' Closing the status window also ends its status bar thread.
        form_Status.Close()
        form_Status.Dispose()
        form_ErrorLog.Dispose()

        For Each TempFile As String In CleanupDeleteList
            Try
                File.Delete(TempFile)
            Catch
            End Try
        Next
        CleanupDeleteList.Clear()
    End Sub

    Public Sub ItemClicked(ByVal ItemName As String, ByRef Handled As Boolean) Implements IPlugin.ItemClicked
        Select Case ItemName
            Case MenuAddForView
                AddOnlineDataForView()
                Handled = True
            Case MenuStatus
                form_Status.Show()
                form_Status.Activate()
                Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Makes an item for the map's current extent, sized to the map in pixels, starts its fetcher
    ''' and shows the status window.
    ''' </summary>
    Private Sub AddOnlineDataForView()
        Dim li As New clsLoadedItem
        li.FriendlyName = "Online Data " & (AddedItems.Count + 1).ToString
        li.CatalogItem = New clsCatalogItem
        li.CatalogItem.DataType = OnlineDataType.OGCWMS
        li.CatalogItem.BoundingBox = New clsBoundingBox(m_MapWin.View.Extents)

        Dim Map As AxMapWinGIS.AxMap = CType(m_MapWin.GetOCX, AxMapWinGIS.AxMap)
        li.DataFetcher = New clsDataFetcher(li, Me, Map.Width, Map.Height)
        AddedItems.Add(li)
        li.DataFetcher.Start()

        form_Status.Show()
    End Sub

    Public Sub Message(ByVal msg As String, ByRef Handled As Boolean) Implements IPlugin.Message
    End Sub

    Public Sub ProjectLoading(ByVal ProjectFile As String, ByVal SettingsString As String) Implements IPlugin.ProjectLoading
    End Sub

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

    Public Sub MapDragFinished(ByVal Bounds As Rectangle, ByRef Handled As Boolean) Implements IPlugin.MapDragFinished
    End Sub

    Public Sub LegendDoubleClick(ByVal Handle As Integer, ByVal Location As ClickLocation, ByRef Handled As Boolean) Implements IPlugin.LegendDoubleClick
    End Sub

    Public Sub LegendMouseDown(ByVal Handle As Integer, ByVal Button As Integer, ByVal Location As ClickLocation, ByRef Handled As Boolean) Implements IPlugin.LegendMouseDown
    End Sub

    Public Sub LegendMouseUp(ByVal Handle As Integer, ByVal Button As Integer, ByVal Location As ClickLocation, ByRef Handled As Boolean) Implements IPlugin.LegendMouseUp
    End Sub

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

''' <summary>
''' The screen-based online items, listed in the status window after AddedItems with their
''' ScreenBasedStatus.
''' </summary>
Public Class clsScreenBasedItems
    Public Items As New List(Of clsLoadedItem)
End Class
