Namespace FGDCMetadata.Shared
'Classes to describe contact information
Public Class Contact
    ''' <summary>
    ''' None of these setters validates anything. Any string, including Nothing, is stored as given,
    ''' and each list holds any number of entries, including none.
    ''' </summary>
    Private _ContactType As ContactClasses.ContactType
    Private _Person As String
    Private _Organization As String
    Private _Position As String
    Private _HoursOfService As String
    Private _ContactInstructions As String
    ''' <summary>
    ''' The three phone-style lists and the email list are kept apart, so a fax number stored here
    ''' never appears in VoiceTelephoneNumbers or the reverse.
    ''' </summary>
    Private _VoiceTelephoneNumbers As List(Of String)
    Private _FaxNumbers As List(Of String)
    Private _TDDTTYNumbers As List(Of String)
    Private _EmailAddresses As List(Of String)
    Private _Addresses As List(Of ContactClasses.ContactAddress)
    ''' <summary>
    ''' Set once from the constructor argument; no property reads it back out, so only code inside
    ''' this class can reach it.
    ''' </summary>
    Private _Root As MetadataMain

#Region "Properties"
    ''' <summary>
    ''' The constructor starts this at ContactType.Unknown; any later value comes only from a
    ''' caller's assignment.
    ''' </summary>
    Public Property ContactType() As ContactClasses.ContactType
        Get
            Return _ContactType
        End Get
        Set(ByVal Value As ContactClasses.ContactType)
            _ContactType = Value
        End Set
    End Property

    Public Property Person() As String
        Get
            Return _Person
        End Get
        Set(ByVal Value As String)
            _Person = Value
        End Set
    End Property

    Public Property Organization() As String
        Get
            Return _Organization
        End Get
        Set(ByVal Value As String)
            _Organization = Value
        End Set
    End Property

    Public Property Position() As String
        Get
            Return _Position
        End Get
        Set(ByVal Value As String)
            _Position = Value
        End Set
    End Property

    Public Property HoursOfService() As String
        Get
            Return _HoursOfService
        End Get
        Set(ByVal Value As String)
            _HoursOfService = Value
        End Set
    End Property

    Public Property ContactInstructions() As String
        Get
            Return _ContactInstructions
        End Get
        Set(ByVal Value As String)
            _ContactInstructions = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter hands back the stored list itself, so callers add numbers by calling Add on the
    ''' result; assigning a new list replaces it, and assigning Nothing makes later reads return
    ''' Nothing.
    ''' </summary>
    Public Property VoiceTelephoneNumbers() As List(Of String)
        Get
            Return _VoiceTelephoneNumbers
        End Get
        Set(ByVal Value As List(Of String))
            _VoiceTelephoneNumbers = Value
        End Set
    End Property

    Public Property FaxNumbers() As List(Of String)
        Get
            Return _FaxNumbers
        End Get
        Set(ByVal Value As List(Of String))
            _FaxNumbers = Value
        End Set
    End Property

    Public Property TDDTTYNumbers() As List(Of String)
        Get
            Return _TDDTTYNumbers
        End Get
        Set(ByVal Value As List(Of String))
            _TDDTTYNumbers = Value
        End Set
    End Property

    Public Property EmailAddresses() As List(Of String)
        Get
            Return _EmailAddresses
        End Get
        Set(ByVal Value As List(Of String))
            _EmailAddresses = Value
        End Set
    End Property

    ''' <summary>
    ''' Like the other lists, this returns the live list, so an address built with New
    ''' ContactAddress(Me, root) shows up here only after the caller adds it through this getter.
    ''' </summary>
    Public Property Addresses() As List(Of ContactClasses.ContactAddress)
        Get
            Return _Addresses
        End Get
        Set(ByVal Value As List(Of ContactClasses.ContactAddress))
            _Addresses = Value
        End Set
    End Property
#End Region
#Region "Constructors"
    ''' <summary>
    ''' Root is only read here and never reassigned, so passing it ByRef leaves the caller's
    ''' variable unchanged.
    ''' </summary>
    Public Sub New(ByRef Root As MetadataMain)
        _Root = Root
        ' Starts as Unknown until a caller assigns a real type.
        ContactType = ContactClasses.ContactType.Unknown
        ' Text fields start as empty strings rather than Nothing, so a fresh contact can be read
        ' without null checks until a caller stores Nothing.
        Person = ""
        Organization = ""
        Position = ""
        HoursOfService = ""
        ContactInstructions = ""
        ' Each constructor call makes its own lists, so two contacts share a list only if a setter
        ' later assigns the same instance to both.
        VoiceTelephoneNumbers = New List(Of String)
        FaxNumbers = New List(Of String)
        TDDTTYNumbers = New List(Of String)
        EmailAddresses = New List(Of String)
        ' Starts empty. A ContactAddress built with this contact as parent is not added here by
        ' its own constructor; the caller must add it.
        Addresses = New List(Of ContactClasses.ContactAddress)
    End Sub
#End Region
End Class


End Namespace


Namespace FGDCMetadata.Shared.ContactClasses
''' <summary>
''' One postal address of a contact. Addresses is a list of strings kept apart from City,
''' StateOrProvince, PostalCode and Country. No field is checked.
''' </summary>
Public Class ContactAddress
    ''' <summary>
    ''' Free text with no fixed set of values; it starts empty.
    ''' </summary>
    Private _AddressType As String
    ''' <summary>
    ''' The address lines sit in list order, apart from the City, StateOrProvince, PostalCode and
    ''' Country fields.
    ''' </summary>
    Private _Addresses As List(Of String)
    Private _City As String
    Private _StateOrProvince As String
    Private _PostalCode As String
    Private _Country As String
    ''' <summary>
    ''' A back-reference to the owning contact; no property exposes it, and nothing here keeps it in
    ''' step with that contact's Addresses list.
    ''' </summary>
    Private _parent As FGDCMetadata.Shared.Contact
    Private _Root As MetadataMain
