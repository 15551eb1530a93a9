' Defines the order and transfer details under the distribution section. Each standard order
' process holds digital orders, and each digital order has transfer information plus transfer
' options. Options split into online transfers, with computer contacts and dial-up settings, and
' offline transfers, with recording capacity. Each object stores its owner and the root
' MetadataMain and builds its children and lists up front, in field initializers or the
' constructor, passing the same root down. The file-size and dial-up setters check input: on bad
' input they clear the field (Parity keeps the old value) and append a message to the root's
' Errors list instead of throwing.
Namespace FGDCMetadata.DistributionClasses
Public Class StandardOrderProcess
    Dim _parent As Distribution
    Dim _Root As MetadataMain

    Private _OrderingInstructions As String = ""
    Private _Turnaround As String = ""
    Private _Fees As String = ""
    ''' <summary>
    ''' Starts as NonDigital. NonDigitalOrder and DigitalOrders are both kept whatever this says,
    ''' and changing ProcessType clears neither.
    ''' </summary>
    Private _ProcessType As OrderProcessType = OrderProcessType.NonDigital
    Private _NonDigitalOrder As String = ""
    Private _DigitalOrders As New List(Of DigitalOrder)

    ''' <summary>
    ''' Only stores the owner and root. Every other member comes from its field initializer, so a
    ''' new process has empty text and no digital orders.
    ''' </summary>
    Public Sub New(ByRef parent As Distribution, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
    End Sub

    Public Property OrderingInstructions() As String
        Get
            Return _OrderingInstructions
        End Get
        Set(ByVal Value As String)
            _OrderingInstructions = Value
        End Set
    End Property

    Public Property Turnaround() As String
        Get
            Return _Turnaround
        End Get
        Set(ByVal Value As String)
            _Turnaround = Value
        End Set
    End Property

    Public Property Fees() As String
        Get
            Return _Fees
        End Get
        Set(ByVal Value As String)
            _Fees = Value
        End Set
    End Property

    Public Property ProcessType() As OrderProcessType
        Get
            Return _ProcessType
        End Get
        Set(ByVal Value As OrderProcessType)
            _ProcessType = Value
        End Set
    End Property

    Public Property NonDigitalOrder() As String
        Get
            Return _NonDigitalOrder
        End Get
        Set(ByVal Value As String)
            _NonDigitalOrder = Value
        End Set
    End Property

    Public Property DigitalOrders() As List(Of DigitalOrder)
        Get
            Return _DigitalOrders
        End Get
        Set(ByVal Value As List(Of DigitalOrder))
            _DigitalOrders = Value
        End Set
    End Property
End Class

Public Class DigitalOrder
    Dim _parent As StandardOrderProcess
    Dim _Root As MetadataMain

    Private _TransferInformation As TransferInformation
    Private _TransferOptions As New List(Of TransferOption)

    Public Sub New(ByRef parent As StandardOrderProcess, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        ' Only the transfer information is built here, with this order as owner. TransferOptions
        ' is already an empty list from its initializer.
        _TransferInformation = New TransferInformation(Me, _Root)
    End Sub

    Public Property TransferInformation() As TransferInformation
        Get
            Return _TransferInformation
        End Get
        Set(ByVal Value As TransferInformation)
            _TransferInformation = Value
        End Set
    End Property

    Public Property TransferOptions() As List(Of TransferOption)
        Get
            Return _TransferOptions
        End Get
        Set(ByVal Value As List(Of TransferOption))
            _TransferOptions = Value
        End Set
    End Property
End Class

Public Class TransferInformation
    Dim _parent As DigitalOrder
    Dim _Root As MetadataMain

    Private _FormatName As String = ""
    Private _FormatInformationContent As String = ""
    Private _FormatSpecification As String = ""
    Private _FormatVersionType As FormatVersionType
    Private _FormatVersion As String = ""
    Private _FileDecompressionTechnique As String = ""

    ''' <summary>
    ''' Unlike the other text fields, this one has no initializer, so it reads Nothing until the
    ''' setter runs.
    ''' </summary>
    Private _FileTransferSize As String

    Public Sub New(ByRef parent As DigitalOrder, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        _FormatSpecification = ""
        ' The version type starts as Unknown until a caller sets it.
        _FormatVersionType = FormatVersionType.Unknown
    End Sub

    Public Property FormatName() As String
        Get
            Return _FormatName
        End Get
        Set(ByVal Value As String)
            _FormatName = Value
        End Set
    End Property

    Public Property FormatInformationContent() As String
        Get
            Return _FormatInformationContent
        End Get
        Set(ByVal Value As String)
            _FormatInformationContent = Value
        End Set
    End Property

    Public Property FormatSpecification() As String
        Get
            Return _FormatSpecification
        End Get
        Set(ByVal Value As String)
            _FormatSpecification = Value
        End Set
    End Property

    Public Property FormatVersionType() As FormatVersionType
        Get
            Return _FormatVersionType
        End Get
        Set(ByVal Value As FormatVersionType)
            _FormatVersionType = Value
        End Set
    End Property

    Public Property FormatVersion() As String
        Get
            Return _FormatVersion
        End Get
        Set(ByVal Value As String)
            _FormatVersion = Value
        End Set
    End Property

    Public Property FileDecompressionTechnique() As String
        Get
            Return _FileDecompressionTechnique
        End Get
        Set(ByVal Value As String)
            _FileDecompressionTechnique = Value
        End Set
    End Property

    Public Property FileTransferSize() As String
        Get
            Return _FileTransferSize
        End Get
        Set(ByVal Value As String)
            Try
                If Value <> "" Then
                    ' The parse only checks that the text is numeric. The original text is stored
                    ' unchanged, so "-3" and "1e3" are accepted, while "12 MB" is rejected.
                    ' The number is read with a decimal point, as the file stores it.
                    Dim Temp As Double = Double.Parse(Value, Globalization.CultureInfo.InvariantCulture)
                    _FileTransferSize = Value
                Else
                    _FileTransferSize = ""
                End If
            Catch ex As Exception
                ' Any exception from the parse lands here. The field is cleared, so an earlier
                ' valid size does not survive a bad update, and the message is logged.
                _FileTransferSize = ""
                _Root.Errors.Add("The Transfer File Size (" & Value & ") must be a numeric value.")
            End Try
        End Set
    End Property

End Class

Public Class TransferOption
    Dim _parent As DigitalOrder
    Dim _Root As MetadataMain

    Private _OnlineTransfer As List(Of OnlineTransfer)
    Private _OfflineTransfer As List(Of OfflineTransfer)

    Public Sub New(ByRef parent As DigitalOrder, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        ' Both lists start empty. Nothing here limits either list, so one option can hold online
        ' and offline entries at the same time.
        Me.OnlineTransfer = New List(Of OnlineTransfer)
        Me.OfflineTransfer = New List(Of OfflineTransfer)
    End Sub

    Public Property OnlineTransfer() As List(Of OnlineTransfer)
        Get
            Return _OnlineTransfer
        End Get
        Set(ByVal Value As List(Of OnlineTransfer))
            _OnlineTransfer = Value
        End Set
    End Property

    Public Property OfflineTransfer() As List(Of OfflineTransfer)
        Get
            Return _OfflineTransfer
        End Get
        Set(ByVal Value As List(Of OfflineTransfer))
            _OfflineTransfer = Value
        End Set
    End Property
End Class

Public Class OnlineTransfer
    Dim _parent As TransferOption
    Dim _Root As MetadataMain

    Private _AccessInstructions As String = ""
    Private _OnlineComputerAndOperatingSystem As String = ""
    Private _ComputerContacts As List(Of ComputerContactInfo)

    Public Sub New(ByRef parent As TransferOption, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        ' Contacts start empty; each ComputerContactInfo takes an OnlineTransfer as owner.
        Me.ComputerContacts = New List(Of ComputerContactInfo)
    End Sub

    Public Property AccessInstructions() As String
        Get
            Return _AccessInstructions
        End Get
        Set(ByVal Value As String)
            _AccessInstructions = Value
        End Set
    End Property

    Public Property OnlineComputerAndOperatingSystem() As String
        Get
            Return _OnlineComputerAndOperatingSystem
        End Get
        Set(ByVal Value As String)
            _OnlineComputerAndOperatingSystem = Value
        End Set
    End Property

    Public Property ComputerContacts() As List(Of ComputerContactInfo)
        Get
            Return _ComputerContacts
        End Get
        Set(ByVal Value As List(Of ComputerContactInfo))
            _ComputerContacts = Value
        End Set
    End Property
End Class

Public Class ComputerContactInfo
    Dim _parent As OnlineTransfer
    Dim _Root As MetadataMain

    Private _ContactType As ComputerContactType
    Private _NetworkAddresses As List(Of String)
    Private _DialupInstructions As DialupInstructions

    Public Sub New(ByRef parent As OnlineTransfer, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        ' Every contact starts with type Unknown, no network addresses and its own dial-up
        ' settings object. DialupInstructions is therefore never Nothing after construction,
        ' whatever the contact type.
        Me.ContactType = ComputerContactType.Unknown
        Me.NetworkAddresses = New List(Of String)
        Me.DialupInstructions = New DialupInstructions(Me, _Root)
    End Sub

    Public Property ContactType() As ComputerContactType
        Get
            Return _ContactType
        End Get
        Set(ByVal Value As ComputerContactType)
            _ContactType = Value
        End Set
    End Property

    Public Property NetworkAddresses() As List(Of String)
        Get
            Return _NetworkAddresses
        End Get
        Set(ByVal Value As List(Of String))
            _NetworkAddresses = Value
        End Set
    End Property

    Public Property DialupInstructions() As DialupInstructions
        Get
            Return _DialupInstructions
        End Get
        Set(ByVal Value As DialupInstructions)
            _DialupInstructions = Value
        End Set
    End Property

End Class

Public Class DialupInstructions
    Dim _parent As ComputerContactInfo
    Dim _Root As MetadataMain

    ''' <summary>
    ''' The dial-up settings are stored as the text given, not as numbers; an empty string means not
    ''' set.
    ''' </summary>
    Private _LowestBPS As String = ""
    Private _HighestBPS As String = ""
    Private _NumDatabits As String = ""
    Private _StopBits As String = ""
    Private _Parity As String = ""
    Private _CompressionSupport As String = ""
    Private _DialupTelephoneNumbers As List(Of String)
    Private _DialupFilenames As List(Of String)

    Public Sub New(ByRef parent As ComputerContactInfo, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        ' Telephone numbers and filenames start as empty lists. The scalar settings get empty
        ' strings from their initializers, which write the fields directly and bypass the checking
        ' setters.
        Me.DialupTelephoneNumbers = New List(Of String)
        Me.DialupFilenames = New List(Of String)
    End Sub

    Public Property LowestBPS() As String
        Get
            Return _LowestBPS
        End Get
        Set(ByVal Value As String)
            ' Accepts whole numbers of at least 110, since the test is >= 110. "110" and "9600"
            ' are kept. "100" fails the range check, and "fast" or "9600.5" throw in
            ' Integer.Parse; both failures clear the field and add the message. Empty clears the
            ' field silently.
            Try
                If Value <> "" Then
                    Dim Temp As Integer = Integer.Parse(Value)
                    If Temp >= 110 Then
                        _LowestBPS = Value
                    Else
                        _LowestBPS = ""
                        _Root.Errors.Add("The Lowest BPS (" & Value & ") must be an integer greater than 110.")
                    End If
                Else
                    _LowestBPS = ""
                End If
            Catch ex As Exception
                _LowestBPS = ""
                _Root.Errors.Add("The Lowest BPS (" & Value & ") must be an integer greater than 110.")
            End Try
        End Set
    End Property

    Public Property HighestBPS() As String
        Get
            Return _HighestBPS
        End Get
        Set(ByVal Value As String)
            ' Only checks that the text parses as an Integer; no range is tested. "-5" is kept,
            ' while "56k" throws, clears the field and logs the message.
            Try
                If Value <> "" Then
                    Dim Temp As Integer = Integer.Parse(Value)
                    _HighestBPS = Value
                Else
                    _HighestBPS = ""
                End If
            Catch ex As Exception
                _HighestBPS = ""
                _Root.Errors.Add("The Highest BPS (" & Value & ") must be an integer.")
            End Try
        End Set
    End Property

    Public Property NumDatabits() As String
        Get
            Return _NumDatabits
        End Get
        Set(ByVal Value As String)
            ' Only 7 and 8 pass. "9" fails the range check and "seven" throws; both clear the
            ' field and log the message.
            Try
                If Value <> "" Then
                    Dim Temp As Integer = Integer.Parse(Value)
                    If Temp = 7 Or Temp = 8 Then
                        _NumDatabits = Value
                    Else
                        _NumDatabits = ""
                        _Root.Errors.Add("The Data Bits (" & Value & ") must be 7 or 8.")
                    End If
                Else
                    _NumDatabits = ""
                End If
            Catch ex As Exception
                _NumDatabits = ""
                _Root.Errors.Add("The Data Bits (" & Value & ") must be 7 or 8.")
            End Try
        End Set
    End Property

    Public Property StopBits() As String
        Get
            Return _StopBits
        End Get
        Set(ByVal Value As String)
            ' Only 1 and 2 pass. Any other number, or text that does not parse, clears the field
            ' and logs the message, as in NumDatabits.
            Try
                If Value <> "" Then
                    Dim Temp As Integer = Integer.Parse(Value)
                    If Temp = 1 Or Temp = 2 Then
                        _StopBits = Value
                    Else
                        _StopBits = ""
                        _Root.Errors.Add("The Stop Bits (" & Value & ") must be 1 or 2.")
                    End If
                Else
                    _StopBits = ""
                End If
            Catch ex As Exception
                _StopBits = ""
                _Root.Errors.Add("The Stop Bits (" & Value & ") must be 1 or 2.")
            End Try
        End Set
    End Property

    Public Property Parity() As String
        Get
            Return _Parity
        End Get
        Set(ByVal Value As String)
            ' A rejected value leaves the previous Parity in place instead of clearing it, and
            ' there is no Try block, so the only sign of failure is the logged message. For
            ' example, with "Even" stored, setting "Sometimes" keeps "Even" and adds one error.
            ' Empty is accepted and stored.
            If Value = "" Or Value = "None" Or Value = "Odd" Or Value = "Even" Or Value = "Mark" Or Value = "Space" Then
                _Parity = Value
            Else
                _Root.Errors.Add("The Parity (" & Value & ") must be None, Odd, Even, Mark, or Space.")
            End If
        End Set
    End Property

    Public Property CompressionSupport() As String
        Get
            Return _CompressionSupport
        End Get
        Set(ByVal Value As String)
            _CompressionSupport = Value
        End Set
    End Property

    Public Property DialupTelephoneNumbers() As List(Of String)
        Get
            Return _DialupTelephoneNumbers
        End Get
        Set(ByVal Value As List(Of String))
            _DialupTelephoneNumbers = Value
        End Set
    End Property

    Public Property DialupFilenames() As List(Of String)
        Get
            Return _DialupFilenames
        End Get
        Set(ByVal Value As List(Of String))
            _DialupFilenames = Value
        End Set
    End Property
End Class

Public Class OfflineTransfer
    Dim _parent As TransferOption
    Dim _Root As MetadataMain

    Private _OfflineMedia As String = ""
    Private _RecordingCapacity As OfflineRecordingCapacity
    ''' <summary>
    ''' Recording formats start as an empty list from the initializer and are kept as plain text.
    ''' </summary>
    Private _RecordingFormats As New List(Of String)
    Private _CompatibilityInfo As String = ""

    Public Sub New(ByRef parent As TransferOption, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        ' The capacity object is created with this transfer as owner, so RecordingCapacity is
        ' never Nothing after construction.
        _RecordingCapacity = New OfflineRecordingCapacity(Me, _Root)
    End Sub

    Public Property OfflineMedia() As String
        Get
            Return _OfflineMedia
        End Get
        Set(ByVal Value As String)
            _OfflineMedia = Value
        End Set
    End Property

    Public Property RecordingCapacity() As OfflineRecordingCapacity
        Get
            Return _RecordingCapacity
        End Get
        Set(ByVal Value As OfflineRecordingCapacity)
            _RecordingCapacity = Value
        End Set
    End Property

    Public Property RecordingFormats() As List(Of String)
        Get
            Return _RecordingFormats
        End Get
        Set(ByVal Value As List(Of String))
            _RecordingFormats = Value
        End Set
    End Property

    Public Property CompatibilityInfo() As String
        Get
            Return _CompatibilityInfo
        End Get
        Set(ByVal Value As String)
            _CompatibilityInfo = Value
        End Set
    End Property
End Class

''' <summary>
''' Recording capacity of offline media: the density units and any number of densities.
''' </summary>
Public Class OfflineRecordingCapacity
    Dim _parent As OfflineTransfer
    Dim _Root As MetadataMain

    Private _RecordingDensityUnits As String = ""
    ''' <summary>
    ''' Densities are kept as text and are not parsed. The list starts empty from its initializer
    ''' and the getter hands out this same list.
    ''' </summary>
    Private _RecordingDensities As New List(Of String)

    Public Sub New(ByRef parent As OfflineTransfer, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
    End Sub

    Public Property RecordingDensityUnits() As String
        Get
            Return _RecordingDensityUnits
        End Get
        Set(ByVal Value As String)
            _RecordingDensityUnits = Value
        End Set
    End Property

    Public Property RecordingDensities() As List(Of String)
        Get
            Return _RecordingDensities
        End Get
        Set(ByVal Value As List(Of String))
            _RecordingDensities = Value
        End Set
    End Property
End Class

End Namespace
