Namespace FGDCMetadata.Shared.TimePeriodClasses
''' <summary>
''' Time period information: one single date, a range (entry 0 begins it and entry 1 ends it) or
''' several single dates, as TimePeriodType says. The list starts empty and the type Unknown.
''' </summary>
Public Class TimePeriodInfo
    Public Enum TimePeriodTypes
        Unknown
        SingleDateTime
        RangeDateTime
        MultipleDateTimes
    End Enum

    Private _TimePeriodType As TimePeriodTypes
    Private _TimePeriods As List(Of TimePeriodDateTime)
    Private _parent As TimePeriod
    Private _Root As MetadataMain
#Region "Properties"
    Public Property TimePeriodType() As TimePeriodTypes
        Get
            Return _TimePeriodType
        End Get
        Set(ByVal Value As TimePeriodTypes)
            _TimePeriodType = Value
        End Set
    End Property

    Public Property TimePeriods() As List(Of TimePeriodDateTime)
        Get
            Return _TimePeriods
        End Get
        Set(ByVal Value As List(Of TimePeriodDateTime))
            _TimePeriods = Value
        End Set
    End Property
#End Region
#Region "Methods"
    ''' <summary>
    ''' Appends one date and time of day to TimePeriods.
    ''' </summary>
    Public Sub AddTimePeriod(ByVal CalendarDate As String, ByVal TimeOfDay As String)
        Dim tp As New TimePeriodDateTime(Me, _Root)
        tp.CalendarDate = CalendarDate
        tp.TimeOfDay = TimeOfDay
        _TimePeriods.Add(tp)
    End Sub
#End Region
#Region "Constructors"
    ''' <summary>
    ''' The parent is the TimePeriod holding currentness, or Nothing where there is none (the
    ''' distribution's available time period).
    ''' </summary>
    Public Sub New(ByRef parent As TimePeriod, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        _TimePeriodType = TimePeriodTypes.Unknown
        _TimePeriods = New List(Of TimePeriodDateTime)
    End Sub
#End Region
End Class

''' <summary>
''' One calendar date with an optional time of day, both free text.
''' </summary>
Public Class TimePeriodDateTime
    Private _CalendarDate As String
    Private _TimeOfDay As String
    Private _parent As TimePeriodInfo
    Private _Root As MetadataMain
#Region "Properties"
    Public Property CalendarDate() As String
        Get
            Return _CalendarDate
        End Get
        Set(ByVal Value As String)
            _CalendarDate = Value
        End Set
    End Property

    Public Property TimeOfDay() As String
        Get
            Return _TimeOfDay
        End Get
        Set(ByVal Value As String)
            _TimeOfDay = Value
        End Set
    End Property
#End Region
#Region "Constructors"
    Public Sub New(ByRef parent As TimePeriodInfo, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        _CalendarDate = ""
        _TimeOfDay = ""
    End Sub
#End Region
End Class
End Namespace
