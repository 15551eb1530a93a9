' Holds one accuracy entry as a value string and its explanation, both stored without any checks.
Namespace FGDCMetadata.Shared
Public Class AccuracyItem
    Private _Value As String
    Private _Explanation As String
    Private _Root As MetadataMain
#Region "Properties"
    Public Property Value() As String
        Get
            Return _Value
        End Get
        Set(ByVal Value As String)
            _Value = Value
        End Set
    End Property

    Public Property Explanation() As String
        Get
            Return _Explanation
        End Get
        Set(ByVal Value As String)
            _Explanation = Value
        End Set
    End Property
#End Region
#Region "Constructors"
    ''' <summary>
    ''' Both strings start empty rather than Nothing, and the root reference is kept as given.
    ''' </summary>
    Public Sub New(ByRef Root As MetadataMain)
        _Root = Root
        Value = ""
        Explanation = ""
    End Sub
#End Region
End Class

End Namespace
