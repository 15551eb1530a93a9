Option Explicit On
Option Strict On

Namespace FGDCMetadata.SpatialReferenceClasses
''' <summary>
''' Holds the geodetic model and all three system kinds together, and SystemType records which one
''' applies. The others are built empty and are not cleared when SystemType changes.
''' </summary>
Public Class HorizontalCoordSystem

#Region "Variables"

    Private _GeodeticModel As GeodeticModel
    Private _SystemType As HorizontalSystemType
    Private _GeographicSystem As GeographicSystem
    Private _PlanarSystem As List(Of PlanarSystem)
    Private _LocalSystem As LocalSystem

    Private _parent As SpatialReference
    Private _Root As MetadataMain

#End Region


#Region "Public Properties"
    ''' <summary>
    ''' Reference frame for horizontal coordinates.
    ''' </summary>
    Public Property GeodeticModel() As GeodeticModel
        Get
            Return _GeodeticModel
        End Get
        Set(ByVal value As GeodeticModel)
            _GeodeticModel = value
        End Set
    End Property

    ''' <summary>
    ''' Method used to reference horizontal locations in the data set.
    ''' </summary>
    Public Property SystemType() As HorizontalSystemType
        Get
            Return _SystemType
        End Get
        Set(ByVal value As HorizontalSystemType)
            _SystemType = value
        End Set
    End Property

    ''' <summary>
    ''' Geographic coordinate data.
    ''' </summary>
    Public Property GeographicSystem() As GeographicSystem
        Get
            Return _GeographicSystem
        End Get
        Set(ByVal value As GeographicSystem)
            _GeographicSystem = value
        End Set
    End Property

    ''' <summary>
    ''' Plane of Projection.
    ''' </summary>
    Public Property PlanarSystem() As List(Of PlanarSystem)
        Get
            Return _PlanarSystem
        End Get
        Set(ByVal value As List(Of PlanarSystem))
            _PlanarSystem = value
        End Set
    End Property

    ''' <summary>
    ''' Information specific to this data set when a planar or geographic reference system is not used.
    ''' </summary>
    Public Property LocalSystem() As LocalSystem
        Get
            Return _LocalSystem
        End Get
        Set(ByVal value As LocalSystem)
            _LocalSystem = value
        End Set
    End Property
#End Region

#Region "Constructors"

    ''' <summary>
    ''' Child of SpatialReference Class
    ''' </summary>
    ''' <param name="parent">The type of this parameter determines the Root of the child classes</param>
    Public Sub New(ByRef parent As SpatialReference, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        _GeodeticModel = New GeodeticModel(Me, _Root)
        ' Starts as Unknown until a system type is chosen.
        _SystemType = HorizontalSystemType.Unknown
        _GeographicSystem = New GeographicSystem(Me, _Root)
        ' Planar systems are kept as a list that starts empty. The geographic and local systems
        ' are single objects.
        _PlanarSystem = New List(Of PlanarSystem)
        _LocalSystem = New LocalSystem(Me, _Root)
    End Sub

#End Region

End Class

''' <summary>
''' The datum and ellipsoid names are free text. The two numeric fields are checked as positive
''' doubles.
''' </summary>
Public Class GeodeticModel

#Region "Variables"

    Private _HorizontalDatumName As String
    Private _EllipsoidName As String
    Private _SemiMajorAxis As String
    Private _DenominatorFlatteningRatio As String

    Private _parent As HorizontalCoordSystem
    Private _Root As MetadataMain

#End Region


#Region "Public Properties"

    ''' <summary>
    ''' Name of the horizontal datum
    ''' </summary>
    Public Property HorizontalDatumName() As String
        Get
            Return _HorizontalDatumName
        End Get
        Set(ByVal value As String)
            _HorizontalDatumName = value
        End Set
    End Property

    ''' <summary>
    ''' Name of the reference ellipsoid
    ''' </summary>
    Public Property EllipsoidName() As String
        Get
            Return _EllipsoidName
        End Get
        Set(ByVal value As String)
            _EllipsoidName = value
        End Set
    End Property

    ''' <summary>
    ''' Semi-major axis of the ellipsoid
    ''' </summary>
    Public Property SemiMajorAxis() As String
        Get
            Return _SemiMajorAxis
        End Get
        Set(ByVal value As String)
            ' The number is read with a decimal point, as the file stores it, whatever the user's
            ' locale. The text is stored as entered, so "6378137" stays "6378137". Zero or
            ' negative values clear the field and log an error, and so does text that cannot be
            ' parsed, through the Catch. Empty input clears the field without an error.
            Try
                If value <> "" Then
                    Dim Axis As Double = Double.Parse(value, Globalization.CultureInfo.InvariantCulture)
                    If Axis > 0 Then
                        _SemiMajorAxis = value
                    Else
                        _SemiMajorAxis = ""
                        _Root.Errors.Add("The Semi-major Axis (" & value & ") must be a numeric value greater than 0.0.", Nothing, Nothing, Nothing)
                    End If
                Else
                    _SemiMajorAxis = ""
                End If
            Catch ex As Exception
                _SemiMajorAxis = ""
                _Root.Errors.Add("The Semi-major Axis (" & value & ") must be a numeric value greater than 0.0.", Nothing, Nothing, Nothing)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Denominator of the flattening ratio of the ellipsoid
    ''' </summary>
    Public Property DenominatorFlatteningRatio() As String
        Get
            Return _DenominatorFlatteningRatio
        End Get
        Set(ByVal value As String)
            ' Same rules as SemiMajorAxis. For example, "298.257" is stored, while "0" or "abc"
            ' clear the field and log an error.
            Try
                If value <> "" Then
                    Dim Ratio As Double = Double.Parse(value, Globalization.CultureInfo.InvariantCulture)
                    If Ratio > 0 Then
                        _DenominatorFlatteningRatio = value
                    Else
                        _DenominatorFlatteningRatio = ""
                        _Root.Errors.Add("The Denominator of Flattening Ratio (" & value & ") must be a numeric value greater than 0.0.", Nothing, Nothing, Nothing)
                    End If
                Else
                    _DenominatorFlatteningRatio = ""
                End If
            Catch ex As Exception
                _DenominatorFlatteningRatio = ""
                _Root.Errors.Add("The Denominator of Flattening Ratio (" & value & ") must be a numeric value greater than 0.0.", Nothing, Nothing, Nothing)
            End Try
        End Set
    End Property
#End Region

#Region "Constructors"

    ''' <summary>
    ''' Child of HorizontalCoordSystem Class
    ''' </summary>
    ''' <param name="parent">The type of this parameter determines the Root of the child classes</param>
    Public Sub New(ByRef parent As HorizontalCoordSystem, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        _HorizontalDatumName = ""
        _EllipsoidName = ""
        ' The defaults go straight to the fields, so the greater-than-zero check does not run. A
        ' new model reports "0" for both values until they are assigned.
        _SemiMajorAxis = CStr(0)
        _DenominatorFlatteningRatio = CStr(0)
    End Sub

#End Region

End Class

''' <summary>
''' The resolutions are checked as positive doubles, and the units must come from a fixed list.
''' </summary>
Public Class GeographicSystem

