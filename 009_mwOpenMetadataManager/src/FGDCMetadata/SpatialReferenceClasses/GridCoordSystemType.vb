' Grid coordinate system kinds; UniversalTransverseMercator is 0 and the default, and Unknown is
' 5, after OtherGridSystem.
Namespace FGDCMetadata.SpatialReferenceClasses
    Public Enum GridCoordSystemType
        UniversalTransverseMercator
        UniversalPolarStereographic
        StatePlaneCoordinateSystem
        ARCCoordinateSystem
        OtherGridSystem
        Unknown
    End Enum
End Namespace
