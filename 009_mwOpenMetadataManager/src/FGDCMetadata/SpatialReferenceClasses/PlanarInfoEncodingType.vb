' Planar encoding kinds; the default is CoordinateRepresentation (0), and Unknown is 2.
Namespace FGDCMetadata.SpatialReferenceClasses
    Public Enum PlanarInfoEncodingType
        CoordinateRepresentation
        DistanceAndBearingRepresentation
        Unknown
    End Enum
End Namespace
