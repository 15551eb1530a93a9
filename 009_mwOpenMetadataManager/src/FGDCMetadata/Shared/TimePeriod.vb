' Builds object trees for a time period and for the planar and vertical parts of a spatial
' reference. A constructor that owns children creates them at once, passing itself as parent along
' with the one shared MetadataMain root. The setters are of three kinds: plain stores; whitelist
' setters that keep the old value when given text outside a fixed list; and resolution setters
' that parse a positive number and report bad input to the root's Errors list. The
' spatial-reference constructors write backing fields directly, so their empty starting strings
' bypass those checks.
Namespace FGDCMetadata.Shared
Public Class TimePeriod
    ''' <summary>
    ''' Currentness is free text; no list or format is enforced.
    ''' </summary>
    Private _Currentness As String
    ''' <summary>
    ''' Created in the constructor, so a new TimePeriod has a TimePeriodInfo until a caller assigns
    ''' Nothing through the setter.
    ''' </summary>
    Private _TimePeriodInfo As TimePeriodClasses.TimePeriodInfo
    Private _Root As MetadataMain
#Region "Properties"
    Public Property Currentness() As String
        Get
            Return _Currentness
        End Get
        Set(ByVal Value As String)
            _Currentness = Value
        End Set
    End Property

    Public Property TimePeriodInfo() As TimePeriodClasses.TimePeriodInfo
        Get
            Return _TimePeriodInfo
        End Get
        Set(ByVal Value As TimePeriodClasses.TimePeriodInfo)
            _TimePeriodInfo = Value
        End Set
    End Property
#End Region
#Region "Constructors"
    ''' <summary>
    ''' Currentness goes through its setter, which stores anything. The child is then built with Me
    ''' as its parent and with the shared root.
    ''' </summary>
    Public Sub New(ByRef Root As MetadataMain)
        _Root = Root
        Currentness = ""
        TimePeriodInfo = New TimePeriodClasses.TimePeriodInfo(Me, _Root)
    End Sub
#End Region
End Class

End Namespace


#Region "Spatial Reference Classes"
Namespace FGDCMetadata.SpatialReferenceClasses
#Region "Planar"
    ''' <summary>
    ''' Describes a planar coordinate system owned by a HorizontalCoordSystem. It carries encoding
    ''' details plus one instance each of the map-projection, grid and local descriptions, with
    ''' SystemType as a separate enum value.
    ''' </summary>
    Public Class PlanarSystem
        Private _PlanarCoordinateInfo As PlanarCoordinateInfo
        Private _SystemType As PlanarSystemType
        Private _MapProjection As MapProjection
        Private _GridCoordSystem As GridCoordinateSystem
        Private _LocalPlanarSystem As LocalPlanarSystem
        Private _parent As HorizontalCoordSystem
        Private _Root As MetadataMain

#Region "Properties"
        Public Property PlanarCoordinateInfo() As PlanarCoordinateInfo
            Get
                Return _PlanarCoordinateInfo
            End Get
            Set(ByVal value As PlanarCoordinateInfo)
                _PlanarCoordinateInfo = value
            End Set
        End Property
        ''' <summary>
        ''' Setting SystemType neither creates nor clears any of the three description objects; all
        ''' of them stay populated whichever type is chosen.
        ''' </summary>
        Public Property SystemType() As PlanarSystemType
            Get
                Return _SystemType
            End Get
            Set(ByVal value As PlanarSystemType)
                _SystemType = value
            End Set
        End Property
        Public Property MapProjection() As MapProjection
            Get
                Return _MapProjection
            End Get
            Set(ByVal value As MapProjection)
                _MapProjection = value
            End Set
        End Property
        Public Property GridCoordSystem() As GridCoordinateSystem
            Get
                Return _GridCoordSystem
            End Get
            Set(ByVal value As GridCoordinateSystem)
                _GridCoordSystem = value
            End Set
        End Property
        Public Property LocalPlanarSystem() As LocalPlanarSystem
            Get
                Return _LocalPlanarSystem
            End Get
            Set(ByVal value As LocalPlanarSystem)
                _LocalPlanarSystem = value
            End Set
        End Property
