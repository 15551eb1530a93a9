' Mercator parameter kinds; the default is StandardParallel (0), and Unknown is 2.
Namespace FGDCMetadata.SpatialReferenceClasses
    Public Enum MapProjectionSystemMercatorType
        StandardParallel
        ScaleFactorAtEquator
        Unknown
    End Enum
End Namespace
