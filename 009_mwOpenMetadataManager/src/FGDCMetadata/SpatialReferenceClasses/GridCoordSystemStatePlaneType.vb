' State plane projection kinds; the default is LambertConformalConic (0), and Unknown is 4.
Namespace FGDCMetadata.SpatialReferenceClasses
    Public Enum GridCoordSystemStatePlaneType
        LambertConformalConic
        TransverseMercator
        ObliqueMercator
        PolyConic
        Unknown
    End Enum
End Namespace
