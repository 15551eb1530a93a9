' Holds the distribution section of one metadata record: the distributor contact, free-text terms,
' a list of standard order processes and an available time period. The constructor creates the
' contact and time-period objects with the shared root. The order-process list comes empty from
' its field initializer, so none of these members start as Nothing. No setter in this class checks
' its input; the checking setters live in the DistributionClasses namespace and report to the
' root's Errors list.
Option Explicit On

Namespace FGDCMetadata
Public Class Distribution
    Private _parent As MetadataMain
    Private _Root As MetadataMain

    Private _Distributor As [Shared].Contact
    Private _ResourceDescription As String = ""
    Private _DistributionLiability As String = ""
    ''' <summary>
    ''' Created by the field initializer, so the list exists before the constructor body runs. The
    ''' getter returns this same list for callers to fill with StandardOrderProcess entries, each of
    ''' which takes a Distribution as owner.
    ''' </summary>
    Private _StandardOrderProcess As New List(Of DistributionClasses.StandardOrderProcess)
    Private _CustomOrderProcess As String = ""
    Private _TechnicalPrerequisites As String = ""
    Private _AvailableTimePeriod As [Shared].TimePeriodClasses.TimePeriodInfo
    Private _Loaded As Boolean = False

    Public Sub New(ByRef parent As MetadataMain)
        _parent = parent
        _Root = parent
        _Distributor = New [Shared].Contact(_Root)
        ' Passes Nothing as the first argument; only the root is supplied.
        _AvailableTimePeriod = New [Shared].TimePeriodClasses.TimePeriodInfo(Nothing, _Root)
    End Sub

    Public Property Distributor() As [Shared].Contact
        Get
            Return _Distributor
        End Get
        Set(ByVal Value As [Shared].Contact)
            _Distributor = Value
        End Set
    End Property

    Public Property ResourceDescription() As String
        Get
            Return _ResourceDescription
        End Get
        Set(ByVal Value As String)
            _ResourceDescription = Value
        End Set
    End Property

    Public Property DistributionLiability() As String
        Get
            Return _DistributionLiability
        End Get
        Set(ByVal Value As String)
            _DistributionLiability = Value
        End Set
    End Property

    Public Property StandardOrderProcess() As List(Of DistributionClasses.StandardOrderProcess)
        Get
            Return _StandardOrderProcess
        End Get
        Set(ByVal Value As List(Of DistributionClasses.StandardOrderProcess))
            _StandardOrderProcess = Value
        End Set
    End Property

    Public Property CustomOrderProcess() As String
        Get
            Return _CustomOrderProcess
        End Get
        Set(ByVal Value As String)
            _CustomOrderProcess = Value
        End Set
    End Property

    Public Property TechnicalPrerequisites() As String
        Get
            Return _TechnicalPrerequisites
        End Get
        Set(ByVal Value As String)
            _TechnicalPrerequisites = Value
        End Set
    End Property

    Public Property AvailableTimePeriod() As [Shared].TimePeriodClasses.TimePeriodInfo
        Get
            Return _AvailableTimePeriod
        End Get
        Set(ByVal Value As [Shared].TimePeriodClasses.TimePeriodInfo)
            _AvailableTimePeriod = Value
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
