Option Strict On

Imports System.Reflection
Imports System.Xml.Serialization

''' <summary>Base class which we can derive from to get typed classes coming from GPX XML nodes.
''' Kind of native object representation of GPX elements</summary>
Public Class clsGPXbase
    'Note to self.  This is really dumb!
    'there are placed in the GPX where elements are disjoint because of arbitrary element order restriction of the orig XML DTD
    'It is legal to go extensions... link...more tags...more extensions etc
    'But do we replicate all that silliness here, or do we suppose, per most writers all extensions are at the end.  I'll do the latter.

    ''' <summary>Any extensions found in the xml are added here as XML strings</summary>
    Private extensions As List(Of String)

    ''' <summary>Clear any stored extensions and links</summary>
    Public Overridable Sub Clear()
        ' Both lists go back to Nothing rather than being emptied. SetExtension and AddLink
        ' create them again on first use, and extensionsString and linkString return "" while
        ' they are Nothing.
        extensions = Nothing
        linkField = Nothing
    End Sub

    ''' <summary>Set a series of extensions</summary>
    ''' <param name="aExtensionsNode">An XML extensions node</param>
    Public Sub SetExtensions(aExtensionsNode As Xml.XmlElement)
        ' Each child is cast to XmlElement, so the extensions node is expected to hold only
        ' elements. A comment or text child would throw here.
        For Each lNode As Xml.XmlElement In aExtensionsNode.ChildNodes
            ' The inner XML is stored unescaped, so nested markup round-trips as markup. A tag
            ' repeated within one extensions node replaces the earlier one, so only the last
            ' copy survives.
            SetExtension(lNode.Name, lNode.InnerXml)
        Next
    End Sub

    ''' <summary>Set a particular extension tag value.  Will remove any existing matching tag</summary>
    ''' <param name="aTag"></param>
    ''' <param name="aValue"></param>
    ''' <remarks>Available for use by plugins</remarks>
    Public Sub SetExtension(aTag As String, aValue As String)
        ' The closing ">" in the match keeps tag "ele" from matching a stored "<elevation>"
        ' entry. Entries are only ever built below as "<tag>value</tag>", so a prefix test is
        ' enough.
        Dim match As String = "<" & aTag & ">"
        Dim i As Integer
        If extensions Is Nothing Then
            extensions = New List(Of String)
        Else
            For i = 0 To extensions.Count - 1
                ' This method removes before it adds, so each tag is held at most once and a
                ' single removal suffices.
                If extensions(i).StartsWith(match) Then
                    ' Exit For is required after RemoveAt. The loop bound was fixed at entry,
                    ' so continuing would index past the shortened list.
                    extensions.RemoveAt(i)
                    Exit For
                End If
            Next
        End If
        ' A replaced tag moves to the end, so saved order can differ from read order. For
        ' example, "hr" then "cad" then "hr" again saves as cad, hr.
        extensions.Add(match & aValue & "</" & aTag & ">")
    End Sub

    ''' <summary>For saving extensions</summary>
    ''' <returns>Extensions surrounded by extensions tag</returns>
    Public Function extensionsString() As String
        ' This returns "" when there is nothing to save, so callers can concatenate the result
        ' unconditionally.
        Dim lExtensions As String = ""
        If Not extensions Is Nothing AndAlso extensions.Count > 0 Then
            lExtensions = "<extensions>" & vbLf
            For Each lExtension As String In extensions
                lExtensions &= lExtension & vbLf
            Next
            lExtensions &= "</extensions>" & vbLf
        End If
        Return lExtensions
    End Function

    Private linkField As List(Of clsGPXlink)

    '''<remarks/>
    <XmlElement("link")>
    Public Property link() As List(Of clsGPXlink)
        Get
            Return linkField
        End Get
        Set(ByVal value As List(Of clsGPXlink))
            linkField = value
        End Set
    End Property

    ''' <summary>Read a link XML node</summary>
    Protected Sub AddLink(aLink As Xml.XmlElement)
        ' The list is created lazily, so link stays Nothing for elements with no link
        ' children.
        If linkField Is Nothing Then linkField = New List(Of clsGPXlink)
        linkField.Add(New clsGPXlink(aLink))
    End Sub

    ''' <summary>Output gpx link tags as string to save</summary>
    ''' <returns></returns>
    Public Function linkString() As String
        Dim lString As String = ""

        ' This returns "" when there are no links. Each link is written on its own line
        ' without any wrapper tag.
        If Not link Is Nothing AndAlso link.Count > 0 Then
            For Each lLink As clsGPXlink In link
                lString &= lLink.ToString() & vbLf
            Next
        End If
        Return lString
    End Function

    ''' <summary>Enables setting of a public property by name for a particular object</summary>
    ''' <param name="aObject">The object to have a property set</param>
    ''' <param name="aFieldName">The name of the property within that object to set</param>
    ''' <param name="aValue">The value to be assigned.  Will likely be type converted</param>
    ''' <returns>True if successfully set</returns>
    ''' <remarks>GPX file can have enormous numbers of fields.  Here is a way to handle them programatically without need of a big 'ol switch statement</remarks>
    Public Shared Function SetSomething(ByRef aObject As Object, aFieldName As String, aValue As Object) As Boolean
        ' The value is assigned through reflection, so aObject is only read and is never
        ' replaced despite ByRef.
        Dim lType As System.Type = aObject.GetType
        Dim lSuccess As Boolean = True
        Try
            ' A public property is tried first. A public field of the same name is used only
            ' when no property matches. Lookup is case-sensitive.
            Dim lPropInfo As PropertyInfo = lType.GetProperty(aFieldName)
            If lPropInfo IsNot Nothing Then
                ' Only primitive, String, DateTime and Decimal targets are handled. Nullable,
                ' list or class types fall to Case Else and report False.
                Select Case Type.GetTypeCode(lPropInfo.PropertyType)
                    Case TypeCode.String
                        lPropInfo.SetValue(aObject, CStr(aValue), Nothing)
                    Case TypeCode.Double
                        ' GPX numbers have a dot whatever the culture. For example, attribute
                        ' minlat="42.5" becomes 42.5 as a Double.
                        lPropInfo.SetValue(aObject, Convert.ToDouble(aValue, Globalization.CultureInfo.InvariantCulture), Nothing)
                    Case TypeCode.DateTime
                        lPropInfo.SetValue(aObject, CDate(aValue), Nothing)
                    Case TypeCode.Int32
                        lPropInfo.SetValue(aObject, CInt(aValue), Nothing)
                    Case TypeCode.Char
                        lPropInfo.SetValue(aObject, CChar(aValue), Nothing)
                    Case TypeCode.SByte
                        lPropInfo.SetValue(aObject, CSByte(aValue), Nothing)
                    Case TypeCode.Byte
                        lPropInfo.SetValue(aObject, CByte(aValue), Nothing)
                    Case TypeCode.Int16
                        lPropInfo.SetValue(aObject, CShort(aValue), Nothing)
                    Case TypeCode.UInt32
                        lPropInfo.SetValue(aObject, CUInt(aValue), Nothing)
                    Case TypeCode.Int64
                        lPropInfo.SetValue(aObject, CLng(aValue), Nothing)
                    Case TypeCode.UInt16
                        lPropInfo.SetValue(aObject, CUShort(aValue), Nothing)
                    Case TypeCode.Boolean
                        lPropInfo.SetValue(aObject, CBool(aValue), Nothing)
                    Case TypeCode.Single
                        lPropInfo.SetValue(aObject, Convert.ToSingle(aValue, Globalization.CultureInfo.InvariantCulture), Nothing)
                    Case TypeCode.Decimal
                        lPropInfo.SetValue(aObject, Convert.ToDecimal(aValue, Globalization.CultureInfo.InvariantCulture), Nothing)
                    Case TypeCode.UInt64
                        lPropInfo.SetValue(aObject, CULng(aValue), Nothing)
                    Case Else
                        lSuccess = False
                End Select
                ' Once a property matched, the field lookup is skipped, even when the property
                ' type was unsupported and lSuccess is False.
                Exit Try
            End If
            Dim lFieldInfo As FieldInfo = lType.GetField(aFieldName)
            If lFieldInfo IsNot Nothing Then

                Select Case Type.GetTypeCode(lFieldInfo.FieldType)
                    Case TypeCode.String
                        lFieldInfo.SetValue(aObject, CStr(aValue))
                    Case TypeCode.Double
                        lFieldInfo.SetValue(aObject, Convert.ToDouble(aValue, Globalization.CultureInfo.InvariantCulture))
                    Case TypeCode.DateTime
                        lFieldInfo.SetValue(aObject, CDate(aValue))
                    Case TypeCode.Int32
                        lFieldInfo.SetValue(aObject, CInt(aValue))
                    Case TypeCode.Char
                        lFieldInfo.SetValue(aObject, CChar(aValue))
                    Case TypeCode.SByte
                        lFieldInfo.SetValue(aObject, CSByte(aValue))
                    Case TypeCode.Byte
                        lFieldInfo.SetValue(aObject, CByte(aValue))
                    Case TypeCode.Int16
                        lFieldInfo.SetValue(aObject, CShort(aValue))
                    Case TypeCode.UInt32
                        lFieldInfo.SetValue(aObject, CUInt(aValue))
                    Case TypeCode.Int64
                        lFieldInfo.SetValue(aObject, CLng(aValue))
                    Case TypeCode.UInt16
                        lFieldInfo.SetValue(aObject, CUShort(aValue))
                    Case TypeCode.Boolean
                        lFieldInfo.SetValue(aObject, CBool(aValue))
                    Case TypeCode.Single
                        lFieldInfo.SetValue(aObject, Convert.ToSingle(aValue, Globalization.CultureInfo.InvariantCulture))
                    Case TypeCode.Decimal
                        lFieldInfo.SetValue(aObject, Convert.ToDecimal(aValue, Globalization.CultureInfo.InvariantCulture))
                    Case TypeCode.UInt64
                        lFieldInfo.SetValue(aObject, CULng(aValue))
                    Case Else
                        lSuccess = False
                End Select
            Else
                lSuccess = False
            End If
        Catch ex As Exception
            lSuccess = False
        End Try
        Return lSuccess
    End Function

End Class
