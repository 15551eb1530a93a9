' Holds the data-quality section of one metadata record: consistency and completeness reports,
' cloud cover, and sub-objects for attribute accuracy, positional accuracy and lineage. The
' constructor builds those sub-objects immediately, handing each one this object and the root
' MetadataMain. Their getters therefore return live objects until a caller replaces them. Input is
' checked only in the CloudCover setter. Bad text is cleared to an empty string and a message is
' appended to the root's Errors list, so the setter returns normally instead of throwing.
Namespace FGDCMetadata
Public Class DataQuality
    ''' <summary>
    ''' Both fields hold the MetadataMain passed to the constructor; _Root is the one used to reach
    ''' the shared Errors list.
    ''' </summary>
    Private _parent As MetadataMain
    Private _Root As MetadataMain

    Private _AttributeAccuracy As DataQualityClasses.AttributeAccuracy
    Private _ConsistencyReport As String = ""
    Private _CompletenessReport As String = ""
    Private _PositionalAccuracy As DataQualityClasses.PositionalAccuracy
    Private _Lineage As DataQualityClasses.Lineage
    Private _CloudCover As String = ""

    Private _Loaded As Boolean = False

    Public Sub New(ByRef parent As MetadataMain)
        _parent = parent
        _Root = parent
        ' Each child receives this DataQuality as its owner and the same MetadataMain as its root,
        ' so errors from anywhere in the tree land in one list.
        _AttributeAccuracy = New DataQualityClasses.AttributeAccuracy(Me, parent)
        _PositionalAccuracy = New DataQualityClasses.PositionalAccuracy(Me, parent)
        _Lineage = New DataQualityClasses.Lineage(Me, parent)
    End Sub

    Public Property AttributeAccuracy() As DataQualityClasses.AttributeAccuracy
        Get
            Return _AttributeAccuracy
        End Get
        Set(ByVal value As DataQualityClasses.AttributeAccuracy)
            _AttributeAccuracy = value
        End Set
    End Property

    Public Property ConsistencyReport() As String
        Get
            Return _ConsistencyReport
        End Get
        Set(ByVal Value As String)
            _ConsistencyReport = Value
        End Set
    End Property

    Public Property CompletenessReport() As String
        Get
            Return _CompletenessReport
        End Get
        Set(ByVal Value As String)
            _CompletenessReport = Value
        End Set
    End Property

    Public Property PositionalAccuracy() As DataQualityClasses.PositionalAccuracy
        Get
            Return _PositionalAccuracy
        End Get
        Set(ByVal value As DataQualityClasses.PositionalAccuracy)
            _PositionalAccuracy = value
        End Set
    End Property

    Public Property Lineage() As DataQualityClasses.Lineage
        Get
            Return _Lineage
        End Get
        Set(ByVal value As DataQualityClasses.Lineage)
            _Lineage = value
        End Set
    End Property

    Public Property CloudCover() As String
        Get
            Return _CloudCover
        End Get
        Set(ByVal Value As String)
            ' The text is kept as given when it is exactly "Unknown", or when it parses with a
            ' decimal point as a number from 0 to 100 inclusive. "42.5" is kept. "150" parses but
            ' fails the range check, and "abc" throws in Double.Parse; both clear the field and
            ' log the same message. Empty or Nothing clears the field silently, because VB string
            ' comparison treats Nothing as equal to "".
            If Value = "Unknown" Then
                _CloudCover = Value
            Else
                Try
                    If Value <> "" Then
                        Dim Temp As Double = Double.Parse(Value, Globalization.CultureInfo.InvariantCulture)
                        If Temp >= 0 And Temp <= 100 Then
                            _CloudCover = Value
                        Else
                            _CloudCover = ""
                            _Root.Errors.Add("Cloud Cover Percentage (" & Value & ") may only be ""Unknown"" or a value from 0 to 100.")
                        End If
                    Else
                        _CloudCover = ""
                    End If
                Catch ex As Exception
                    _CloudCover = ""
                    _Root.Errors.Add("Cloud Cover Percentage (" & Value & ") may only be ""Unknown"" or a value from 0 to 100.")
                End Try
            End If
        End Set
    End Property

    ''' <summary>
    ''' Starts False and changes only through this setter.
    ''' </summary>
    Public Property Loaded() As Boolean
        Get
            Return _Loaded
        End Get
        Set(ByVal value As Boolean)
            _Loaded = value
        End Set
    End Property
End Class
End Namespace