#End Region
#Region "Constructors"
        ''' <summary>
        ''' All children exist after construction, so readers can walk into MapProjection,
        ''' GridCoordSystem or LocalPlanarSystem without a Nothing check, unless a setter later
        ''' replaces one.
        ''' </summary>
        Public Sub New(ByRef parent As HorizontalCoordSystem, ByRef Root As MetadataMain)
            _parent = parent
            _Root = Root

            _PlanarCoordinateInfo = New PlanarCoordinateInfo(Me, _Root)
            ' Unknown until a caller picks a system type; nothing here derives it from the child
            ' objects.
            _SystemType = PlanarSystemType.Unknown
            _MapProjection = New MapProjection(Me, _Root)
            _GridCoordSystem = New GridCoordinateSystem(Me, _Root)
            _LocalPlanarSystem = New LocalPlanarSystem(Me, _Root)

        End Sub
#End Region
    End Class
    ''' <summary>
    ''' Records how planar coordinates are encoded and their distance units, holding both a
    ''' coordinate-pair and a distance-bearing representation at the same time.
    ''' </summary>
    Public Class PlanarCoordinateInfo
        Private _EncodingType As PlanarInfoEncodingType
        Private _EncodingMethod As String
        Private _DistanceUnits As String
        Private _CoordinateRepresentation As CoordinateRepresentation
        Private _DistanceBearingRepresentation As DistanceBearingRepresentation

        Private _parent As PlanarSystem
        Private _Root As MetadataMain
#Region "Properties"
        ''' <summary>
        ''' EncodingType and EncodingMethod are independent fields; setting one does not update or
        ''' check the other.
        ''' </summary>
        Public Property EncodingType() As PlanarInfoEncodingType
            Get
                Return _EncodingType
            End Get
            Set(ByVal value As PlanarInfoEncodingType)
                _EncodingType = value
            End Set
        End Property
        ''' <summary>
        ''' Only the three listed phrases are kept. Any other text, including "", is dropped without
        ''' an error and the previous value stays, so once set, the method cannot be cleared through
        ''' this setter.
        ''' </summary>
        Public Property EncodingMethod() As String
            Get
                Return _EncodingMethod
            End Get
            Set(ByVal value As String)
                If value = "coordinate pair" Or value = "distance and bearing" Or value = "row and column" Then
                    _EncodingMethod = value
                End If
            End Set
        End Property
        ''' <summary>
        ''' Stored as given, with no list check.
        ''' </summary>
        Public Property DistanceUnits() As String
            Get
                Return _DistanceUnits
            End Get
            Set(ByVal value As String)
                _DistanceUnits = value
            End Set
        End Property
        Public Property CoordinateRepresentation() As CoordinateRepresentation
            Get
                Return _CoordinateRepresentation
            End Get
            Set(ByVal value As CoordinateRepresentation)
                _CoordinateRepresentation = value
            End Set
        End Property
        Public Property DistanceBearingRepresentation() As DistanceBearingRepresentation
            Get
                Return _DistanceBearingRepresentation
            End Get
            Set(ByVal value As DistanceBearingRepresentation)
                _DistanceBearingRepresentation = value
            End Set
        End Property

#End Region
#Region "Constructors"
        ''' <summary>
        ''' _EncodingMethod is written directly because the setter would ignore "" and leave the
        ''' field Nothing.
        ''' </summary>
        Public Sub New(ByRef parent As PlanarSystem, ByRef Root As MetadataMain)
            _parent = parent
            _Root = Root

            _EncodingType = PlanarInfoEncodingType.Unknown
            _EncodingMethod = ""
            _DistanceUnits = ""
            ' Both representations are built regardless of EncodingType, each with this object as
            ' parent.
            _CoordinateRepresentation = New CoordinateRepresentation(Me, _Root)
            _DistanceBearingRepresentation = New DistanceBearingRepresentation(Me, _Root)
        End Sub
#End Region
    End Class
    ''' <summary>
    ''' Holds the x and y resolutions for coordinate-pair encoding as the caller's original text,
    ''' each either empty or a number above zero.
    ''' </summary>
    Public Class CoordinateRepresentation
        Private _AbscissaResolution As String
        Private _OrdinateResolution As String

        Private _parent As PlanarCoordinateInfo
        Private _Root As MetadataMain
#Region "Properties"
        ''' <summary>
        ''' The stored text is either "" or the caller's string unchanged, when it parses to a value
        ''' above zero. Empty input clears the field quietly; non-positive or unparsable input also
        ''' clears it and appends one message to the root's Errors list. For example, "0.5" is kept
        ''' as "0.5", while "-2" and "abc" each store "" and add one error.
        ''' </summary>
        Public Property AbscissaResolution() As String
            Get
                Return _AbscissaResolution
            End Get
            Set(ByVal value As String)
                ' The Try covers the parse, so a FormatException from text such as "abc" ends in
                ' the same empty value and message as a number at or below zero.
                Try
                    ' In Visual Basic, Nothing compares equal to "", so assigning Nothing clears
                    ' the field here without reaching Double.Parse.
                    If value <> "" Then
                        ' The number is read with a decimal point, as the file stores it, so "0,5"
                        ' is rejected on every machine. On this framework, a value too large for a
                        ' Double throws OverflowException and ends in the Catch. "NaN" parses but
                        ' fails the test below.
                        Dim t As Double = Double.Parse(value, Globalization.CultureInfo.InvariantCulture)
                        ' The original string is stored, not t, so its formatting survives. The
                        ' default parse style allows thousands separators and surrounding spaces,
                        ' so "1,000" is stored as "1,000" and " 2 " keeps its spaces.
                        If t > 0.0# Then
                            _AbscissaResolution = value
                        Else
                            _AbscissaResolution = ""
                            ' A rejected value leaves the field empty rather than keeping the
                            ' previous good value, so a bad assignment also erases earlier input.
                            _Root.Errors.Add("The Abscissa Resolution (" & value & ") must be a numeric value greater than 0.0.")
                        End If
                    Else
                        _AbscissaResolution = ""
                    End If
                Catch ex As Exception
                    _AbscissaResolution = ""
                    _Root.Errors.Add("The Abscissa Resolution (" & value & ") must be a numeric value greater than 0.0.")
                End Try
            End Set
        End Property
        ''' <summary>
        ''' Follows the same parse-and-report rule as AbscissaResolution, independently of it. For
        ''' example, setting the abscissa to "1" and the ordinate to "0" leaves the abscissa "1",
        ''' the ordinate "" and one error.
        ''' </summary>
        Public Property OrdinateResolution() As String
            Get
                Return _OrdinateResolution
            End Get
            Set(ByVal value As String)
                Try
                    If value <> "" Then
                        Dim t As Double = Double.Parse(value, Globalization.CultureInfo.InvariantCulture)
                        If t > 0.0# Then
                            _OrdinateResolution = value
                        Else
                            _OrdinateResolution = ""
                            _Root.Errors.Add("The Ordinate Resolution (" & value & ") must be a numeric value greater than 0.0.")
                        End If
                    Else
                        _OrdinateResolution = ""
                    End If
                Catch ex As Exception
                    _OrdinateResolution = ""
                    _Root.Errors.Add("The Ordinate Resolution (" & value & ") must be a numeric value greater than 0.0.")
                End Try
            End Set
        End Property
