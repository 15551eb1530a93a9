' Exposes the planar encoding the form edits: assigning it keeps the caller's object, builds a
' working copy against the stored parent and root, and loads that copy.
#Region "Option Directives and NameSpace Imports"
Option Strict On
Option Explicit On
#End Region

Partial Public Class frmPlanarEncoding
    Inherits System.Windows.Forms.Form

#Region "Exposed Forms' Properties"

    Public Property Encoding() As FGDCMetadata.SpatialReferenceClasses.PlanarSystem
        Get
            Return _Encoding
        End Get
        Set(ByVal Value As FGDCMetadata.SpatialReferenceClasses.PlanarSystem)
            ' The caller's object is kept apart, so the form's edits go to the copy.
            _RealEncoding = Value
            ' Set EncodingParent and Base before Encoding, because the copy uses whatever parent
            ' and root are stored at this moment.
            _Encoding = New FGDCMetadata.SpatialReferenceClasses.PlanarSystem(_EncodingParent, _Root)
            CopyEncoding(Value, _Encoding)
            LoadEncoding()
            ' Cleared after loading, so a newly assigned encoding reports no changes.
            _HasChanged = False
        End Set
    End Property

    Public Property EncodingParent() As FGDCMetadata.SpatialReferenceClasses.HorizontalCoordSystem
        Get
            Return _EncodingParent
        End Get
        Set(ByVal Value As FGDCMetadata.SpatialReferenceClasses.HorizontalCoordSystem)
            _EncodingParent = Value
        End Set
    End Property

    Public Property Base() As FGDCMetadata.MetadataMain
        Get
            Return _Root
        End Get
        Set(ByVal Value As FGDCMetadata.MetadataMain)
            _Root = Value
        End Set
    End Property

    Public ReadOnly Property HasChanged() As Boolean
        Get
            Return _HasChanged
        End Get
    End Property

#End Region

End Class
