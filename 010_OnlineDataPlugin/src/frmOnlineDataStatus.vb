' Implements the plugin's status window and the map-side handling of downloaded online layers. A
' timer refreshes a list of loaded items from the plugin's AddedItems and AddedItemsSB
' collections, and the window's position, size and refresh interval are persisted. Background
' callers post status text through sbupdate into a keyed queue, and a worker thread drains it and
' marshals each entry onto the UI thread to manage status bar panels. DataUpdateReady either adds
' a fetched file as a new tagged layer or refreshes the existing one. GetNewODPPosition chooses
' where the layer goes, and ScaleHintToExtents turns catalog scale hints into dynamic visibility
' extents.
Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.Windows.Forms.Form
Imports System.Globalization
Imports System.IO

Imports MapWindow.Interfaces
Imports MapWinGIS
Imports MapWinGeoProc
Imports Microsoft.Win32

''' <summary>
''' Stays alive for the plugin's lifetime: user close requests only hide it, so its queue, worker
''' thread and cached status bar panels persist between showings.
''' </summary>
Public Class frmOnlineDataStatus

    Private Declare Function GetWindowDC Lib "user32" (ByVal hwnd As Integer) As Integer
    Private Declare Function GetDeviceCaps Lib "gdi32" (ByVal hDC As Integer, ByVal nIndex As Integer) As Integer

    ''' <summary>
    ''' Source of AddedItems, AddedItemsSB, ConfigOpts and the m_MapWin host used by every method
    ''' here; set once in the constructor.
    ''' </summary>
    Private m_MainPlugin As clsODPMWInterface

    ''' <summary>
    ''' Maps a caller's Long key to its newest pending StatusUpdateQueueItem, so at most one message
    ''' per key waits. It is created lazily in sbupdate, and all reads and writes in sbupdate and
    ''' the runner happen under m_UpdateQueueLock.
    ''' </summary>
    Private m_UpdateQueue As Hashtable 'of StatusUpdateQueueItem
    ''' <summary>
    ''' The single StatusUpdateQueueRunner thread. sbupdate starts a new one only when none is
    ''' alive, and FormClosing aborts it.
    ''' </summary>
    Private m_UpdateThread As System.Threading.Thread
    Private ReadOnly m_UpdateQueueLock As New Object

    ''' <summary>
    ''' Snapshot of one status update, holding the text to show and a progress percentage where
    ''' values from 1 to 99 display the progress bar.
    ''' </summary>
    Private Class StatusUpdateQueueItem
        Public msg As String = ""
        Public progress As Integer = 0
        Public Sub New(ByVal m As String, ByVal p As Integer)
            msg = m
            progress = p
        End Sub
    End Class

    ''' <summary>
    ''' Interprets the box as seconds and stores the timer interval in milliseconds, so "1.5" or
    ''' "1,5" both give 1500. A comma is turned into a point and parsed with the invariant culture,
    ''' so either decimal mark works.
    ''' </summary>
    Private Sub txtInterval_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInterval.TextChanged
        Dim TestValue As Double = 0
        ' An empty box skips both the warning and the update, which lets the user clear the field
        ' while typing.
        If Not Double.TryParse(txtInterval.Text.Replace(",", "."), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, TestValue) And txtInterval.Text <> "" Then
            MsgBox("Please enter only numbers here.", MsgBoxStyle.Information, "Invalid Time Interval")
        Else
            If IsNumeric(txtInterval.Text) Then
                UpdateTimer.Interval = CInt(Double.Parse(txtInterval.Text.Replace(",", "."), Globalization.CultureInfo.InvariantCulture) * 1000)
                Try
                    ' Failures writing the option back are ignored, so the new interval still
                    ' applies to this session.
                    m_MainPlugin.ConfigOpts.STATUSSCREENUPDATEINTERVAL = UpdateTimer.Interval
                Catch : End Try
            End If
        End If
    End Sub

    Private Sub frmOnlineDataStatus_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Restarts refreshing whenever the window regains focus, pairing with the timer being
        ' disabled in Load, Button1_Click and on hide.
        UpdateTimer.Enabled = True
    End Sub

    Private Sub frmOnlineDataStatus_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The timer is stopped and the form hidden before the close reason is checked, so a
        ' cancelled close still behaves like hiding the window.
        UpdateTimer.Enabled = False
        Me.Visible = False

        ' Only an application exit, Task Manager or Windows shutdown actually closes the form; any
        ' other reason, such as the user's close box, is cancelled.
        If e.CloseReason <> CloseReason.ApplicationExitCall And e.CloseReason <> CloseReason.TaskManagerClosing And e.CloseReason <> CloseReason.WindowsShutDown Then
            e.Cancel = True 'Prevents the user from closing the window, but allow MapWindow and Windows to do so.
        End If

        ' The worker thread is aborted on every close attempt, including cancelled ones. The next
        ' sbupdate call starts a fresh thread.
        If Not m_UpdateThread Is Nothing AndAlso m_UpdateThread.IsAlive Then
            Try
                m_UpdateThread.Abort()
            Catch : End Try
        End If
    End Sub
    Private Sub form_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        ' Geometry is written to the per-user key as the user drags, keyed by the form's Name with
        ' _x, _y, _w and _h suffixes. Load reads it back.
        Using Key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\\MapWindowODP")
            ' Skipped while hidden or minimized, so the off-screen minimized coordinates never
            ' overwrite the last real position.
            If Visible = True And Me.WindowState <> FormWindowState.Minimized Then
                Key.SetValue(Me.Name & "_x", Me.Location.X)
                Key.SetValue(Me.Name & "_y", Me.Location.Y)
                Key.SetValue(Me.Name & "_w", Me.Size.Width)
                Key.SetValue(Me.Name & "_h", Me.Size.Height)
            End If
        End Using

    End Sub
    Private Sub form_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Same persistence as form_Move, so resizing without moving also saves the new size.
        Using Key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\\MapWindowODP")
            If Visible = True And Me.WindowState <> FormWindowState.Minimized Then
                Key.SetValue(Me.Name & "_x", Me.Location.X)
                Key.SetValue(Me.Name & "_y", Me.Location.Y)
                Key.SetValue(Me.Name & "_w", Me.Size.Width)
                Key.SetValue(Me.Name & "_h", Me.Size.Height)
            End If
        End Using
    End Sub

    Public Sub New(ByVal MainPlugin As clsODPMWInterface)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.m_MainPlugin = MainPlugin

    End Sub

    ''' <summary>
    ''' Fills the list once and then leaves the timer off; VisibleChanged or Activated start it.
    ''' </summary>
    Private Sub frmOnlineDataStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateDisplay()
        UpdateTimer.Enabled = False
        Try
            ' If the key or any value is absent, a NullReferenceException lands in the empty Catch
            ' and the designer's position and size remain. Values come back as integers, so the
            ' strings are parsed with the invariant culture.
            Using Key As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\\MapWindowODP", False)
                If Key.GetValue(Me.Name & "_x").ToString <> "" And Key.GetValue(Me.Name & "_y").ToString <> "" And _
                    Key.GetValue(Me.Name & "_w").ToString <> "" And Key.GetValue(Me.Name & "_h").ToString <> "" Then
                    Me.Location = New System.Drawing.Point(CInt(Double.Parse(Key.GetValue(Me.Name & "_x").ToString, Globalization.CultureInfo.InvariantCulture)), CInt(Double.Parse(Key.GetValue(Me.Name & "_y").ToString, Globalization.CultureInfo.InvariantCulture)))
                    Me.Size = New System.Drawing.Size(CInt(Double.Parse(Key.GetValue(Me.Name & "_w").ToString, Globalization.CultureInfo.InvariantCulture)), CInt(Double.Parse(Key.GetValue(Me.Name & "_h").ToString, Globalization.CultureInfo.InvariantCulture)))
                End If
            End Using
        Catch
        End Try

        ' The stored option is in milliseconds and the box shows seconds: 2000 appears as "2".
        ' Setting Text raises txtInterval_TextChanged, which writes the same interval back.
        txtInterval.Text = (m_MainPlugin.ConfigOpts.STATUSSCREENUPDATEINTERVAL / 1000).ToString
        UpdateTimer.Interval = CInt(m_MainPlugin.ConfigOpts.STATUSSCREENUPDATEINTERVAL)
    End Sub

    Private Sub UpdateTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateTimer.Tick
        UpdateDisplay()
    End Sub

    ''' <summary>
    ''' Rebuilds the list from scratch on each tick and keeps the user's selection by matching
    ''' friendly names rather than indices, because entries can change between ticks.
    ''' </summary>
    Private Sub UpdateDisplay()
        ' Read before Items.Clear, since clearing removes the selection this depends on.
        Dim SelectedFriendlyName As String = GetSelectedFriendlyName()
        Dim NewIndex As Integer = -1
        lstOnlineLayers.Items.Clear()

        With m_MainPlugin
            ' The "(None)" placeholder has no colon, so GetSelectedFriendlyName returns "" for it
            ' and no item can match.
            If .AddedItems.Count = 0 Then
                lstOnlineLayers.Items.Add("(None)")
            Else
                For c As Integer = 0 To .AddedItems.Count - 1
                    Dim li As clsLoadedItem = .AddedItems(c)
                    ' AddedItems entries fill the list from index 0, so the loop counter c is also
                    ' the list index.
                    If li.FriendlyName = SelectedFriendlyName Then NewIndex = c

                    ' Entry format is "Name: (load option, data type). Status: text", with "  N%"
                    ' appended only when the current download percent is above zero.
                    ' GetSelectedFriendlyName and the Cancel button's enabling rely on this text.
                    lstOnlineLayers.Items.Add(li.FriendlyName & ": (" & li.DataLoadOpt.ToString & ", " & li.CatalogItem.DataType.ToString & "). Status: " & li.DataFetcher.GetStatus & IIf(li.DataFetcher.GetCurrentDLPercent > 0, "  " & li.DataFetcher.GetCurrentDLPercent.ToString & "%", ""))
                Next
            End If

            For c As Integer = 0 To .AddedItemsSB.Items.Count - 1
                Dim li As clsLoadedItem = .AddedItemsSB.Items(c)
                ' Screen-based entries follow any AddedItems rows or the "(None)" row, so the
                ' index is the current count before adding.
                If li.FriendlyName = SelectedFriendlyName Then NewIndex = lstOnlineLayers.Items.Count

                lstOnlineLayers.Items.Add(li.FriendlyName & ": " & li.ScreenBasedStatus)
            Next
        End With

        ' When no name matched, NewIndex stays -1 and the selection is cleared, which also
        ' disables Cancel through SelectedIndexChanged.
        lstOnlineLayers.SelectedIndex = NewIndex
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        UpdateTimer.Enabled = False
        Me.Visible = False
    End Sub

    Private Sub frmOnlineDataStatus_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            UpdateDisplay()
            UpdateTimer.Enabled = True
        Else
            UpdateTimer.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Freezes legend and map redraws. Callers must pair it with odpUnlockMap.
    ''' </summary>
    Public Sub odpLockMap()
        m_MainPlugin.m_MapWin.View.LockLegend()
        m_MainPlugin.m_MapWin.View.LockMap()
    End Sub

    Public Sub odpUnlockMap()
        m_MainPlugin.m_MapWin.View.UnlockLegend()
        m_MainPlugin.m_MapWin.View.UnlockMap()
    End Sub

    ''' <summary>
    ''' Can be called from any thread. A newer message for the same key replaces the pending one, so
    ''' only the latest state per key is shown. Example: posting (5, "a", 10) and then (5, "b", 40)
    ''' before the runner wakes leaves only "b" at 40.
    ''' </summary>
    Public Sub sbupdate(ByVal key As Long, ByVal msg As String, ByVal progress As Integer)
        SyncLock m_UpdateQueueLock
            If m_UpdateQueue Is Nothing Then m_UpdateQueue = New Hashtable
            If m_UpdateQueue.Contains(key) Then m_UpdateQueue.Remove(key)
            m_UpdateQueue.Add(key, New StatusUpdateQueueItem(msg, progress))
        End SyncLock

        ' The runner loop never exits by itself, so a thread is started only on first use or after
        ' FormClosing has aborted the previous one.
        If m_UpdateThread Is Nothing OrElse Not m_UpdateThread.IsAlive Then
            m_UpdateThread = New System.Threading.Thread(AddressOf StatusUpdateQueueRunner)
            m_UpdateThread.Start()
        End If
    End Sub

    ''' <summary>
    ''' Runs on the UI thread through clsSafeInvokeHandler. The two Static panels are shared across
    ''' calls on this instance, so one text panel and one progress panel at most are added to the
    ''' host status bar.
    ''' </summary>
    Public Sub _StatusUpdateQueueRunnerSafeInvoke(ByVal msg As String, ByVal progress As Integer, ByVal removeSB As Boolean, ByVal removePRG As Boolean)
        Static StatusBarProgressPanel As System.Windows.Forms.StatusBarPanel = Nothing
        Static StatusBarTextPanel As System.Windows.Forms.StatusBarPanel = Nothing

        ' The first non-empty message creates the text panel at the end of the bar; later
        ' non-empty messages just change its text.
        If StatusBarTextPanel Is Nothing And msg <> "" Then
            'Add status bar panel
            StatusBarTextPanel = m_MainPlugin.m_MapWin.StatusBar.AddPanel(msg, m_MainPlugin.m_MapWin.StatusBar.NumPanels, 400, StatusBarPanelAutoSize.Contents)
        Else
            If msg <> "" Then
                StatusBarTextPanel.Text = msg
                m_MainPlugin.m_MapWin.StatusBar.ResizeProgressBar()
            Else
                ' An empty message removes the text panel only once no further updates are queued,
                ' so a pending message does not cause it to vanish and reappear.
                If msg = "" And m_UpdateQueue.Count = 0 Then
                    m_MainPlugin.m_MapWin.StatusBar.RemovePanel(StatusBarTextPanel)
                    StatusBarTextPanel = Nothing
                End If
            End If
        End If

        'Update Progress if need be

        If progress < 100 And progress > 0 Then
            ' Progress strictly between 0 and 100 shows the bar: 50 shows it at 50, while 0 or 100
            ' fall to the removal branch below.
            If StatusBarProgressPanel Is Nothing Then
                'Add status bar panel
                StatusBarProgressPanel = m_MainPlugin.m_MapWin.StatusBar.AddPanel("", m_MainPlugin.m_MapWin.StatusBar.NumPanels, 400, StatusBarPanelAutoSize.None)
            End If
            m_MainPlugin.m_MapWin.StatusBar.ProgressBarValue = progress
            m_MainPlugin.m_MapWin.StatusBar.ResizeProgressBar()
            m_MainPlugin.m_MapWin.StatusBar.ShowProgressBar = True
        Else
            ' The progress panel is removed only when no updates are pending, so a brief 0 or 100
            ' from one key does not hide another key's bar.
            If Not StatusBarProgressPanel Is Nothing And m_UpdateQueue.Count = 0 Then
                m_MainPlugin.m_MapWin.StatusBar.RemovePanel(StatusBarProgressPanel)
                StatusBarProgressPanel = Nothing
                m_MainPlugin.m_MapWin.StatusBar.ShowProgressBar = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loops forever, about ten passes a second because of the 100 ms sleep. Each pass shows at
    ''' most one update, the pending entry with the lowest progress. Example: with {7: 80%, 9: 20%}
    ''' key 9 is shown first, and on equal progress the first one enumerated wins.
    ''' </summary>
    Public Sub StatusUpdateQueueRunner()
        Do
            Dim bestProgress As Integer = Integer.MaxValue
            Dim bestKey As Long = -1

            ' The scan and the removal below take the lock separately, but sbupdate can only
            ' replace entries, never remove a key, so bestKey is still present in the second
            ' block.
            SyncLock m_UpdateQueueLock
                Try
                    Dim enu As IDictionaryEnumerator

                    ' sbupdate adds and removes entries from another thread, so this walk holds
                    ' m_UpdateQueueLock. If the enumerator throws, the pass is dropped, and it is
                    ' retried after the sleep.
                    enu = m_UpdateQueue.GetEnumerator

                    Do While enu.MoveNext
                        If enu.Current.value.progress < bestProgress Then
                            bestProgress = enu.Current.value.progress
                            bestKey = CLng(enu.Key)
                        End If
                    Loop
                Catch ex As Exception
                    Debug.WriteLine(ex.ToString)
                    ' A failed scan skips this pass, and the same queue is retried after the
                    ' sleep.
                    bestKey = -1
                End Try
            End SyncLock

            ' bestKey stays -1 when the queue was empty, so an idle pass just sleeps.
            If bestKey > -1 Then
                Dim msg As String
                Dim progress As Integer

                SyncLock m_UpdateQueueLock
                    msg = m_UpdateQueue(bestKey).msg
                    progress = m_UpdateQueue(bestKey).progress
                    m_UpdateQueue.Remove(bestKey)
                End SyncLock

                ' The call is dispatched by method name onto the form's thread, because status bar
                ' panels belong to the UI.
                clsSafeInvokeHandler.Invoke(Me, "_StatusUpdateQueueRunnerSafeInvoke", msg, progress, (msg = "" And m_UpdateQueue.Count = 0), ((progress <= 0 Or progress >= 100) And m_UpdateQueue.Count = 0))
            End If

            Thread.Sleep(100)
        Loop

    End Sub

    ''' <summary>
    ''' Called when a fetcher has a new temporary file for an item. It adds a layer when the item
    ''' has none (mwLayerHandle is -1). Otherwise it either re-sources the existing layer or adds a
    ''' supplemental layer beside it. Finally it deletes the previously loaded file. Any exception
    ''' is sent to the plugin's error log form.
    ''' </summary>
    Public Sub DataUpdateReady(ByVal FetchingForItem As clsLoadedItem)
        Dim Locked As Boolean = False
        Try
            'Check if we already have the layer loaded.  If not, load it.
            If FetchingForItem Is Nothing Then Exit Sub
            ' Nothing is done until the fetcher has produced a file.
            If FetchingForItem.NewestTempFile = "" Then Exit Sub
            ' When locking is requested, Locked records it so the Finally block unlocks even after
            ' an exception or an early Exit Sub.
            If FetchingForItem.LockDuringUpdate Then
                m_MainPlugin.m_MapWin.View.LockLegend()
                m_MainPlugin.m_MapWin.View.LockMap()
                Locked = True
            End If

            ' Captured before LoadedTempFile is overwritten, so the cleanup at the end deletes the
            ' file that was showing before this update.
            Dim OldTempFile As String = FetchingForItem.LoadedTempFile

            If FetchingForItem.mwLayerHandle = -1 Then
                Dim NewTempFile As String = FetchingForItem.NewestTempFile
                ' Non-shapefile data is loaded from a fresh copy, together with its world file.
                ' The originals and the copies are all queued in CleanupDeleteList.
                If Not NewTempFile.EndsWith(".shp") Then
                    clsODPMWInterface.CleanupDeleteList.Add(FetchingForItem.NewestTempFile)

                    NewTempFile = clsDataFetcher.GetTempFile(System.IO.Path.GetExtension(FetchingForItem.NewestTempFile))

                    ' The world file extension takes the first and last letters of a three-letter
                    ' extension and adds "w": ".png" becomes ".pgw" and ".tif" becomes ".tfw".
                    Dim OldTempSLD As String = System.IO.Path.GetDirectoryName(FetchingForItem.NewestTempFile) & "\" & System.IO.Path.GetFileNameWithoutExtension(FetchingForItem.NewestTempFile) & "." & FetchingForItem.NewestTempFile.Substring(FetchingForItem.NewestTempFile.Length - 3, 1) & FetchingForItem.NewestTempFile.Substring(FetchingForItem.NewestTempFile.Length - 1) & "w"
                    clsODPMWInterface.CleanupDeleteList.Add(OldTempSLD)

                    Dim NewTempSLD As String = System.IO.Path.GetDirectoryName(NewTempFile) & "\" & System.IO.Path.GetFileNameWithoutExtension(NewTempFile) & "." & NewTempFile.Substring(NewTempFile.Length - 3, 1) & NewTempFile.Substring(NewTempFile.Length - 1) & "w"

                    clsODPMWInterface.CleanupDeleteList.Add(NewTempSLD)
                    ' Copying the world file first gives the copied image its georeferencing when
                    ' Layers.Add opens it. A missing world file throws here and is logged by the
                    ' outer Catch.
                    File.Copy(OldTempSLD, NewTempSLD)

                    clsODPMWInterface.CleanupDeleteList.Add(NewTempFile)
                    File.Copy(FetchingForItem.NewestTempFile, NewTempFile)
                End If

                Dim NewTempFilePosition As Single
                Dim NewTempFileGroupHandle As Integer
                GetNewODPPosition(FetchingForItem, NewTempFilePosition, NewTempFileGroupHandle)

                ' Loaded under the item's friendly name, then moved to the slot GetNewODPPosition
                ' computed.
                Dim lyr As MapWindow.Interfaces.Layer = m_MainPlugin.m_MapWin.Layers.Add(NewTempFile, FetchingForItem.FriendlyName)
                lyr.MoveTo(NewTempFilePosition, NewTempFileGroupHandle)
                ' The "ODP" tag is how GetNewODPPosition later finds this plugin's layers to place
                ' new ones after them.
                lyr.Tag = "ODP"
                If Not FetchingForItem Is Nothing AndAlso Not FetchingForItem.CatalogItem Is Nothing Then
                    lyr.ExpansionBoxForceAllowed = True
                    lyr.ExpansionBoxCustomHeightFunction = New LegendControl.ExpansionBoxCustomHeight(AddressOf FetchingForItem.CustomRenderHeight)
                    lyr.ExpansionBoxCustomRenderFunction = New LegendControl.ExpansionBoxCustomRenderer(AddressOf FetchingForItem.CustomRender)
                End If
                lyr.UseTransparentColor = True
                lyr.ImageTransparentColor = Color.White
                FetchingForItem.mwLayerHandle = lyr.Handle
                ' Kept out of saved projects; the plugin restores these layers through
                ' ProjectLoading_CustomizationsNode.
                lyr.SkipOverDuringSave = True
                ' Records the fetcher's file, not the copy, so the next update deletes that file
                ' as OldTempFile.
                FetchingForItem.LoadedTempFile = FetchingForItem.NewestTempFile

                If Not FetchingForItem.StartVisible Then
                    lyr.Visible = False
                Else
                    lyr.Visible = True
                    'Zoom correctly if the scalehint option is set.
                    If Not FetchingForItem Is Nothing AndAlso Not FetchingForItem.CatalogItem Is Nothing Then
                        ' Scale hints are used when either bound is non-zero and the maximum is
                        ' below 9999999. Example: min 0 and max 5000 qualifies, while max 9999999
                        ' does not.
                        Dim UseScaleHintMax As Boolean = (FetchingForItem.CatalogItem.ScaleHintMin <> 0 Or FetchingForItem.CatalogItem.ScaleHintMax <> 0) And FetchingForItem.CatalogItem.ScaleHintMax < 9999999

                        If UseScaleHintMax Then
                            Dim Extents As MapWinGIS.Extents = New MapWinGIS.Extents()
                            Extents.SetBounds(m_MainPlugin.m_MapWin.View.Extents.xMin, m_MainPlugin.m_MapWin.View.Extents.yMin, m_MainPlugin.m_MapWin.View.Extents.zMin, m_MainPlugin.m_MapWin.View.Extents.xMax, m_MainPlugin.m_MapWin.View.Extents.yMax, m_MainPlugin.m_MapWin.View.Extents.zMax)
                            ' The current view extents are copied into a new Extents before
                            ' conversion, and the map control's pixel width and height set how
                            ' large the visible area is.
                            lyr.DynamicVisibilityExtents = ScaleHintToExtents(Val(FetchingForItem.CatalogItem.ScaleHintMax), Extents, CType(m_MainPlugin.m_MapWin.GetOCX, AxMapWinGIS.AxMap).Width, CType(m_MainPlugin.m_MapWin.GetOCX, AxMapWinGIS.AxMap).Height)

                            lyr.UseDynamicVisibility = True
                        End If
                        m_MainPlugin.m_MapWin.RefreshDynamicVisibility()
                    End If
                End If
                ' Tells other plugins the new layer's handle.
                m_MainPlugin.m_MapWin.Plugins.BroadcastMessage("ODP_Added_WMS_Layer " & lyr.Handle.ToString)

                'Check to see if we need to load layer settings for the layer.
                If Not FetchingForItem.ProjectLoading_CustomizationsNode Is Nothing Then
                    ' Saved layer settings from a project being loaded are applied once and then
                    ' cleared, so later refreshes do not reapply them.
                    clsLayerCustomizationsXML.LoadLayerCustomizations(FetchingForItem.ProjectLoading_CustomizationsNode, lyr.Handle, m_MainPlugin)
                    FetchingForItem.ProjectLoading_CustomizationsNode = Nothing
                End If

                ' When this is the only layer, the view zooms to the catalog bounding box, if the
                ' catalog item has one.
                If m_MainPlugin.m_MapWin.Layers.NumLayers = 1 Then
                    If Not FetchingForItem.CatalogItem.BoundingBox Is Nothing Then
                        m_MainPlugin.m_MapWin.View.Extents = FetchingForItem.CatalogItem.BoundingBox.ToMWExtents
                    End If
                End If

            Else

                ' Stops when the tracked layer has been removed from the map.
                If m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle) Is Nothing Then Exit Sub

                Dim LyrVisible As Boolean = False
                If m_MainPlugin.m_MapWin.Layers.IsValidHandle(FetchingForItem.mwLayerHandle) Then
                    'If the layer being tracked has already been replaced, its handle is no longer valid
                    'and we don't need to do anything anway.
                    LyrVisible = m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).Visible
                End If

                ' Replace-all data swaps the file under the existing layer, so its handle,
                ' position and settings stay. The old file is queued for cleanup.
                If FetchingForItem.NewestFileReplacesAll Then
                    clsODPMWInterface.CleanupDeleteList.Add(m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).FileName)
                    m_MainPlugin.m_MapWin.GetOCX.ReSourceLayer(FetchingForItem.mwLayerHandle, FetchingForItem.NewestTempFile)
                    m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).ImageTransparentColor = Color.White
                Else
                    'Position the new layer in the right position
                    Dim NewTempFilePosition As Single
                    Dim NewTempFileGroupHandle As Integer
                    GetNewODPPosition(FetchingForItem, NewTempFilePosition, NewTempFileGroupHandle)
                    ' Additional data is layered on top of the tracked layer at the same position.
                    ' Its handle is recorded in InvisibleLayersList.
                    Dim lyr As MapWindow.Interfaces.Layer = m_MainPlugin.m_MapWin.Layers.Add(FetchingForItem.NewestTempFile, "(Supplemental Data)", False)
                    lyr.MoveTo(NewTempFilePosition, NewTempFileGroupHandle)
                    lyr.Tag = "ODP"

                    If Not m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).Visible Then lyr.Visible = False

                    lyr.ExpansionBoxForceAllowed = True
                    lyr.ExpansionBoxCustomHeightFunction = New LegendControl.ExpansionBoxCustomHeight(AddressOf FetchingForItem.CustomRenderHeight)
                    lyr.ExpansionBoxCustomRenderFunction = New LegendControl.ExpansionBoxCustomRenderer(AddressOf FetchingForItem.CustomRender)
                    lyr.SkipOverDuringSave = True

                    lyr.Visible = LyrVisible
                    ' Removes the "(loading) " marker from the name if the host added it.
                    lyr.Name = lyr.Name.Replace("(loading) ", "")
                    lyr.ImageTransparentColor = Color.White
                    lyr.UseTransparentColor = True

                    'Take all project settings from the old layer and apply them to the new one
                    'This will overwrite all project settings for the new layer, of course.
                    If FetchingForItem.NewestTempFile.ToLower.EndsWith(".shp") Then
                        lyr.ColoringScheme = m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).ColoringScheme
                        lyr.Color = m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).Color
                        lyr.DrawFill = m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).DrawFill
                        lyr.Expanded = m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).Expanded
                        lyr.FillStipple = m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).FillStipple
                        lyr.Icon = m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).Icon

                        lyr.LabelsOffset = m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).LabelsOffset
                        lyr.LabelsScale = m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).LabelsScale
                        lyr.LabelsShadow = m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).LabelsShadow
                        lyr.LabelsShadowColor = m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).LabelsShadowColor
                        lyr.LabelsVisible = m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).LabelsVisible
                        lyr.LineOrPointSize = m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).LineOrPointSize
                        lyr.LineSeparationFactor = m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).LineSeparationFactor
                        lyr.LineStipple = m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).LineStipple
                        lyr.OutlineColor = m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).OutlineColor
                        lyr.UseLabelCollision = m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).UseLabelCollision
                        lyr.UserLineStipple = m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).UserLineStipple
                        If Not m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).UserPointType Is Nothing Then
                            lyr.UserPointType = m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).UserPointType
                        End If

                        ' Copying dynamic visibility can throw, and failures are ignored so the
                        ' rest of the update proceeds.
                        Try
                            lyr.UseDynamicVisibility = m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).UseDynamicVisibility
                            lyr.DynamicVisibilityExtents = m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).DynamicVisibilityExtents
                        Catch : End Try

                        Try
                            ' Copies every custom point image by index. A failure stops copying
                            ' but does not abort the update.
                            For q As Integer = 0 To CType(m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).UserPointImageListCount - 1, Integer)

                                lyr.UserPointImageListAdd(m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).UserPointImageListItem(q))
                            Next
                        Catch
                        End Try
                    End If

                    FetchingForItem.InvisibleLayersList.Add(lyr.Handle)
                End If
            End If

            ' Deletes the file shown before this update and, for shapefiles, its .shx and .dbf.
            ' Failures are ignored, because files also queued in CleanupDeleteList are removed
            ' later.
            If OldTempFile.Trim <> "" Then
                Try
                    File.Delete(OldTempFile)
                    If OldTempFile.ToLower.EndsWith(".shp") Then
                        File.Delete(Path.ChangeExtension(OldTempFile, ".shx"))
                        File.Delete(Path.ChangeExtension(OldTempFile, ".dbf"))
                    End If
                Catch ex As Exception
                    'The old temp file couldn't be deleted without exceptions.
                    'We'll just try again sometime later - not a big deal if we don't so long as it happens
                    'at some time or other.
                End Try
            End If
        Catch ex As Exception
            clsSafeInvokeHandler.Invoke(m_MainPlugin.form_ErrorLog, "Add", ex)
        Finally
            If Locked Then
                m_MainPlugin.m_MapWin.View.UnlockLegend()
                m_MainPlugin.m_MapWin.View.UnlockMap()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Outputs the global or group position and the group handle for an item's layer. An item that
    ''' already has a layer gets that layer's own GlobalPosition with group 0, with no increment. A
    ''' new item goes one past the highest-positioned ODP-tagged layer, either at the root or inside
    ''' its named target group.
    ''' </summary>
    Private Sub GetNewODPPosition(ByVal FetchingForItem As clsLoadedItem, ByRef newPosition As Single, ByRef groupHandle As Integer)
        newPosition = -1
        groupHandle = -1

        If FetchingForItem.mwLayerHandle <> -1 Then
            'Find out the Position of the item being updated, and use that postion for our new layer.
            newPosition = m_MainPlugin.m_MapWin.Layers.Item(FetchingForItem.mwLayerHandle).GlobalPosition
            groupHandle = 0
        Else
            'Then Item hasn't been added yet.  Check to see where it is supposed to go - either
            'in a specified group, or at the bottom of the legend.
            If FetchingForItem.TargetGroup = "" Then
                'Put it in the root node, at the bottom of all items added already with ODP.  If no items were added,
                'put it at the bottom of the legend.
                Dim newLayerHandle As Integer
                groupHandle = 0
                ' Runs to NumLayers inclusive; indices with no valid handle are skipped by
                ' IsValidHandle.
                For nextLayerIndex As Integer = 0 To m_MainPlugin.m_MapWin.Layers.NumLayers
                    newLayerHandle = m_MainPlugin.m_MapWin.Layers.GetHandle(nextLayerIndex)
                    If Not m_MainPlugin.m_MapWin.Layers.IsValidHandle(newLayerHandle) Then Continue For
                    If m_MainPlugin.m_MapWin.Layers.Item(newLayerHandle).Tag.Contains("ODP") Then
                        ' Finds the highest GlobalPosition among ODP layers. Example: ODP layers
                        ' at 2 and 5 give 5, which becomes 6 after the final increment; with no
                        ' ODP layers, -1 becomes 0.
                        If m_MainPlugin.m_MapWin.Layers.Item(newLayerHandle).GlobalPosition > newPosition Then
                            newPosition = m_MainPlugin.m_MapWin.Layers.Item(newLayerHandle).GlobalPosition
                        End If
                    End If
                Next
            Else
                'Put it in the group that is named properly.
                'Check to a group with the proper name already exists.
                'If it does, first get the position of the last ODP Item put in that group.
                'If it does not exist, create a new group at the top of the legend.

                Dim TargetGroup As LegendControl.Group = Nothing
                ' The first group whose text equals TargetGroup is used.
                For g As Integer = 0 To m_MainPlugin.m_MapWin.Layers.Groups.Count - 1
                    TargetGroup = m_MainPlugin.m_MapWin.Layers.Groups.Item(g)
                    If TargetGroup.Text = FetchingForItem.TargetGroup Then
                        groupHandle = TargetGroup.Handle
                        Exit For
                    End If
                Next
                If groupHandle = -1 Then
                    'The group doesn't exist yet.  Make a new group.
                    groupHandle = m_MainPlugin.m_MapWin.Layers.Groups.Add(FetchingForItem.TargetGroup)
                Else
                    'The group exists, find the position in the group to put the layer
                    Dim newLayerHandle As Integer
                    For nextLayerIndex As Integer = 0 To m_MainPlugin.m_MapWin.Layers.NumLayers
                        newLayerHandle = m_MainPlugin.m_MapWin.Layers.GetHandle(nextLayerIndex)
                        If Not m_MainPlugin.m_MapWin.Layers.IsValidHandle(newLayerHandle) Then Continue For

                        If m_MainPlugin.m_MapWin.Layers.Item(newLayerHandle).Tag.Contains("ODP") And _
                            m_MainPlugin.m_MapWin.Layers.Item(newLayerHandle).GroupHandle = groupHandle Then
                            ' Inside an existing group, GroupPosition is compared rather than
                            ' GlobalPosition, so the result is relative to that group.
                            If m_MainPlugin.m_MapWin.Layers.Item(newLayerHandle).GroupPosition > newPosition Then
                                newPosition = m_MainPlugin.m_MapWin.Layers.Item(newLayerHandle).GroupPosition
                            End If

                        End If
                    Next
                End If
                'Now we have the new group handle.
            End If
            'Now we have the new group handle and the New Position.
            newPosition = newPosition + 1 'Since we found the last one, go one further so we don't overwrite theirs.
        End If
    End Sub

    ''' <summary>
    ''' Builds extents centred on InitialExtents whose size comes from ScaleHint and the map's pixel
    ''' dimensions, in the project projection's units. The work is done in meters: the corners are
    ''' multiplied by ConvFactor, sized, then divided back.
    ''' </summary>
    Public Function ScaleHintToExtents(ByVal ScaleHint As Double, _
                                        ByVal InitialExtents As MapWinGIS.Extents, _
                                        ByVal mapWidth As Double, _
                                        ByVal mapHeight As Double) As MapWinGIS.Extents

        'this conversion happens fine in proj4 and in coord
        Dim UseCorners As Boolean = True
        Dim Xdist As Double, ydist As Double, ConvFactor As Double
        ' Both are proj4 strings. The checks below look for "proj=longlat", "to_meter=" and
        ' "units=" tokens in them.
        Dim cMapProjection As String = m_MainPlugin.m_MapWin.Project.ProjectProjection
        Dim cOrigProjection As String = m_MainPlugin.originalProjection

        Dim newExtents As MapWinGIS.Extents = New MapWinGIS.Extents
        Dim origExtents As MapWinGIS.Extents = New MapWinGIS.Extents
        Dim x As Double = InitialExtents.xMin
        Dim y As Double = InitialExtents.yMin
        Dim x2 As Double = InitialExtents.xMax
        Dim y2 As Double = InitialExtents.yMax

        'note that project projection is what we want to calculate the scalehint in.
        'the displayed original projection will be converted to the project projection
        ConvFactor = 1
        If cMapProjection.Contains("proj=longlat") Then
            If UseCorners Then
                ' With UseCorners set, geographic projections use about 111195 meters per degree
                ' instead of reprojecting.
                ConvFactor = 111195
            Else
                If cOrigProjection = "" OrElse cOrigProjection.Contains("proj=longlat") Then
                    Debug.WriteLine("XXX: ScaleHintToExtents exception 1" & vbCrLf & "Projection: " & cMapProjection & vbCrLf & "Original projection: " & cOrigProjection)
                    ConvFactor = 111195   'approximate conversion factor to calc degrees from meters.
                Else
                    SpatialReference.ProjectPoint(x, y, cMapProjection, cOrigProjection)
                    SpatialReference.ProjectPoint(x2, y2, cMapProjection, cOrigProjection)
                    If cOrigProjection.Contains("to_meter=") Then
                        Dim MToMeterPos As Integer = cOrigProjection.IndexOf("to_meter=")
                        Dim ValueEndPos As Integer = MToMeterPos + cOrigProjection.Substring(MToMeterPos).IndexOf(" ")
                        ' Reads the value between "to_meter=" (9 characters) and the next space,
                        ' so "+to_meter=0.3048 +no_defs" gives 0.3048.
                        ConvFactor = Val(cOrigProjection.Substring(MToMeterPos + 9, ValueEndPos - MToMeterPos - 9))
                    ElseIf cOrigProjection.Contains("units=m") Then
                        ConvFactor = 1
                    ElseIf cOrigProjection.Contains("units=ft") Then
                        ConvFactor = 0.3048
                    ElseIf cOrigProjection.Contains("units=us-ft") Then
                        ConvFactor = 0.3048006096012192
                    Else
                        Debug.WriteLine("XXX: ScaleHintToExtents exception 2" & vbCrLf & "Projection: " & cMapProjection & vbCrLf & "Original projection: " & cOrigProjection)
                        ConvFactor = 1
                    End If
                End If
            End If
        Else
            'meters, ft, other feet
            If cMapProjection.Contains("to_meter=") Then
                Dim mtoMeterPos As Integer = cMapProjection.IndexOf("to_meter=")
                Dim ValueEndPos As Integer = mtoMeterPos + cMapProjection.Substring(mtoMeterPos).IndexOf(" ")
                ' Same parsing against the project projection. When no units token is present,
                ' ConvFactor stays 1 and the extents are treated as meters.
                ConvFactor = Val(cMapProjection.Substring(mtoMeterPos + 9, ValueEndPos - mtoMeterPos - 9))
            ElseIf cMapProjection.Contains("units=m") Then
                'nothing
            ElseIf cMapProjection.Contains("units=ft") Then
                ConvFactor = 0.3048
            ElseIf cMapProjection.Contains("units=us-ft") Then
                ConvFactor = 0.3048006096012192
            Else
                Debug.WriteLine("XXX: ScaleHintToExtents exception 3" & vbCrLf & "Projection: " & cMapProjection & vbCrLf & "Original projection: " & cOrigProjection)
            End If
        End If

        'note here that the view extents are kept as project projection and
        'converted for display
        x *= ConvFactor
        y *= ConvFactor
        x2 *= ConvFactor
        y2 *= ConvFactor

        If UseCorners Then
            ' With UseCorners, ScaleHint is treated as the diagonal per pixel, so each axis gets
            ' ScaleHint divided by about √2. Example: 1414 gives 1000 meters per pixel on each
            ' axis.
            xdist = ScaleHint / 1.414
            ydist = xdist
        Else
            'this says given the initial extents and current map window size, what size extents are necessary for the width
            Dim InExcessOfXDimension As Double = ((y2 - y) / mapHeight) / ((x2 - x) / mapWidth)
            'the following calculations assume that the scalhint is for the X dimension
            'determine x length; 

            xdist = ScaleHint / System.Math.Sqrt(1 + (InExcessOfXDimension ^ 2))
            'determine y length
            ydist = (ScaleHint * InExcessOfXDimension) / System.Math.Sqrt(1 + (InExcessOfXDimension ^ 2))
        End If

        ' Pixel counts times per-pixel distance give the ground size. An 800 x 600 map at 1000
        ' m/pixel yields 800000 by 600000 meters.
        Dim deltaX As Double = mapWidth * xdist
        Dim deltaY As Double = mapHeight * ydist

        'calculate new extents based on new x, y pairs
        Dim cX As Double = (x2 + x) / 2
        ' The centre is taken in scaled units and scaled back below, so it stays where it was in
        ' the original view.
        Dim cY As Double = (y2 + y) / 2
        x = cX - (deltaX / 2)
        y = cY - (deltaY / 2)
        x2 = cX + (deltaX / 2)
        y2 = cY + (deltaY / 2)

        ' Back to projection units. In longlat, the example above becomes about 7.19 by 5.40
        ' degrees around the view centre.
        x /= ConvFactor
        y /= ConvFactor
        x2 /= ConvFactor
        y2 /= ConvFactor
        If Not UseCorners AndAlso cMapProjection.Contains("proj=longlat") AndAlso cOrigProjection <> "" AndAlso Not cOrigProjection.Contains("proj=longlat") Then
            SpatialReference.ProjectPoint(x, y, cOrigProjection, cMapProjection)
            SpatialReference.ProjectPoint(x2, y2, cOrigProjection, cMapProjection)
        End If
        ' z is set to 0 on both corners, which is fine for 2D visibility extents.
        origExtents.SetBounds(x, y, 0, x2, y2, 0)
        Return origExtents

    End Function

    Public Function ScaleToExtentsWRONG(ByVal NewScale As String, ByVal InitialExtents As MapWinGIS.Extents, ByVal mapWidth As Double) As MapWinGIS.Extents
        Dim ptExt As MapWinGIS.Point = New MapWinGIS.Point
        If IsNumeric(NewScale) = False Then
            Return InitialExtents
        End If
        Dim lngDesktopDC As IntPtr = GetWindowDC(0)
        Dim dblDPI As Double = GetDeviceCaps(lngDesktopDC, 88) / 0.0254

        'get new scale, to calculate different extents for view
        Dim dblNewScale As Double
        Dim mapScale As Double

        ptExt.x = (InitialExtents.xMax + InitialExtents.xMin) / 2
        ptExt.y = (InitialExtents.yMax + InitialExtents.yMin) / 2
        dblNewScale = Val(NewScale)

        mapScale = dblNewScale / dblDPI

        Dim NewMapWidth As Double = mapWidth * mapScale
        Dim NewMapHeight As Double = (InitialExtents.yMax - InitialExtents.yMin) * NewMapWidth / (InitialExtents.xMax - InitialExtents.xMin)


        Dim ext As MapWinGIS.Extents = New MapWinGIS.Extents
        ext.SetBounds(ptExt.x - (NewMapWidth / 2), ptExt.y - (NewMapHeight / 2), 0, _
                    ptExt.x + (NewMapWidth / 2), ptExt.y + (NewMapHeight / 2), 0)
        Return ext
    End Function

    ''' <summary>
    ''' Cancel is enabled for any selected row whose text lacks "all data loaded" or "halted",
    ''' case-insensitive. That includes "(None)", where btnCancel_Click finds no matching name and
    ''' does nothing.
    ''' </summary>
    Private Sub lstOnlineLayers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstOnlineLayers.SelectedIndexChanged
        If lstOnlineLayers.SelectedIndex = -1 Then
            btnCancel.Enabled = False
        ElseIf Not lstOnlineLayers.Items(lstOnlineLayers.SelectedIndex).ToString.ToLower.Contains("all data loaded") And Not lstOnlineLayers.Items(lstOnlineLayers.SelectedIndex).ToString.ToLower.Contains("halted") Then
            btnCancel.Enabled = True
        Else
            btnCancel.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Searches only AddedItems, so selecting a screen-based row halts nothing. The first item
    ''' whose friendly name matches is halted with a status string that SelectedIndexChanged
    ''' recognizes as halted.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Dim SelectedFriendlyName As String = GetSelectedFriendlyName()

        With m_MainPlugin
            For c As Integer = 0 To .AddedItems.Count - 1
                Dim li As clsLoadedItem = .AddedItems(c)
                If li.FriendlyName = SelectedFriendlyName Then
                    li.DataFetcher.Halt("Halted (on command)")
                    btnCancel.Enabled = False
                    Exit For
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Returns the text before the first colon of the selected row, which is the friendly name in
    ''' both row formats UpdateDisplay writes.
    ''' </summary>
    Private Function GetSelectedFriendlyName() As String
        'When called, this routine will return a string that contains
        'only the friendly name of the selected name in the lstOnliveLayers Listbox.
        'It returns a zero length string if the listbox is empty
        'Or no item is selected.

        If lstOnlineLayers.SelectedIndex = -1 Then
            Return ""
        ElseIf lstOnlineLayers.Items(lstOnlineLayers.SelectedIndex).ToString.IndexOf(":") = -1 Then
            Return ""
        Else
            Return lstOnlineLayers.Items(lstOnlineLayers.SelectedIndex).ToString.Substring(0, lstOnlineLayers.Items(lstOnlineLayers.SelectedIndex).ToString.IndexOf(":"))
        End If

    End Function

End Class
