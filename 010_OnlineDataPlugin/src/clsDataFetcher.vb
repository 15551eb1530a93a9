Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Threading
Imports OnlineDataPlugin.gov.usgs.cr.ags

''' <summary>
''' Fetches one loaded item on its own thread: asks the index service for the WMS addresses of the
''' item's box, downloads the map image of the heaviest-weighted one with a world file beside it,
''' and hands the item to the status window's DataUpdateReady. Its status and download percent can
''' be read at any time, and Halt stops it.
''' </summary>
Public Class clsDataFetcher
    ''' <summary>
    ''' The box is asked for in the project's longlat WGS84 coordinates.
    ''' </summary>
    Private Const EPSG As Integer = 4326

    Private m_Item As clsLoadedItem
    Private m_Plugin As clsODPMWInterface
    Private m_Width As Integer
    Private m_Height As Integer
    Private m_Key As Long
    Private m_Status As String = "Waiting"
    Private m_Percent As Integer = 0
    Private m_Halted As Boolean = False

    ''' <summary>
    ''' Width and Height are the size of the image in pixels.
    ''' </summary>
    Public Sub New(ByVal Item As clsLoadedItem, ByVal Plugin As clsODPMWInterface, ByVal Width As Integer, ByVal Height As Integer)
        m_Item = Item
        m_Plugin = Plugin
        m_Width = Width
        m_Height = Height
    End Sub

    ''' <summary>
    ''' Starts the fetch. The item must be in AddedItems: its place there keys its status bar
    ''' messages.
    ''' </summary>
    Public Sub Start()
        m_Key = m_Plugin.AddedItems.IndexOf(m_Item)
        Dim FetchThread As New Thread(AddressOf Fetch)
        FetchThread.IsBackground = True
        FetchThread.Start()
    End Sub

    Public Function GetStatus() As String
        Return m_Status
    End Function

    Public Function GetCurrentDLPercent() As Integer
        Return m_Percent
    End Function

    ''' <summary>
    ''' Stops the fetch at its next step, leaving Reason as its status. A halted fetch loads nothing.
    ''' </summary>
    Public Sub Halt(ByVal Reason As String)
        m_Halted = True
        m_Status = Reason
    End Sub

    ''' <summary>
    ''' A new file name in the temporary folder, with the given extension (".png").
    ''' </summary>
    Public Shared Function GetTempFile(ByVal Extension As String) As String
        Return Path.Combine(Path.GetTempPath, "ODP" & Path.GetFileNameWithoutExtension(Path.GetRandomFileName) & Extension)
    End Function

    Private Sub Fetch()
        Dim ImageFile As String = GetTempFile(".png")
        Dim Box As clsBoundingBox = m_Item.CatalogItem.BoundingBox
        Try
            m_Status = "Asking the index service"
            Dim Found() As WMSAttributes = New Index_Service_SOAP().return_WMS_URLs(Box.xMin, Box.yMin, Box.xMax, Box.yMax, EPSG)
            If m_Halted Then Exit Sub
            If Found Is Nothing OrElse Found.Length = 0 Then
                m_Status = "No online data for this area"
                Exit Sub
            End If
            Dim Best As WMSAttributes = Found(0)
            For Each Wms As WMSAttributes In Found
                If Wms.weight > Best.weight Then Best = Wms
            Next
            m_Item.CatalogItem.ServerURL = Best.wms_url
            m_Item.CatalogItem.ScaleHintMin = Best.zi_scale
            m_Item.CatalogItem.ScaleHintMax = Best.zo_scale

            m_Status = "Downloading"
            Dim Request As String = Best.wms_url & "VERSION=1.1.1&REQUEST=GetMap&STYLES=&FORMAT=image/png&SRS=EPSG:" & EPSG & _
                "&BBOX=" & String.Join(",", Array.ConvertAll(New Double() {Box.xMin, Box.yMin, Box.xMax, Box.yMax}, Function(v) v.ToString("R", CultureInfo.InvariantCulture))) & _
                "&WIDTH=" & m_Width & "&HEIGHT=" & m_Height
            Using Response As WebResponse = WebRequest.Create(Request).GetResponse(), Source As Stream = Response.GetResponseStream(), Target As FileStream = File.Create(ImageFile)
                Dim Buffer(8191) As Byte
                Dim Total As Long = 0
                Dim Count As Integer = Source.Read(Buffer, 0, Buffer.Length)
                Do While Count > 0 And Not m_Halted
                    Target.Write(Buffer, 0, Count)
                    Total += Count
                    If Response.ContentLength > 0 Then m_Percent = CInt(100 * Total / Response.ContentLength)
                    m_Plugin.form_Status.sbupdate(m_Key, m_Item.FriendlyName & ": downloading", m_Percent)
                    Count = Source.Read(Buffer, 0, Buffer.Length)
                Loop
            End Using
            If m_Halted Then
                File.Delete(ImageFile)
                Exit Sub
            End If

            WriteWorldFile(ImageFile)
            m_Item.NewestTempFile = ImageFile
            m_Percent = 100
            m_Status = "All data loaded"
            clsSafeInvokeHandler.Invoke(m_Plugin.form_Status, "DataUpdateReady", m_Item)
        Catch ex As Exception
            If Not m_Halted Then
                m_Status = "Error: " & ex.Message
                clsSafeInvokeHandler.Invoke(m_Plugin.form_ErrorLog, "Add", ex)
            End If
        Finally
            ' Once the plug-in has ended, its status window is gone.
            If Not m_Plugin.form_Status.IsDisposed Then m_Plugin.form_Status.sbupdate(m_Key, "", 100)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the world file beside the image (name.png gets name.pgw): the pixel size and the
    ''' centre of the top left pixel, so that the image covers the item's box.
    ''' </summary>
    Private Sub WriteWorldFile(ByVal ImageFile As String)
        Dim Box As clsBoundingBox = m_Item.CatalogItem.BoundingBox
        Dim PixelX As Double = (Box.xMax - Box.xMin) / m_Width
        Dim PixelY As Double = (Box.yMax - Box.yMin) / m_Height
        Dim Lines() As Double = {PixelX, 0, 0, -PixelY, Box.xMin + PixelX / 2, Box.yMax - PixelY / 2}
        File.WriteAllLines(Path.ChangeExtension(ImageFile, ".pgw"), Array.ConvertAll(Lines, Function(v) v.ToString("R", CultureInfo.InvariantCulture)))
    End Sub
End Class
