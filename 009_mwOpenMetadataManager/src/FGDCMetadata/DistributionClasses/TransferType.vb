' Transfer kinds, Online or Offline; unassigned variables default to Unknown (0).
Namespace FGDCMetadata.DistributionClasses
    Public Enum TransferType
        Unknown
        Online
        Offline
    End Enum
End Namespace