#Region "Properties"

    Public Property AddressType() As String
        Get
            Return _AddressType
        End Get
        Set(ByVal Value As String)
            _AddressType = Value
        End Set
    End Property

    ''' <summary>
    ''' Returns the live list, so lines added through the getter are kept; setting a different list
    ''' drops the old one from this address.
    ''' </summary>
    Public Property Addresses() As List(Of String)
        Get
            Return _Addresses
        End Get
        Set(ByVal Value As List(Of String))
            _Addresses = Value
        End Set
    End Property

    Public Property City() As String
        Get
            Return _City
        End Get
        Set(ByVal Value As String)
            _City = Value
        End Set
    End Property

    Public Property StateOrProvince() As String
        Get
            Return _StateOrProvince
        End Get
        Set(ByVal Value As String)
            _StateOrProvince = Value
        End Set
    End Property

    Public Property PostalCode() As String
        Get
            Return _PostalCode
        End Get
        Set(ByVal Value As String)
            _PostalCode = Value
        End Set
    End Property

    Public Property Country() As String
        Get
            Return _Country
        End Get
        Set(ByVal Value As String)
            _Country = Value
        End Set
    End Property
#End Region
#Region "Constructors"
    ''' <summary>
    ''' Records the parent but does not add itself to the parent's Addresses list.
    ''' </summary>
    Public Sub New(ByRef parent As FGDCMetadata.Shared.Contact, ByRef Root As MetadataMain)
        ' Both arguments are stored as given, even Nothing, and neither is reassigned, so ByRef
        ' does not change the caller's variables.
        _parent = parent
        _Root = Root
        ' As in Contact, text fields start empty rather than Nothing, so reading them from a fresh
        ' address needs no null check.
        AddressType = ""
        ' A new list for each address, so two addresses built from the same parent do not share
        ' address lines.
        Addresses = New List(Of String)
        City = ""
        StateOrProvince = ""
        PostalCode = ""
        Country = ""

    End Sub
#End Region
End Class

'End ContactClasses namespace
End Namespace
