' Turns a cache element and its log entries from XML into public fields, and writes them back out
' as XML text. Attribute and child element names are stripped of their namespace prefix and
' handed, with the node's text, to clsGPXbase.SetSomething, which targets the field of that name.
' So each field name must equal its tag name, with a few renames. A cache builds one log object
' per child of its logs element, and the cache's ToString embeds the logs' own ToString output.
Option Strict Off
Option Explicit On

Imports System.Collections.Generic
Imports System.Xml
Imports System.Security

Public Class clsGroundspeakLog
' <groundspeak:log id="27182547">
'<groundspeak:date>2009-07-19T07:00:00Z</groundspeak:date>
'<groundspeak:type>Found it</groundspeak:type>
'<groundspeak:finder id="360547">...</groundspeak:finder>
'<groundspeak:text>Note to self: Don't take the bike with you, it's deserted 200m from here :D</groundspeak:text>
'</groundspeak:log>

    Public logid As String
    Public logdate As String
    Public logtype As String
    Public logfinder As String
    Public logfinderid As String
    Public logtext As String

    Public Sub New(ByVal aXML As XmlNode)
        For Each att As XmlAttribute In aXML.Attributes
            ' Every attribute name is prefixed with "log", so the id attribute lands in logid.
            clsGPXbase.SetSomething(Me, "log" & att.Name, att.InnerText)
        Next
        For Each chl As XmlNode In aXML.ChildNodes
            ' Replace removes the prefix wherever it appears in the name, not just at the start.
            Dim tag As String = chl.Name.Replace("groundspeak:", "")
            If tag = "finder" Then
                ' The finder's id is read from its first attribute by position, not by name. Its
                ' text still reaches logfinder through the line below.
                logfinderid = chl.Attributes.Item(0).InnerText
            End If
            clsGPXbase.SetSomething(Me, "log" & tag, chl.InnerText)
        Next
    End Sub

    ''' <summary>
    ''' Values are inserted exactly as stored, with no escaping, and each element ends with a line
    ''' feed.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return "<groundspeak:log id=""" & logid & """>" & vbLf & _
            "<groundspeak:date>" & logdate & "</groundspeak:date>" & vbLf & _
            "<groundspeak:type>" & logtype & "</groundspeak:type>" & vbLf & _
            "<groundspeak:finder id=""" & logfinderid & """>" & logfinder & "</groundspeak:finder>" & vbLf & _
            "<groundspeak:text>" & logtext & "</groundspeak:text>" & vbLf & _
            "</groundspeak:log>" & vbLf
    End Function

End Class

Public Class clsGroundspeakCache
    ' <groundspeak:cache id="1874600" available="True" archived="False" xmlns:groundspeak="http://www.groundspeak.com/cache/1/0" >
    '   <groundspeak:name>Gidovec - Pacific</groundspeak:name>
    '   <groundspeak:placed_by>...</groundspeak:placed_by>
    '   <groundspeak:owner id="951699">...</groundspeak:owner>
    '   <groundspeak:type>Traditional Cache</groundspeak:type>
    '   <groundspeak:container>Small</groundspeak:container>
    '   <groundspeak:difficulty>1.0</groundspeak:difficulty>
    '   <groundspeak:terrain>1.0</groundspeak:terrain>
    '   <groundspeak:country>Croatia</groundspeak:country>
    '   <groundspeak:state>Grad Zagreb</groundspeak:state>
    '   <groundspeak:short_description html="True">GPS-u na ulazu? Ipak se dobro pogledaj oko sebe</groundspeak:short_description>
    '   <groundspeak:long_description html="True">&lt;div align="center"&gt;&lt;font size="+1"&gt;Gidovec&lt;/font&gt;&lt;/div&gt;</groundspeak:long_description>
    '   <groundspeak:encoded_hints>Na ulazu</groundspeak:encoded_hints>
    '   <groundspeak:logs>
    ' </groundspeak:logs>
    ' <groundspeak:travelbugs />
    '</groundspeak:cache>

    Public id As String
    Public available As Boolean
    Public archived As Boolean

    Public name As String
    Public placed_by As String
    Public owner As String
    Public cachetype As String
    Public container As String
    Public difficulty As Single
    Public terrain As Single
    Public country As String
    Public state As String
    Public short_description As String
    Public long_description As String
    Public encoded_hints As String
    Public logs As New List(Of clsGroundspeakLog)
    Public travelbugs As String

    Public Sub New(ByVal aXML As XmlNode)
        ' Attribute names map unchanged, so id, available and archived fill the fields of the same
        ' names.
        For Each att As XmlAttribute In aXML.Attributes
            clsGPXbase.SetSomething(Me, att.Name, att.InnerText)
        Next

        For Each chl As XmlNode In aXML.ChildNodes
            Dim tag As String = chl.Name.Replace("groundspeak:", "")
            Select Case tag
                ' The type element is renamed because its text belongs in the cachetype field.
                Case "type" : tag = "cachetype"
                ' Setting tag to Nothing keeps the logs element's combined text from being
                ' assigned as well; its children have already become log objects.
                Case "logs" : For Each g As XmlNode In chl.ChildNodes : logs.Add(New clsGroundspeakLog(g)) : Next : tag = Nothing
            End Select

            ' The length check also skips a tag that was the bare prefix.
            If tag IsNot Nothing AndAlso tag.Length > 0 Then
                clsGPXbase.SetSomething(Me, tag, chl.InnerText)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Only id and archived are written as attributes. Inner elements carry no prefix, while the
    ''' outer tag does. Only the three description and hint fields pass through
    ''' SecurityElement.Escape, which turns characters such as &lt; and &amp; into entities.
    ''' Difficulty and terrain are converted with the current culture, so 1.5 can come out as 1,5.
    ''' String.Concat calls ToString on each log in list order.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return "<groundspeak:cache id =""" & id & """ archived = """ & archived & """>" & vbLf & _
            "<name>" & name & "</name>" & vbLf & _
            "<placed_by>" & placed_by & "</placed_by>" & vbLf & _
            "<owner>" & owner & "</owner>" & vbLf & _
            "<type>" & cachetype & "</type>" & vbLf & _
            "<container>" & container & "</container>" & vbLf & _
            "<difficulty>" & difficulty & "</difficulty>" & vbLf & _
            "<terrain>" & terrain & "</terrain>" & vbLf & _
            "<short_description>" & SecurityElement.Escape(short_description) & "</short_description>" & vbLf & _
            "<long_description>" & SecurityElement.Escape(long_description) & "</long_description>" & vbLf & _
            "<encoded_hints>" & SecurityElement.Escape(encoded_hints) & "</encoded_hints>" & vbLf & _
            "<logs>" & String.Concat(logs) & "</logs>" & vbLf & _
            "<travelbugs>" & travelbugs & "</travelbugs>" & vbLf & _
            "</groundspeak:cache>" & vbLf
    End Function

End Class
