' Map projection kinds, numbered by position from AlbersConicalEqualArea (0, also the default) to
' Unknown (23). MapProjectionParameters and OtherProjection sit at 21 and 22, and inserting a
' member renumbers every one after it.
Namespace FGDCMetadata.SpatialReferenceClasses
    Public Enum MapProjectionSystemType
        AlbersConicalEqualArea
        AzimuthalEquidistant
        EquidistantConic
        Equirectangular
        GeneralVerticalNearsidedPerspective
        Gnomonic
        LambertAzimuthalEqualArea
        LambertConformalConic
        Mercator
        ModifiedStereographicForAlaska
        MillerCylindrical
        ObliqueMercator
        Orthographic
        PolarStereographic
        Polyconic
        Robinson
        Sinusoidal
        SpaceObliqueMercatorLandsat
        Stereographic
        TransverseMercator
        VanDerGrinten
        MapProjectionParameters
        OtherProjection
        Unknown
    End Enum
End Namespace
