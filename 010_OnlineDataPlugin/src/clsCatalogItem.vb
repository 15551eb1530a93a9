''' <summary>
''' An entry of the online catalog: the kind of data, the address it is served at, the scale range
''' it is meant for and the area it covers.
''' </summary>
Public Class clsCatalogItem
    Public DataType As OnlineDataType = OnlineDataType.OGCWMS

    ''' <summary>
    ''' The WMS address, ending in "?" or "&amp;", to which the GetMap parameters are added.
    ''' </summary>
    Public ServerURL As String = ""

    ''' <summary>
    ''' The WMS scale hint range, the diagonal of one pixel in metres. Both 0 means no hint.
    ''' </summary>
    Public ScaleHintMin As Double = 0
    Public ScaleHintMax As Double = 0

    Public BoundingBox As clsBoundingBox
End Class

''' <summary>
''' A box in the map's units.
''' </summary>
Public Class clsBoundingBox
    Public xMin As Double
    Public yMin As Double
    Public xMax As Double
    Public yMax As Double

    Public Sub New(ByVal Extents As MapWinGIS.Extents)
        xMin = Extents.xMin
        yMin = Extents.yMin
        xMax = Extents.xMax
        yMax = Extents.yMax
    End Sub

    Public Function ToMWExtents() As MapWinGIS.Extents
        Dim Extents As New MapWinGIS.Extents
        Extents.SetBounds(xMin, yMin, 0, xMax, yMax, 0)
        Return Extents
    End Function
End Class
