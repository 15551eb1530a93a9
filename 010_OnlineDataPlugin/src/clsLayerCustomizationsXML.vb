''' <summary>
''' Layer settings saved as the attributes of an XML node, one attribute a layer property
''' (Name="Roads" Visible="False").
''' </summary>
Public Class clsLayerCustomizationsXML
    ''' <summary>
    ''' Sets each property named by an attribute of Node on the layer with LayerHandle.
    ''' </summary>
    Public Shared Sub LoadLayerCustomizations(ByVal Node As System.Xml.XmlNode, ByVal LayerHandle As Integer, ByVal MainPlugin As clsODPMWInterface)
        Dim Lyr As MapWindow.Interfaces.Layer = MainPlugin.m_MapWin.Layers.Item(LayerHandle)
        For Each Attribute As System.Xml.XmlAttribute In Node.Attributes
            CallByName(Lyr, Attribute.Name, CallType.Let, Attribute.Value)
        Next
    End Sub
End Class
