' Horizontal system kinds; the default is Geographic (0), and Unknown is 3.
Namespace FGDCMetadata.SpatialReferenceClasses
    Public Enum HorizontalSystemType
        Geographic
        Planar
        Local
        Unknown
    End Enum
End Namespace
