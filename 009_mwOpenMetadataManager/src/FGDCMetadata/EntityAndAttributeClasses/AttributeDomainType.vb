' Attribute domain kinds; Unknown is last (4), so a zero value means Enumerated.
Namespace FGDCMetadata.EntityAndAttributeClasses
    Public Enum AttributeDomainType
        Enumerated
        Ranged
        Codeset
        Unrepresentable
        Unknown
    End Enum
End Namespace
