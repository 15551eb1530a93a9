' Lists two point-vector term kinds; SDTS is 0 and VPF is 1, by VB's default numbering.
Namespace FGDCMetadata.DataOrganizationClasses
    Public Enum PointVectorTermType
        SDTS
        VPF
    End Enum
End Namespace
