' Planar system kinds; the default is MapProjection (0), and Unknown is 3.
Namespace FGDCMetadata.SpatialReferenceClasses
    Public Enum PlanarSystemType
        MapProjection
        GridCoordinateSystem
        LocalPlanarSystem
        Unknown
    End Enum
End Namespace
