Option Explicit On
Option Strict On

Namespace FGDCMetadata.DataOrganizationClasses
''' <summary>
''' Holds raster and point-vector information side by side. ReferenceMethod records which one
''' applies, and neither child is cleared when the method changes.
''' </summary>
Public Class DirectSpatialReference

#Region "Variables"

    Private _ReferenceMethod As String
    Private _RasterObjectInformation As RasterObjectInfo
    Private _PointVectorObjectInformation As PointVectorObjectInfo

    Private _parent As DataOrganization
    Private _Root As MetadataMain

#End Region


#Region "Public Properties"
    ''' <summary>
    ''' Method used to represent geographic information in the dataset.
    ''' </summary>
    ''' <remarks>This is a required element.</remarks>
    Public Property ReferenceMethod() As String
        Get
            Return _ReferenceMethod
        End Get
        Set(ByVal value As String)
            ' An empty string clears the method. Any other unlisted value resets the field to
            ' empty and logs an error naming the rejected text.
            If value = "" Or value = "Point" Or value = "Vector" Or value = "Raster" Then
                _ReferenceMethod = value
            Else
                _ReferenceMethod = ""
                _Root.Errors.Add("The Direct Spatial Reference Method (" & value & ") can only be Point, Vector, or Raster.", Nothing, Nothing, Nothing)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Information that identifies the organization of the raster data in the dataset.
    ''' </summary>
    ''' <remarks>Repeatable element with four subelements: Raster Object Type, Row Count, Column Count, and Vertical Count.</remarks>
    Public Property RasterObjectInformation() As RasterObjectInfo
        Get
            Return _RasterObjectInformation
        End Get
        Set(ByVal value As RasterObjectInfo)
            _RasterObjectInformation = value
        End Set
    End Property

    ''' <summary>
    ''' Information that identifies the organization of the point or vector data in the dataset.
    ''' </summary>
    ''' <remarks>Repeatable element with three subelements: SDTS, VPF, and Terms of Description.</remarks>
    Public Property PointVectorObjectInformation() As PointVectorObjectInfo
        Get
            Return _PointVectorObjectInformation
        End Get
        Set(ByVal value As PointVectorObjectInfo)
            _PointVectorObjectInformation = value
        End Set
    End Property
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Child class of Data Organization Class
    ''' </summary>
    ''' <param name="parent">The type of this parameter determines the Root of the child classes</param>
    Public Sub New(ByRef parent As DataOrganization, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        _ReferenceMethod = ""
        _RasterObjectInformation = New RasterObjectInfo(Me, _Root)
        _PointVectorObjectInformation = New PointVectorObjectInfo(Me, _Root)
    End Sub

#End Region

End Class

Public Class RasterObjectInfo

#Region "Variables"

    Private _RasterObjectType As String
    Private _RowCount As String
    Private _ColumnCount As String
    Private _VerticalCount As String

    Private _parent As DirectSpatialReference
    Private _Root As MetadataMain

#End Region


#Region "Public Properties"

    ''' <summary>
    ''' Name of the basic data unit in the raster data.
    ''' </summary>
    ''' <remarks>Value must be one of the following: point, pixel, grid cell, voxel.</remarks>
    Public Property RasterObjectType() As String
        Get
            Return _RasterObjectType
        End Get
        Set(ByVal value As String)
            ' Only these four capitalized names are kept. Anything else, including an empty
            ' string, is dropped without an error and the old value stays.
            If value = "Point" Or value = "Pixel" Or value = "Grid Cell" Or value = "Voxel" Then
                _RasterObjectType = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Total number of rows of raster data.
    ''' </summary>
    ''' <remarks>Integer</remarks>
    Public Property RowCount() As String
        Get
            Return _RowCount
        End Get
        Set(ByVal value As String)
            ' Integer.Parse rejects fractions and values beyond Int32, such as "2.5" or
            ' "3000000000". These end in the Catch and log the same message. The text is stored as
            ' entered, so " 12" with spaces passes the parse and keeps its spaces.
            Try
                If value <> "" Then
                    Dim row As Integer = Integer.Parse(value)
                    ' This runs only after Integer.Parse has succeeded, so it acts as a plain
                    ' greater-than-zero test. For example, "0" and "-4" are rejected and "12" is
                    ' stored.
                    If CDbl(value) > 0 Then
                        _RowCount = value
                    Else
                        _RowCount = ""
                        _Root.Errors.Add("The Row Count (" & value & ") must be an integer greater than 0.", Nothing, Nothing, Nothing)
                    End If
                Else
                    ' Empty input clears the count without logging an error.
                    _RowCount = ""
                End If
            Catch ex As Exception
                _RowCount = ""
                _Root.Errors.Add("The Row Count (" & value & ") must be an integer greater than 0.", Nothing, Nothing, Nothing)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Total number of columns of raster data.
    ''' </summary>
    ''' <remarks>Integer</remarks>
    Public Property ColumnCount() As String
        Get
            Return _ColumnCount
        End Get
        Set(ByVal value As String)
            ' Same rules as RowCount. Empty input clears the field, positive Int32 text is stored
            ' unchanged, and anything else clears the field and logs an error.
            Try
                If value <> "" Then
                    Dim col As Integer = Integer.Parse(value)
                    If CDbl(value) > 0 Then
                        _ColumnCount = value
                    Else
                        _ColumnCount = ""
                        _Root.Errors.Add("The Column Count (" & value & ") must be an integer greater than 0.", Nothing, Nothing, Nothing)
                    End If
                Else
                    _ColumnCount = ""
                End If
            Catch ex As Exception
                _ColumnCount = ""
                _Root.Errors.Add("The Column Count (" & value & ") must be an integer greater than 0.", Nothing, Nothing, Nothing)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Number of vertical direction groupings.
    ''' </summary>
    ''' <remarks>Integer</remarks>
    Public Property VerticalCount() As String
        Get
            Return _VerticalCount
        End Get
        Set(ByVal value As String)
            ' Same rules as RowCount, applied to the number of vertical groupings.
            Try
                If value <> "" Then
                    Dim Vert As Integer = Integer.Parse(value)
                    If CDbl(value) > 0 Then
                        _VerticalCount = value
                    Else
                        _VerticalCount = ""
                        _Root.Errors.Add("The Vertical Count (" & value & ") must be an integer greater than 0.", Nothing, Nothing, Nothing)
                    End If
                Else
                    _VerticalCount = ""
                End If
            Catch ex As Exception
                _VerticalCount = ""
                _Root.Errors.Add("The Vertical Count (" & value & ") must be an integer greater than 0.", Nothing, Nothing, Nothing)
            End Try
        End Set
    End Property
#End Region

#Region "Constructors"
    ''' <summary>
    ''' Child class of Direct Spatial Reference Class
    ''' </summary>
    ''' <param name="parent">The type of this parameter determines the Root of the child classes</param>
    Public Sub New(ByRef parent As DirectSpatialReference, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        _RasterObjectType = ""
        ' The defaults are written straight to the fields, so the setter checks do not run. A new
        ' object reports "0" for all three counts until a value is assigned.
        _RowCount = CStr(0)
        _ColumnCount = CStr(0)
        _VerticalCount = CStr(0)

    End Sub
#End Region

End Class

Public Class PointVectorObjectInfo
#Region "Variables"

    Private _UsingSDTS As Boolean
    Private _VPFTopologyLayer As String
    Private _TermsList As List(Of PointVectorTermsDescription)

    Private _parent As DirectSpatialReference
    Private _Root As MetadataMain

#End Region


#Region "Public Properties"
    ''' <summary>
    ''' Flag indicating if the dataset is using Spatial Data Transfer Standard (SDTS). Value must be True is this element is used, and is false if not present.
    ''' </summary>
    Public Property UsingSDTS() As Boolean
        Get
            Return _UsingSDTS
        End Get
        Set(ByVal value As Boolean)
            _UsingSDTS = value
        End Set
    End Property

    ''' <summary>
    ''' Topology Level of the vector dataset.
    ''' </summary>
    ''' <remarks>Value must be: 1, 2, or 3</remarks>
    Public Property VPFTopologyLayer() As String
        Get
            Return _VPFTopologyLayer
        End Get
        Set(ByVal value As String)
            Dim Topo As Integer

            ' Integer.Parse accepts forms like "02", which parse to 2 and are kept as "02". Values
            ' outside 1 to 3 and non-integers clear the field and log an error. Empty input clears
            ' it without an error.
            Try
                If value <> "" Then
                    Topo = Integer.Parse(value)
                    If Topo = 1 Or Topo = 2 Or Topo = 3 Then
                        _VPFTopologyLayer = value
                    Else
                        _VPFTopologyLayer = ""
                        _Root.Errors.Add("VPF Topology Layer (" & value & ") must be 1, 2, or 3.", Nothing, Nothing, Nothing)
                    End If
                Else
                    _VPFTopologyLayer = ""
                End If

            Catch ex As Exception
                _VPFTopologyLayer = ""
                _Root.Errors.Add("VPF Topology Layer (" & value & ") must be 1, 2, or 3.", Nothing, Nothing, Nothing)
            End Try
        End Set
    End Property

    ''' <summary>
    ''' List of terms used in the Vector Object Information of the metadata.
    ''' </summary>
    Public Property TermsList() As List(Of PointVectorTermsDescription)
        Get
            ' Returns the stored list itself. The setter replaces the list and accepts Nothing.
            Return _TermsList
        End Get
        Set(ByVal value As List(Of PointVectorTermsDescription))
            _TermsList = value
        End Set
    End Property
#End Region

#Region "Constructors"

    ''' <summary>
    ''' Child of DirectSpatialReference Class
    ''' </summary>
    ''' <param name="parent">The type of this parameter determines the Root of the child classes</param>
    Public Sub New(ByRef parent As DirectSpatialReference, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        ' Starts True, so a new object reports SDTS until it is set to False.
        _UsingSDTS = True
        _VPFTopologyLayer = CStr(0)
        _TermsList = New List(Of PointVectorTermsDescription)

    End Sub
#End Region

End Class

''' <summary>
''' One term entry. The names TermType accepts depend on the type fixed at construction, and that
''' type cannot be changed later.
''' </summary>
Public Class PointVectorTermsDescription

#Region "Variables"

    Private _TermType As String
    Private _TermCount As String
    Private _parent As DirectSpatialReference
    Private _Root As MetadataMain
    Private _Type As PointVectorTermType

#End Region


#Region "Public Properties"

    ''' <summary>
    ''' Name of the terms used in :  SDTS or VPF
    ''' </summary>
    Public Property TermType() As String
        Get
            Return _TermType
        End Get
        Set(ByVal value As String)
            ' Only the SDTS and VPF types have a list of names. For any other type value, nothing
            ' is ever stored. In both lists an empty string clears the term, while unlisted names
            ' are dropped without an error and the old value stays.
            If _Type = PointVectorTermType.SDTS Then
                If value = "" Or value = "Point" Or value = "Entity point" Or value = "Label point" Or value = "Area point" Or _
                    value = "Node, planar graph" Or value = "Node, network" Or value = "String" Or value = "Link" Or _
                    value = "Complete chain" Or value = "Area chain" Or value = "Network chain, planar graph" Or _
                    value = "Network chain, nonplanar graph" Or value = "Circular arc, three point center" Or value = "Elliptical arc" Or _
                    value = "Uniform B-spline" Or value = "Piecewise Bezier" Or value = "Ring with mixed composition" Or _
                    value = "Ring composed of strings" Or value = "Ring composed of chains" Or value = "Ring composed of arcs" Or _
                    value = "G-polygon" Or value = "GT-polygon composed of rings" Or value = "GT-polygon composed of chains" Or _
                    value = "Universe polygon composed of rings" Or value = "Universe polygon composed of chains" Or value = "Void polygon composed of rings" Or _
                    value = "Void polygon composed of chains" Then
                    _TermType = value
                End If

            ElseIf _Type = PointVectorTermType.VPF Then
                If value = "" Or value = "Node" Or value = "Edge" Or value = "Face" Or value = "Text" Then
                    _TermType = value
                End If
            End If

        End Set
    End Property

    ''' <summary>
    ''' Number of times the element is present in the dataset.
    ''' </summary>
    Public Property TermCount() As String
        Get
            Return _TermCount
        End Get
        Set(ByVal value As String)
            Dim TC As Integer
            Try
                If value <> "" Then
                    TC = Integer.Parse(value)
                    ' This tests the parsed integer directly. For example, "0" and "-1" log an
                    ' error, while "3" is stored as text.
                    If TC > 0 Then
                        _TermCount = value
                    Else
                        _TermCount = ""
                        _Root.Errors.Add("TermCount (" & value & ") must be an integer greater than 0.", Nothing, Nothing, Nothing)
                    End If
                Else
                    _TermCount = ""
                End If
            Catch ex As Exception
                _TermCount = ""
                _Root.Errors.Add("TermCount (" & value & ") must be an integer greater than 0.", Nothing, Nothing, Nothing)
            End Try
        End Set
    End Property
#End Region

#Region "Constructors"

    ''' <summary>
    ''' Child of DirectSpatialReference Class
    ''' </summary>
    ''' <param name="parent">The type of this parameter determines the Root of the child classes</param>
    Public Sub New(ByRef parent As DirectSpatialReference, ByVal type As PointVectorTermType, ByRef Root As MetadataMain)
        _parent = parent
        _Root = Root
        ' Stored before any TermType assignment can run, because that setter checks against it.
        _Type = type
        _TermType = ""
        _TermCount = ""
    End Sub

#End Region

End Class
End Namespace
