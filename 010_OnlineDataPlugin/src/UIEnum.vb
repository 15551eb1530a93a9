''' <summary>
''' Specifies the target source type being used
''' </summary>
Public Enum DataSourceType
    ''' <summary>
    ''' Should not be seen. If it is seen - a programming error has occured.
    ''' </summary>
    Unknown     'Used as an initializer and for when no type is chosen.

    ''' <summary>
    ''' Use OGC WMS server
    ''' </summary>
    WMS

    ''' <summary>
    ''' Use OGC WFS server
    ''' </summary>
    WFS

    ''' <summary>
    ''' Use OGC WCS server
    ''' </summary>
    WCS

    ''' <summary>
    ''' Use ARCWeb WMS server
    ''' </summary>
    ArcXML

    ''' <summary>
    ''' Use ARCGIS server
    ''' </summary>
    ArcGISServer

    ''' <summary>
    ''' Uses the API on the Internet.
    ''' </summary>
    EROSSOAP

End Enum

''' <summary>
''' Members take the values 0 to 4 in declaration order. Inserting or reordering members changes
''' which member a stored or cast number maps to.
''' </summary>
Public Enum OnlineDataType
    ''' <summary>
    ''' Use ArcXML text as input and layer is a Feature
    ''' </summary>
    ArcXMLFeature

    ''' <summary>
    ''' Use ArcXML text as input and layer is an image
    ''' </summary>
    ArcXMLImage

    ''' <summary>
    ''' Use OGC WMS server
    ''' </summary>
    OGCWMS

    ''' <summary>
    ''' Use OGC WFS server
    ''' </summary>
    OGCWFS

    ''' <summary>
    ''' Use the OGC WCS server
    ''' </summary>
    OGCWCS

End Enum

''' <summary>
''' This is numbered from 0 in declaration order, so reordering changes any saved integer values.
''' </summary>
Public Enum DataLoadOption
    ''' <summary>
    ''' Because it is 0, OptimalView is the value of any DataLoadOption variable or field that was
    ''' never assigned.
    ''' </summary>
    OptimalView

    'Process and load with attributes
    OptimalProcessWithAttribs

    'Process and load without attributes
    OptimalProcessNoAttribs

    'Load Local Copy (Shapefile)
    LocalCopy
End Enum
