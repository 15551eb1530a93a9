' ARC grid coordinate kinds; the zero default is Equirectangular, with Unknown at 2.
Namespace FGDCMetadata.SpatialReferenceClasses
    Public Enum GridCoordSystemARCCoordType
        Equirectangular
        AzimuthalEquidistant
        Unknown
    End Enum
End Namespace