#End Region
#Region "Constructors"
        ''' <summary>
        ''' Both resolutions start empty, meaning none has been given, and no error is raised during
        ''' construction.
        ''' </summary>
        Public Sub New(ByRef parent As PlanarCoordinateInfo, ByRef Root As MetadataMain)
            _parent = parent
            _Root = Root

            _AbscissaResolution = ""
            _OrdinateResolution = ""
        End Sub
#End Region
    End Class
    ''' <summary>
    ''' Holds the settings for distance-and-bearing encoding: two numeric resolutions checked like
    ''' those of CoordinateRepresentation, and three text fields limited to fixed lists.
    ''' </summary>
    Public Class DistanceBearingRepresentation
        Private _DistanceResolution As String
        Private _BearingResolution As String
        Private _BearingUnits As String
        Private _BearingReferenceDirection As String
        Private _BearingReferenceMeridian As String

        Private _parent As PlanarCoordinateInfo
        Private _Root As MetadataMain
#Region "Properties"
        ''' <summary>
        ''' Parsed with the invariant culture and kept only when above zero. "" clears the field
        ''' quietly, while "0" or "x" clear it and add a Distance Resolution message.
        ''' </summary>
        Public Property DistanceResolution() As String
            Get
                Return _DistanceResolution
            End Get
            Set(ByVal value As String)
                Try
                    If value <> "" Then
                        Dim t As Double = Double.Parse(value, Globalization.CultureInfo.InvariantCulture)
                        If t > 0.0# Then
                            _DistanceResolution = value
                        Else
                            _DistanceResolution = ""
                            _Root.Errors.Add("The Distance Resolution (" & value & ") must be a numeric value greater than 0.0.")
                        End If
                    Else
                        _DistanceResolution = ""
                    End If
                Catch ex As Exception
                    _DistanceResolution = ""
                    _Root.Errors.Add("The Distance Resolution (" & value & ") must be a numeric value greater than 0.0.")
                End Try
            End Set
        End Property
        ''' <summary>
        ''' Same rule as DistanceResolution. For example, "0.001" is kept verbatim, and "-5" stores
        ''' "" and adds one Bearing Resolution message.
        ''' </summary>
        Public Property BearingResolution() As String
            Get
                Return _BearingResolution
            End Get
            Set(ByVal value As String)
                Try
                    If value <> "" Then
                        Dim t As Double = Double.Parse(value, Globalization.CultureInfo.InvariantCulture)
                        If t > 0.0# Then
                            _BearingResolution = value
                        Else
                            _BearingResolution = ""
                            _Root.Errors.Add("The Bearing Resolution (" & value & ") must be a numeric value greater than 0.0.")
                        End If
                    Else
                        _BearingResolution = ""
                    End If
                Catch ex As Exception
                    _BearingResolution = ""
                    _Root.Errors.Add("The Bearing Resolution (" & value & ") must be a numeric value greater than 0.0.")
                End Try
            End Set
        End Property
        ''' <summary>
        ''' Only the seven listed unit phrases are stored. Unlike the resolution setters, other text
        ''' adds no message to Errors and leaves the previous value in place.
        ''' </summary>
        Public Property BearingUnits() As String
            Get
                Return _BearingUnits
            End Get
            Set(ByVal value As String)
                If value = "Decimal degrees" Or value = "Decimal minutes" Or _
                value = "Decimal seconds" Or value = "Degrees and decimal minutes" Or _
                value = "Degrees, minutes, and decimal seconds" Or value = "Radians" Or _
                value = "Grads" Then
                    _BearingUnits = value
                End If
            End Set
        End Property
        ''' <summary>
        ''' Only "North" or "South" are accepted; anything else, including "", leaves the field
        ''' unchanged.
        ''' </summary>
        Public Property BearingReferenceDirection() As String
            Get
                Return _BearingReferenceDirection
            End Get
            Set(ByVal value As String)
                If value = "North" Or value = "South" Then
                    _BearingReferenceDirection = value
                End If
            End Set
        End Property
        ''' <summary>
        ''' Accepts the five listed meridian names; other text is ignored in the same silent way.
        ''' </summary>
        Public Property BearingReferenceMeridian() As String
            Get
                Return _BearingReferenceMeridian
            End Get
            Set(ByVal value As String)
                If value = "Assumed" Or value = "Grid" Or value = "Magnetic" Or value = "Astronomic" Or value = "Geodetic" Then
                    _BearingReferenceMeridian = value
                End If
            End Set
        End Property


#End Region
#Region "Constructors"
        ''' <summary>
        ''' Fields are written directly because the whitelist setters would ignore "" and leave the
        ''' strings Nothing.
        ''' </summary>
        Public Sub New(ByRef parent As PlanarCoordinateInfo, ByRef Root As MetadataMain)
            _parent = parent
            _Root = Root

            _DistanceResolution = ""
            _BearingReferenceDirection = ""
            _BearingUnits = ""
            _BearingResolution = ""
            _BearingReferenceMeridian = ""
        End Sub
#End Region
    End Class
    ''' <summary>
    ''' Describes a map projection by a free-text name, a projection enum with three variant enums,
    ''' and two string lists whose lengths are not tied together anywhere here.
    ''' </summary>
    Public Class MapProjection
        Private _SystemName As String
        Private _SystemDefinitionValues As List(Of String)
        ''' <summary>
        ''' Each variant enum starts at Unknown and is set on its own; nothing here checks that a
        ''' variant matches MapProjectionType.
        ''' </summary>
        Private _MapProjectionType As MapProjectionSystemType
        Private _MapProjectionMercatorType As MapProjectionSystemMercatorType
        Private _MapProjectionObliqueMercatorLineType As MapProjectionSystemObliqueMercatorLineType
        Private _MapProjectionPolarStereoType As MapProjectionSystemPolarStereoType
        Private _SystemDefinitionParameterTypes As List(Of String)

        Private _parent As PlanarSystem
        Private _Root As MetadataMain
#Region "Properties"
        ''' <summary>
        ''' Unlike GridCoordinateSystem.SystemName, this name is stored without a list check.
        ''' </summary>
        Public Property SystemName() As String
            Get
                Return _SystemName
            End Get
            Set(ByVal value As String)
                _SystemName = value
            End Set
        End Property
        ''' <summary>
        ''' The setter replaces the whole list reference and does not check for Nothing.
        ''' </summary>
        Public Property SystemDefinitionValues() As List(Of String)
            Get
                Return _SystemDefinitionValues
            End Get
            Set(ByVal value As List(Of String))
                _SystemDefinitionValues = value
            End Set
        End Property
        Public Property MapProjectionType() As MapProjectionSystemType
            Get
                Return _MapProjectionType
            End Get
            Set(ByVal value As MapProjectionSystemType)
                _MapProjectionType = value
            End Set
        End Property
        Public Property MapProjectionMercatorType() As MapProjectionSystemMercatorType
            Get
                Return _MapProjectionMercatorType
            End Get
            Set(ByVal value As MapProjectionSystemMercatorType)
                _MapProjectionMercatorType = value
            End Set
        End Property
        Public Property MapProjectionObliqueMercatorLineType() As MapProjectionSystemObliqueMercatorLineType
            Get
                Return _MapProjectionObliqueMercatorLineType
            End Get
            Set(ByVal value As MapProjectionSystemObliqueMercatorLineType)
                _MapProjectionObliqueMercatorLineType = value
            End Set
        End Property
        Public Property MapProjectionPolarStereoType() As MapProjectionSystemPolarStereoType
            Get
                Return _MapProjectionPolarStereoType
            End Get
            Set(ByVal value As MapProjectionSystemPolarStereoType)
                _MapProjectionPolarStereoType = value
            End Set
        End Property
        Public Property SystemDefinitionParameterTypes() As List(Of String)
            Get
                Return _SystemDefinitionParameterTypes
            End Get
            Set(ByVal value As List(Of String))
                _SystemDefinitionParameterTypes = value
            End Set
        End Property
#End Region
#Region "Constructors"
        ''' <summary>
        ''' Both lists start empty rather than Nothing, and every enum starts at Unknown.
        ''' </summary>
        Public Sub New(ByRef parent As PlanarSystem, ByRef Root As MetadataMain)
            _parent = parent
            _Root = Root

            _SystemName = ""
            _SystemDefinitionValues = New List(Of String)
            _MapProjectionType = MapProjectionSystemType.Unknown
            _MapProjectionMercatorType = MapProjectionSystemMercatorType.Unknown
            _MapProjectionObliqueMercatorLineType = MapProjectionSystemObliqueMercatorLineType.Unknown
            _MapProjectionPolarStereoType = MapProjectionSystemPolarStereoType.Unknown
            _SystemDefinitionParameterTypes = New List(Of String)

        End Sub
