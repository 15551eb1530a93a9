' Holds the shared state for the sampling plugin: the host map application, the status bar and
' dock panel, the names given to its menu items and toolbar buttons, a shapefile template, drawing
' handles and a GPS controller. The helper functions walk the host's loaded layers in order and
' convert between layer handles, display names and file paths. Every layer helper reads g_MapWin,
' so it must be assigned before any of them runs.
Imports System
Imports System.Data

Module Globals
    'menu and toolbar control names
    Public g_MapWin As MapWindow.Interfaces.IMapWin
    Public g_handle As Integer
    Public g_StatusBar As System.Windows.Forms.StatusBarPanel
    Public g_DockPanel As System.Windows.Forms.Panel
    Public g_mnuGPSSampling As String = "cSamplingMenu"
    Public g_mnuFormWizard As String = "sampFormWizardMenu"
    Public g_mnuDivider2 As String = "sampDiv2Menu"
    Public g_mnuDivider3 As String = "sampDiv3Menu"
    Public g_mnuDivider4 As String = "sampDiv4Menu"
    Public g_mnuCapture As String = "sampCaptureMenu"
    Public g_mnuCaptureAdd As String = "sampCaptureAddMenu"
    Public g_mnuFreeCapture As String = "sampFreeCaptureMenu"
    Public g_mnuDeleteSelected As String = "sampDeleteSelectedShapeMenu"
    Public g_ToolBarName As String = "sampToolbar"
    Public g_btnStartStopCapture As String = "sampStartStopCaptureGPSBtn"
    Public g_btnVertCapture As String = "sampVertCaptureGPSBtn"
    Public g_btnFreehand As String = "sampFreehandBtn"
    Public g_btnDeleteshape As String = "sampDeleteString"

    'other groups
    Public g_template As New clsShapefileTemplate
    Public g_LineDrawingHandle As Integer = -1
    Public g_SetLineDrawingHandle As Integer = -1
    Public g_promptIfNotConnected As Boolean = True
    Public g_GPS As New mwGPS.clsGPSController()


    ''' <summary>
    ''' Returns the zero-based index of the first field whose name matches with the = operator, or
    ''' -1 if none does; a shapefile with no fields gives a loop bound of -1, so the loop never
    ''' runs.
    ''' </summary>
    Public Function getShapefileFieldByName(ByVal sf As MapWinGIS.Shapefile, ByVal currField As String) As Integer

        Dim iNumFields As Integer = sf.NumFields() - 1
        For i As Integer = 0 To iNumFields
            If sf.Field(i).Name = currField Then
                Return i
            End If
        Next
        Return -1

    End Function

    ''' <summary>
    ''' Returns the layer's handle, not its position: each position i is turned into a handle
    ''' through GetHandle. The first match wins, and -1 means no layer has that file name.
    ''' </summary>
    Public Function getLayerIndexByPath(ByVal currPath As String) As Integer

        For i As Integer = 0 To g_MapWin.Layers.NumLayers - 1
            If g_MapWin.Layers(g_MapWin.Layers.GetHandle(i)).FileName = currPath Then
                Return g_MapWin.Layers.GetHandle(i)
            End If
        Next
        Return -1

    End Function

    ''' <summary>
    ''' If several layers share the name, the first in layer order decides the result; "" means none
    ''' matched.
    ''' </summary>
    Public Function getLayerPathByName(ByVal strName As String) As String

        For i As Integer = 0 To g_MapWin.Layers.NumLayers - 1
            If g_MapWin.Layers(g_MapWin.Layers.GetHandle(i)).Name = strName Then
                Return g_MapWin.Layers(g_MapWin.Layers.GetHandle(i)).FileName
            End If
        Next
        Return ""

    End Function

    Public Function getLayerNameByPath(ByVal strPath As String) As String

        For i As Integer = 0 To g_MapWin.Layers.NumLayers - 1
            If g_MapWin.Layers(g_MapWin.Layers.GetHandle(i)).FileName = strPath Then
                Return g_MapWin.Layers(g_MapWin.Layers.GetHandle(i)).Name
            End If
        Next
        Return ""

    End Function

    ''' <summary>
    ''' Returns a handle the same way getLayerIndexByPath does, but matches on display name.
    ''' </summary>
    Public Function getLayerIndexByName(ByVal strName As String) As Integer

        For i As Integer = 0 To g_MapWin.Layers.NumLayers - 1
            If g_MapWin.Layers(g_MapWin.Layers.GetHandle(i)).Name = strName Then
                Return g_MapWin.Layers.GetHandle(i)
            End If
        Next
        Return -1

    End Function

    ''' <summary>
    ''' Gives the same answer as testing getLayerIndexByPath(strPath) &lt;&gt; -1.
    ''' </summary>
    Public Function layerExists(ByVal strPath As String) As Boolean

        For i As Integer = 0 To g_MapWin.Layers.NumLayers - 1
            If g_MapWin.Layers(g_MapWin.Layers.GetHandle(i)).FileName = strPath Then
                Return True
            End If
        Next
        Return False

    End Function
End Module
