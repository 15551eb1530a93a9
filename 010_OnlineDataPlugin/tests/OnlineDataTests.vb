Imports System.Drawing
Imports System.Globalization
Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions

''' <summary>
''' Each test runs the plug-in in the host stand-in against the index and WMS stand-in, started on
''' a free port with a catalog of its own. DataUpdateReady's world-file paths need MONO_IOMAP=all.
''' </summary>
Public Class OnlineDataTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own temporary catalog file, so tests share no products; Dispose
    ''' deletes it.
    ''' </summary>
    Private ReadOnly mCatalog As String = Path.GetTempFileName
    Private ReadOnly mHost As New Host.MainForm
    Private ReadOnly mPlugin As New clsODPMWInterface
    Private mService As HttpListener

    Public Sub New()
        File.WriteAllLines(mCatalog, {
            String.Join(vbTab, "10", "0", "0", "-125", "24", "-66", "50", "conus", "Tan"),
            String.Join(vbTab, "50", "1414", "100", "-110", "35", "-100", "45", "west", "SteelBlue"),
            String.Join(vbTab, "99", "0", "0", "0", "0", "10", "10", "elsewhere", "Red")})
        mHost.AddPlugin(mPlugin)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Terminate runs before the host is disposed, because it removes its menus through the
        ' host and halts the fetchers.
        mPlugin.Terminate()
        mHost.Dispose()
        If mService IsNot Nothing Then mService.Close()
        File.Delete(mCatalog)
    End Sub

    ''' <summary>
    ''' Points the plug-in at a free port, where the stand-in answers unless NotRunning.
    ''' </summary>
    Private Sub StartService(ByVal BytesPerSecond As Integer, Optional ByVal NotRunning As Boolean = False)
        Dim Probe As New TcpListener(IPAddress.Loopback, 0)
        Probe.Start()
        Dim Port As Integer = CType(Probe.LocalEndpoint, IPEndPoint).Port
        Probe.Stop()
        If Not NotRunning Then mService = ErosService.Program.Start(Port, mCatalog, BytesPerSecond)
        ' This is set before any item is added, because each fetch builds its Index_Service_SOAP
        ' only after that.
        Global.OnlineDataPlugin.My.MySettings.Default("OnlineDataPlugin_gov_usgs_cr_ags_Index_Service_SOAP") = "http://127.0.0.1:" & Port & "/Index_Service_SOAP.asmx"
    End Sub

    ''' <summary>
    ''' Moves the view to the box and clicks the menu item that adds online data for it.
    ''' </summary>
    Private Function AddForView(ByVal xMin As Double, ByVal yMin As Double, ByVal xMax As Double, ByVal yMax As Double) As clsLoadedItem
        Dim View As New MapWinGIS.Extents
        View.SetBounds(xMin, yMin, 0, xMax, yMax, 0)
        mHost.View.Extents = View
        ' AddOnlineDataForView appends the item before it returns, so the last entry is the one
        ' just made.
        mHost.ItemClicked("mnuOnlineDataAddForView")
        Return mPlugin.AddedItems(mPlugin.AddedItems.Count - 1)
    End Function

    ''' <summary>
    ''' Runs the window messages (the status window's timer, the fetchers' calls) until Condition
    ''' holds, for 20 seconds at most.
    ''' </summary>
    Private Shared Function WaitFor(ByVal Condition As Func(Of Boolean)) As Boolean
        Dim Deadline As Date = Date.Now.AddSeconds(20)
        Do Until Condition() OrElse Date.Now > Deadline
            ' A fetcher's call through clsSafeInvokeHandler waits for the forms' thread to take
            ' its message, so without DoEvents neither the layer nor the status would appear.
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        ' The condition is checked once more, so one met right at the deadline still passes.
        Return Condition()
    End Function

    Private Function StatusLine(ByVal Index As Integer) As String
        Dim List As ListBox = CType(mPlugin.form_Status.Controls("lstOnlineLayers"), ListBox)
        Return If(Index < List.Items.Count, List.Items(Index).ToString, "")
    End Function

    <Fact>
    Public Sub AddingDataForTheViewLoadsTheHeaviestProductAsAnImageOverTheView()
        StartService(0)
        ' This box meets the conus and west rows but not elsewhere; west's weight of 50 beats 10,
        ' so the west product is loaded.
        Dim Item As clsLoadedItem = AddForView(-108, 38, -104, 41)
        Dim Box As MapWinGIS.Extents = mHost.View.Extents

        Assert.True(WaitFor(Function() mHost.Layers.NumLayers = 1))
        Dim Lyr As MapWindow.Interfaces.Layer = mHost.Layers(mHost.Layers.GetHandle(0))
        Assert.Equal({"Online Data 1", "ODP", "Image"}, {Lyr.Name, Lyr.Tag, Lyr.LayerType.ToString})
        Assert.Equal(Lyr.Handle, Item.mwLayerHandle)

        Dim Map As AxMapWinGIS.AxMap = CType(mHost.GetOCX, AxMapWinGIS.AxMap)
        Dim Image As Bitmap = CType(Lyr.GetObject, Bitmap)
        Assert.Equal(New Size(Map.Width, Map.Height), Image.Size)
        ' SteelBlue is the west row's colour, which shows that the heavier product was fetched.
        Assert.Equal(Color.SteelBlue.ToArgb, Image.GetPixel(0, 0).ToArgb)

        Dim World() As Double = Array.ConvertAll(File.ReadAllLines(Path.ChangeExtension(Lyr.FileName, ".pgw")), Function(l) Double.Parse(l, CultureInfo.InvariantCulture))
        ' The world file holds pixel width, two zeros, negative pixel height, then the centre of
        ' the top left pixel. Since World(3) is -PixelY, World(5) - World(3)/2 = yMax - PixelY/2 +
        ' PixelY/2 = yMax.
        Assert.Equal(Box.xMin, World(4) - World(0) / 2, 6)
        Assert.Equal(Box.yMax, World(5) - World(3) / 2, 6)
        Assert.Equal(Box.xMax, Box.xMin + World(0) * Image.Width, 6)
        Assert.Equal(Box.yMin, Box.yMax + World(3) * Image.Height, 6)

        ' The product's zoom-out scale, 1414 m across a pixel's diagonal, sizes the layer's visible
        ' extents on the longlat map: 1000 m a pixel, at 111195 m a degree.
        Assert.True(Lyr.UseDynamicVisibility)
        Dim Visible As MapWinGIS.Extents = Lyr.DynamicVisibilityExtents
        ' With a 500-pixel-wide map, this is 500 × 1000 / 111195, about 4.4966 degrees.
        Assert.Equal(Map.Width * 1000 / 111195, Visible.xMax - Visible.xMin, 6)
        Assert.Equal((Box.xMin + Box.xMax) / 2, (Visible.xMin + Visible.xMax) / 2, 6)

        Assert.True(WaitFor(Function() StatusLine(0) = "Online Data 1: (OptimalView, OGCWMS). Status: All data loaded  100%"), StatusLine(0))
    End Sub

    <Fact>
    Public Sub CancelHaltsTheSelectedItemOnlyAndTheListShowsEachStatusAndPercent()
        StartService(1000)
        Dim First As clsLoadedItem = AddForView(-108, 38, -104, 41)
        Dim Second As clsLoadedItem = AddForView(-108, 38, -104, 41)
        Assert.True(WaitFor(Function() Second.DataFetcher.GetCurrentDLPercent > 0 And StatusLine(1) <> ""))

        Dim Cancel As Button = CType(mPlugin.form_Status.Controls("btnCancel"), Button)
        CType(mPlugin.form_Status.Controls("lstOnlineLayers"), ListBox).SelectedIndex = 1
        Assert.True(Cancel.Enabled)
        Cancel.PerformClick()
        ' Halt sets the status at once, so no wait is needed here.
        Assert.Equal("Halted (on command)", Second.DataFetcher.GetStatus)
        Assert.False(Cancel.Enabled)

        Assert.True(WaitFor(Function() Regex.IsMatch(StatusLine(0), "^Online Data 1: \(OptimalView, OGCWMS\)\. Status: Downloading  \d+%$") And _
                                     Regex.IsMatch(StatusLine(1), "^Online Data 2: \(OptimalView, OGCWMS\)\. Status: Halted \(on command\)  \d+%$")), StatusLine(0) & " / " & StatusLine(1))

        ' Both downloads began together, so the second would be in by now had it gone on.
        Assert.True(WaitFor(Function() mHost.Layers.NumLayers = 1))
        ' The extra 1.5 seconds keep the message loop running, so a late DataUpdateReady for the
        ' second item would have added a layer.
        Dim Later As Date = Date.Now.AddSeconds(1.5)
        WaitFor(Function() Date.Now > Later)
        Assert.Equal(1, mHost.Layers.NumLayers)
        Assert.Equal("Online Data 1", mHost.Layers(mHost.Layers.GetHandle(0)).Name)
        ' A halted download deletes its image and never sets NewestTempFile, so it stays "".
        Assert.Equal("", Second.NewestTempFile)
        Assert.Equal(-1, Second.mwLayerHandle)
    End Sub

    <Fact>
    Public Sub AViewWithNoProductLoadsNothingAndSaysSo()
        StartService(0)
        ' No catalog row meets this box: conus, west and elsewhere end at x -66, -100 and 10, all
        ' below the view's 100.
        Dim Item As clsLoadedItem = AddForView(100, -50, 110, -40)

        Assert.True(WaitFor(Function() StatusLine(0) = "Online Data 1: (OptimalView, OGCWMS). Status: No online data for this area"), StatusLine(0))
        Assert.Equal(0, mHost.Layers.NumLayers)
    End Sub

    <Fact>
    Public Sub AServiceThatCannotBeReachedIsAnErrorInTheStatusAndTheLog()
        ' Nothing listens on the chosen port, so the index call fails with a WebException.
        StartService(0, NotRunning:=True)
        Dim Item As clsLoadedItem = AddForView(-108, 38, -104, 41)

        Assert.True(WaitFor(Function() Item.DataFetcher.GetStatus.StartsWith("Error: ")))
        ' frmErrorLog.Add writes ex.ToString, which begins with the exception's type name.
        Assert.True(WaitFor(Function() mPlugin.form_ErrorLog.Controls("txtLog").Text.Contains("WebException")))
        Assert.Equal(0, mHost.Layers.NumLayers)
    End Sub

End Class
