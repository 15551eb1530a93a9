' Grid oblique Mercator line kinds; the zero default is Azimuth, and Unknown is 2.
Namespace FGDCMetadata.SpatialReferenceClasses
    Public Enum GridCoordSystemObliqueMercatorLineType
        Azimuth
        Point
        Unknown
    End Enum
End Namespace
