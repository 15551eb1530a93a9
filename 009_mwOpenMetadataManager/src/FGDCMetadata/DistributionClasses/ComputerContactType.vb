' Computer contact kinds, numbered from 0, so an unassigned variable reads Unknown.
Namespace FGDCMetadata.DistributionClasses
    Public Enum ComputerContactType
        Unknown
        NetworkAddress
        DialupInstructions
    End Enum
End Namespace