#End Region
    End Class
    ''' <summary>
    ''' Describes a grid coordinate system by a name from a fixed list, a grid enum with four
    ''' variant enums, and a list of definition values.
    ''' </summary>
    Public Class GridCoordinateSystem
        Private _SystemName As String
        Private _GridSystemType As GridCoordSystemType
        Private _GridSystemStatePlaneType As GridCoordSystemStatePlaneType
        Private _GridSystemObliqueMercatorLineType As GridCoordSystemObliqueMercatorLineType
        Private _GridCoordARCCoordType As GridCoordSystemARCCoordType
        Private _GridCoordUPSType As GridCoordSystemUPSType
        Private _SystemDefinitionValues As List(Of String)

        Private _parent As PlanarSystem
        Private _Root As MetadataMain
#Region "Properties"
        ''' <summary>
        ''' Only the eight listed names are stored. Other text, including "", is ignored without an
        ''' error, so a rejected name leaves the earlier one in place.
        ''' </summary>
        Public Property SystemName() As String
            Get
                Return _SystemName
            End Get
            Set(ByVal value As String)
                If value = "Universal Transverse Mercator" Or value = "Universal Polar Stereographic" Or _
                value = "State Plane Coordinate System 1927" Or value = "State Plane Coordinate System" Or _
                value = "State Plane Coordinate System 1983" Or value = "ARC Coordinate System" Or _
                value = "other grid system" Or value = "Other Grid System's Definition" Then
                    _SystemName = value
                End If
            End Set
        End Property
        ''' <summary>
        ''' GridSystemType is separate from SystemName; setting the name does not update the enum,
        ''' nor the other way round.
        ''' </summary>
        Public Property GridSystemType() As GridCoordSystemType
            Get
                Return _GridSystemType
            End Get
            Set(ByVal value As GridCoordSystemType)
                _GridSystemType = value
            End Set
        End Property
        Public Property GridSystemStatePlaneType() As GridCoordSystemStatePlaneType
            Get
                Return _GridSystemStatePlaneType
            End Get
            Set(ByVal value As GridCoordSystemStatePlaneType)
                _GridSystemStatePlaneType = value
            End Set
        End Property
        Public Property GridSystemObliqueMercatorLineType() As GridCoordSystemObliqueMercatorLineType
            Get
                Return _GridSystemObliqueMercatorLineType
            End Get
            Set(ByVal value As GridCoordSystemObliqueMercatorLineType)
                _GridSystemObliqueMercatorLineType = value
            End Set
        End Property
        Public Property GridCoordARCCoordType() As GridCoordSystemARCCoordType
            Get
                Return _GridCoordARCCoordType
            End Get
            Set(ByVal value As GridCoordSystemARCCoordType)
                _GridCoordARCCoordType = value
            End Set
        End Property
        Public Property GridCoordUPSType() As GridCoordSystemUPSType
            Get
                Return _GridCoordUPSType
            End Get
            Set(ByVal value As GridCoordSystemUPSType)
                _GridCoordUPSType = value
            End Set
        End Property
        Public Property SystemDefinitionValues() As List(Of String)
            Get
                Return _SystemDefinitionValues
            End Get
            Set(ByVal value As List(Of String))
                _SystemDefinitionValues = value
            End Set
        End Property

