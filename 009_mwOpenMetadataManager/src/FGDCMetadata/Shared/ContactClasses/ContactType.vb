' Contact kinds; an unassigned variable reads PersonPrimary (0), not Unknown (2).
Namespace FGDCMetadata.Shared.ContactClasses
    Public Enum ContactType
        PersonPrimary
        OrgPrimary
        Unknown
    End Enum
End Namespace
