' Format version kinds; Unknown is 0, the value an unassigned variable holds.
Namespace FGDCMetadata.DistributionClasses
    Public Enum FormatVersionType
        Unknown
        VersionNumber
        VersionDate
    End Enum
End Namespace