#End Region
#Region "Constructors"
        ''' <summary>
        ''' _SystemName is set directly because its setter would ignore "" and leave it Nothing.
        ''' </summary>
        Public Sub New(ByRef parent As PlanarSystem, ByRef Root As MetadataMain)
            _parent = parent
            _Root = Root

            _SystemName = ""

            _SystemDefinitionValues = New List(Of String)
            _GridSystemType = GridCoordSystemType.Unknown
            _GridSystemStatePlaneType = GridCoordSystemStatePlaneType.Unknown
            _GridSystemObliqueMercatorLineType = GridCoordSystemObliqueMercatorLineType.Unknown
            _GridCoordARCCoordType = GridCoordSystemARCCoordType.Unknown
            _GridCoordUPSType = GridCoordSystemUPSType.Unknown
        End Sub
#End Region
    End Class
    ''' <summary>
    ''' Holds the free-text description and georeference details of a local planar system; both are
    ''' stored as given.
    ''' </summary>
    Public Class LocalPlanarSystem
        Private _Description As String
        Private _GeoreferenceInfo As String

        Private _parent As PlanarSystem
        Private _Root As MetadataMain
#Region "Properties"
        Public Property Description() As String
            Get
                Return _Description
            End Get
            Set(ByVal value As String)
                _Description = value
            End Set
        End Property
        Public Property GeoreferenceInfo() As String
            Get
                Return _GeoreferenceInfo
            End Get
            Set(ByVal value As String)
                _GeoreferenceInfo = value
            End Set
        End Property

#End Region
#Region "Constructors"
        Public Sub New(ByRef parent As PlanarSystem, ByRef Root As MetadataMain)
            _parent = parent
            _Root = Root

            _Description = ""
            _GeoreferenceInfo = ""
        End Sub
#End Region
    End Class
#End Region

    ''' <summary>
    ''' Groups an altitude system and a depth system under a SpatialReference; both are created
    ''' together, each with this object as parent.
    ''' </summary>
    Public Class VerticalCoordSystem
        Private _AltitudeSystem As AltitudeSystem
        Private _DepthSystem As DepthSystem
        Private _parent As SpatialReference
        Private _Root As MetadataMain
#Region "Properties"
        Public Property AltitudeSystem() As AltitudeSystem
            Get
                Return _AltitudeSystem
            End Get
            Set(ByVal value As AltitudeSystem)
                _AltitudeSystem = value
            End Set
        End Property
        Public Property DepthSystem() As DepthSystem
            Get
                Return _DepthSystem
            End Get
            Set(ByVal value As DepthSystem)
                _DepthSystem = value
            End Set
        End Property

#End Region
#Region "Constructors"
        ''' <summary>
        ''' Neither child is optional here: both exist after construction, even if only one of them
        ''' is filled in.
        ''' </summary>
        Public Sub New(ByRef parent As SpatialReference, ByRef Root As MetadataMain)
            _parent = parent
            _Root = Root

            _AltitudeSystem = New AltitudeSystem(Me, _Root)
            _DepthSystem = New DepthSystem(Me, _Root)
        End Sub
#End Region
    End Class
    ''' <summary>
    ''' Holds the vertical datum, resolutions, units and encoding for altitudes. Unlike the planar
    ''' resolutions, entries in Resolutions get no numeric check.
    ''' </summary>
    Public Class AltitudeSystem
        Private _DatumName As String
        Private _Resolutions As List(Of String)
        Private _DistanceUnits As String
        Private _EncodingMethod As String

        Private _parent As VerticalCoordSystem
        Private _Root As MetadataMain
#Region "Properties"
        Public Property DatumName() As String
            Get
                Return _DatumName
            End Get
            Set(ByVal value As String)
                _DatumName = value
            End Set
        End Property
        ''' <summary>
        ''' The setter replaces the whole list reference and does not check for Nothing.
        ''' </summary>
        Public Property Resolutions() As List(Of String)
            Get
                Return _Resolutions
            End Get
            Set(ByVal value As List(Of String))
                _Resolutions = value
            End Set
        End Property
        Public Property DistanceUnits() As String
            Get
                Return _DistanceUnits
            End Get
            Set(ByVal value As String)
                _DistanceUnits = value
            End Set
        End Property

        ''' <summary>
        ''' Accepts only the three listed phrases and silently keeps the old value otherwise. The
        ''' list differs from DepthSystem's only in its first phrase, which names an elevation
        ''' coordinate rather than a depth one.
        ''' </summary>
        Public Property EncodingMethod() As String
            Get
                Return _EncodingMethod
            End Get
            Set(ByVal value As String)
                If value = "Explicit elevation coordinate included with horizontal coordinates" Or _
                value = "Implicit coordinate" Or value = "Attribute values" Then
                    _EncodingMethod = value
                End If
            End Set
        End Property
#End Region
#Region "Constructors"
        ''' <summary>
        ''' _EncodingMethod is written directly, because "" would not pass its setter.
        ''' </summary>
        Public Sub New(ByRef parent As VerticalCoordSystem, ByRef Root As MetadataMain)
            _parent = parent
            _Root = Root

            _DatumName = ""
            _Resolutions = New List(Of String)
            _DistanceUnits = ""
            _EncodingMethod = ""

        End Sub