#Region "Variables"

    Private _LatitudeResolution As String
    Private _LongitudeResolution As String
    Private _CoordinateUnits As String

    Private _parent As HorizontalCoordSystem
    Private _Root As MetadataMain

#End Region


#Region "Public Properties"

    ''' <summary>
    ''' Minimum difference between two adjacent latitude values
    ''' </summary>
    Public Property LatitudeResolution() As String
        Get
            Return _LatitudeResolution
        End Get
        Set(ByVal value As String)
            ' Any positive double is kept exactly as typed, for example "0.0001". Zero, negatives
            ' and unparsable text clear the field and log an error. Empty input clears the field
            ' without an error.
            Try
                If value <> "" Then
                    Dim Lat As Double = Double.Parse(value, Globalization.CultureInfo.InvariantCulture)
                    If Lat > 0 Then
                        _LatitudeResolution = value
                    Else
                        _LatitudeResolution = ""
                        _Root.Errors.Add("The Latitude Resolution (" & value & ") must be a numeric value greater than 0.0.", Nothing, Nothing, Nothing)
                    End If
                Else
                    _LatitudeResolution = ""
                End If
            Catch ex As Exception
                _LatitudeResolution = ""
                _Root.Errors.Add("The Latitude Resolution (" & value & ") must be a numeric value greater than 0.0.", Nothing, Nothing, Nothing)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Minimum difference between two adjacent longitude values
    ''' </summary>
    Public Property LongitudeResolution() As String
        Get
            Return _LongitudeResolution
        End Get
        Set(ByVal value As String)
            ' Same rules as LatitudeResolution.
            Try
                If value <> "" Then
                    Dim [Long] As Double = Double.Parse(value, Globalization.CultureInfo.InvariantCulture)
                    If [Long] > 0 Then
                        _LongitudeResolution = value
                    Else
                        _LongitudeResolution = ""
                        _Root.Errors.Add("The Longitude Resolution (" & value & ") must be a numeric value greater than 0.0.", Nothing, Nothing, Nothing)
                    End If
                Else
                    _LongitudeResolution = ""
                End If
            Catch ex As Exception
                _LongitudeResolution = ""
                _Root.Errors.Add("The Longitude Resolution (" & value & ") must be a numeric value greater than 0.0.", Nothing, Nothing, Nothing)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Units of the geographic coordinates
    ''' </summary>
    Public Property CoordinateUnits() As String
        Get
            Return _CoordinateUnits
        End Get
        Set(ByVal value As String)
            ' Only these seven exact names are kept. Other values, including an empty string, are
            ' dropped without an error and the previous unit stays.
            If value = "Decimal degrees" Or value = "Decimal minutes" Or value = "Decimal seconds" Or _
                value = "Degrees and decimal minutes" Or value = "Degrees, minutes, and decimal seconds" Or _
                value = "Radians" Or value = "Grads" Then
                _CoordinateUnits = value
            End If
        End Set
    End Property
#End Region

#Region "Constructors"

    ''' <summary>
    ''' Child of HorizontalCoordSystem Class
    ''' </summary>
    ''' <param name="parent">The type of this parameter determines the Root of the child classes</param>
    Public Sub New(ByRef parent As HorizontalCoordSystem, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        _LatitudeResolution = ""
        _LongitudeResolution = ""
        _CoordinateUnits = ""
    End Sub

#End Region

End Class

''' <summary>
''' Used when neither a planar nor a geographic system applies. Both fields are free text with no
''' checks.
''' </summary>
Public Class LocalSystem

#Region "Variables"

    Private _Description As String
    Private _GeoreferenceInfo As String

    Private _parent As HorizontalCoordSystem
    Private _Root As MetadataMain

#End Region


#Region "Public Properties"

    ''' <summary>
    ''' Information such as the radius (in meters) of the sphere if the data are based on it, or a reference to the section that describes the coordinate system in the processing steps section if the coordinate data were taken from a digitizing tablet. 
    ''' </summary>
    ''' <remarks>Required element</remarks>
    Public Property Description() As String
        Get
            Return _Description
        End Get
        Set(ByVal value As String)
            _Description = value
        End Set
    End Property

    ''' <summary>
    ''' Method used to translate the local coordinates into known coordinates, like a reference. 
    ''' </summary>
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

    ''' <summary>
    ''' Child of HorizontalCoordSystem Class
    ''' </summary>
    ''' <param name="parent">The type of this parameter determines the Root of the child classes</param>
    Public Sub New(ByRef parent As HorizontalCoordSystem, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        _Description = ""
        _GeoreferenceInfo = ""
    End Sub

#End Region

End Class
End Namespace
