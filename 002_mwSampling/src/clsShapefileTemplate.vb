''' <summary>
''' The template for the shapefiles the sampling plug-in captures into; nothing calls a member yet.
''' </summary>
Public Class clsShapefileTemplate
End Class