#End Region
    End Class
    ''' <summary>
    ''' Mirrors AltitudeSystem field for field, but for depths, with its own encoding-method list.
    ''' </summary>
    Public Class DepthSystem
        Private _DatumName As String
        Private _Resolutions As List(Of String)
        Private _DistanceUnits As String
        Private _EncodingMethod As String

        Private _parent As VerticalCoordSystem
        Private _Root As MetadataMain
#Region "Properties"
        Public Property DatumName() As String
            Get
                Return _DatumName
            End Get
            Set(ByVal value As String)
                _DatumName = value
            End Set
        End Property
        Public Property Resolutions() As List(Of String)
            Get
                Return _Resolutions
            End Get
            Set(ByVal value As List(Of String))
                _Resolutions = value
            End Set
        End Property
        Public Property DistanceUnits() As String
            Get
                Return _DistanceUnits
            End Get
            Set(ByVal value As String)
                _DistanceUnits = value
            End Set
        End Property

        ''' <summary>
        ''' Same three-phrase rule as the altitude setter, but the explicit option names a depth
        ''' coordinate, so the altitude phrase is ignored here.
        ''' </summary>
        Public Property EncodingMethod() As String
            Get
                Return _EncodingMethod
            End Get
            Set(ByVal value As String)
                If value = "Explicit depth coordinate included with horizontal coordinates" Or _
                value = "Implicit coordinate" Or value = "Attribute values" Then
                    _EncodingMethod = value
                End If
            End Set
        End Property
#End Region
#Region "Constructors"
        ''' <summary>
        ''' Resolutions starts as an empty list and the strings as "", written directly so the
        ''' encoding whitelist is bypassed.
        ''' </summary>
        Public Sub New(ByRef parent As VerticalCoordSystem, ByRef Root As MetadataMain)
            _parent = parent
            _Root = Root

            _DatumName = ""
            _Resolutions = New List(Of String)
            _DistanceUnits = ""
            _EncodingMethod = ""

        End Sub
#End Region
    End Class


End Namespace
#End Region
