' Order process kinds, Digital or NonDigital, with Unknown as the zero default.
Namespace FGDCMetadata.DistributionClasses
    Public Enum OrderProcessType
        Unknown
        Digital
        NonDigital
    End Enum
End Namespace
