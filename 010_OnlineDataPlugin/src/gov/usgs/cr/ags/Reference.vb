' Provides a SOAP client for a remote index service whose operations take a coordinate extent with
' an EPSG code, a product-id string, a theme name, or no arguments at all. Each operation appears
' in three forms: a blocking function that sends its arguments through Invoke and casts the first
' returned value, and two Async overloads that start the same request through InvokeAsync. When an
' asynchronous call finishes, the base class calls a private handler cached in a per-operation
' SendOrPostCallback field. That handler wraps the outcome in an operation-specific event-args
' object and raises the matching Completed event. The endpoint is read from application settings
' at construction. A flag shared by the constructor, Url and UseDefaultCredentials ensures that
' default credentials switched on automatically for a localhost endpoint are switched off again
' when the address later moves to a non-local host.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace gov.usgs.cr.ags
    
    ''' <summary>
    ''' SoapHttpClientProtocol does the HTTP transport and XML serialization, and this class only
    ''' maps each remote operation onto it. The binding attribute's namespace must match the service
    ''' description, because it qualifies the request and response elements. DebuggerStepThrough
    ''' makes the debugger step over these members, so set a breakpoint inside a member to stop in
    ''' it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="Index_Service_SOAPSoap", [Namespace]:="http://gov.usgs.eros/")>  _
    Public Class Index_Service_SOAP
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Each OperationCompleted field holds the delegate handed to InvokeAsync for one
        ''' operation. It is created on the first asynchronous call and reused afterwards, so
        ''' repeated calls do not allocate a new delegate.
        ''' </summary>
        Private return_WMS_URLsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private return_WMS_URLs_ORTHOOperationCompleted As System.Threading.SendOrPostCallback
        
        Private return_Meta_URLsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private return_Attribute_ListOperationCompleted As System.Threading.SendOrPostCallback
        
        Private return_AttributesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private return_Attributes_OrthoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private return_Attributes_ElevationOperationCompleted As System.Threading.SendOrPostCallback
        
        Private return_Attributes_LandCoverOperationCompleted As System.Threading.SendOrPostCallback
        
        Private return_Product_Size_InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private return_Download_OptionsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private return_ThemesOperationCompleted As System.Threading.SendOrPostCallback
        
        Private return_Product_InfoOperationCompleted As System.Threading.SendOrPostCallback
        
        Private return_Product_List_By_ThemeOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Records whether UseDefaultCredentials counts as a deliberate choice. When it is False,
        ''' the Url setter may clear credentials that the constructor enabled only because the
        ''' endpoint was local.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' Builds the client against the configured endpoint and decides whether default
        ''' credentials were chosen automatically or are fixed from the start.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' Assigning through Me.Url goes through the shadowing property below rather than
            ' straight to the base, so its local-to-remote check applies even here.
            Me.Url = My.MySettings.Default.OnlineDataPlugin_gov_usgs_cr_ags_Index_Service_SOAP
            ' IsLocalFileSystemWebService constructs a System.Uri from the setting, so a malformed
            ' or relative address in configuration throws from the constructor.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' This must come after the assignment above, because the shadowing
                ' UseDefaultCredentials setter marks the flag True. Resetting it records that the
                ' credentials were turned on automatically, so a later move to a remote Url may
                ' turn them off.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local endpoint the flag is set True at once, so later Url changes
                ' never touch UseDefaultCredentials and only an explicit assignment changes it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows the base Url so that changing the address can also withdraw credentials that
        ''' were enabled automatically.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' The test reads MyBase.Url before it is overwritten, so it compares the old
                ' address with the new value. Credentials are cleared only when all three
                ' conditions hold: the old address is local, the credentials were set
                ' automatically, and the new address is not local. Example: a client built on
                ' localhost port 8080 that is then pointed at a remote host drops default
                ' credentials. The same client pointed at localhost port 9000 keeps them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' Writes through MyBase instead of Me, because the shadowing setter would mark
                    ' the flag as explicit and stop further automatic handling.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The assignment runs in every case. Only the credential adjustment above depends
                ' on the addresses.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any assignment from outside counts as a deliberate
        ''' choice.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' From this point on, the Url setter leaves the credential setting alone, whatever
                ' the old and new addresses are.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Each Completed event is raised once per finished asynchronous call of its operation,
        ''' whether the call succeeded, failed or was cancelled. Handlers should inspect Error and
        ''' Cancelled on the event args before reading results.
        ''' </summary>
        Public Event return_WMS_URLsCompleted As return_WMS_URLsCompletedEventHandler
        
        Public Event return_WMS_URLs_ORTHOCompleted As return_WMS_URLs_ORTHOCompletedEventHandler
        
        Public Event return_Meta_URLsCompleted As return_Meta_URLsCompletedEventHandler
        
        Public Event return_Attribute_ListCompleted As return_Attribute_ListCompletedEventHandler
        
        Public Event return_AttributesCompleted As return_AttributesCompletedEventHandler
        
        Public Event return_Attributes_OrthoCompleted As return_Attributes_OrthoCompletedEventHandler
        
        Public Event return_Attributes_ElevationCompleted As return_Attributes_ElevationCompletedEventHandler
        
        Public Event return_Attributes_LandCoverCompleted As return_Attributes_LandCoverCompletedEventHandler
        
        Public Event return_Product_Size_InfoCompleted As return_Product_Size_InfoCompletedEventHandler
        
        Public Event return_Download_OptionsCompleted As return_Download_OptionsCompletedEventHandler
        
        Public Event return_ThemesCompleted As return_ThemesCompletedEventHandler
        
        Public Event return_Product_InfoCompleted As return_Product_InfoCompletedEventHandler
        
        Public Event return_Product_List_By_ThemeCompleted As return_Product_List_By_ThemeCompletedEventHandler
        
        ''' <summary>
        ''' Document/literal with the Wrapped parameter style puts the arguments inside a wrapper
        ''' element named after the operation, and each parameter name becomes a child element name.
        ''' Renaming XMin or EPSG therefore changes the message the server receives. The first
        ''' string is the SOAPAction header value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gov.usgs.eros/return_WMS_URLs", RequestNamespace:="http://gov.usgs.eros/", ResponseNamespace:="http://gov.usgs.eros/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function return_WMS_URLs(ByVal XMin As Double, ByVal YMin As Double, ByVal XMax As Double, ByVal YMax As Double, ByVal EPSG As Integer) As WMSAttributes()
            ' The base class finds this method's SOAP metadata by the name string, so the string
            ' must stay equal to the function's own name. The argument array must follow the
            ' parameter order. Server faults and transport errors surface as exceptions from
            ' Invoke, and nothing here catches them.
            Dim results() As Object = Me.Invoke("return_WMS_URLs", New Object() {XMin, YMin, XMax, YMax, EPSG})
            ' With no ByRef parameters, index 0 of the returned array holds the deserialized
            ' return value. The cast therefore has to match the declared return type.
            Return CType(results(0),WMSAttributes())
        End Function
        
        ''' <summary>
        ''' Convenience overload that starts the call with Nothing as the user state.
        ''' </summary>
        Public Overloads Sub return_WMS_URLsAsync(ByVal XMin As Double, ByVal YMin As Double, ByVal XMax As Double, ByVal YMax As Double, ByVal EPSG As Integer)
            Me.return_WMS_URLsAsync(XMin, YMin, XMax, YMax, EPSG, Nothing)
        End Sub
        
        ''' <summary>
        ''' The user state travels with the pending request and comes back in the event args. It is
        ''' also the key that CancelAsync uses to find the request.
        ''' </summary>
        Public Overloads Sub return_WMS_URLsAsync(ByVal XMin As Double, ByVal YMin As Double, ByVal XMax As Double, ByVal YMax As Double, ByVal EPSG As Integer, ByVal userState As Object)
            ' Lazy creation means the delegate exists only after the first asynchronous call of
            ' this operation.
            If (Me.return_WMS_URLsOperationCompleted Is Nothing) Then
                Me.return_WMS_URLsOperationCompleted = AddressOf Me.Onreturn_WMS_URLsOperationCompleted
            End If
            ' Returns immediately. The result or error arrives later through the cached callback,
            ' never through a return value.
            Me.InvokeAsync("return_WMS_URLs", New Object() {XMin, YMin, XMax, YMax, EPSG}, Me.return_WMS_URLsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class posts this callback through the synchronization context captured when the
        ''' call started. In a UI application, handlers therefore run on the thread that began the
        ''' call.
        ''' </summary>
        Private Sub Onreturn_WMS_URLsOperationCompleted(ByVal arg As Object)
            ' Reads the hidden backing field that Visual Basic creates for the event. With no
            ' subscribers, the completed call is dropped silently and its results are discarded.
            If (Not (Me.return_WMS_URLsCompletedEvent) Is Nothing) Then
                ' The base class always passes InvokeCompletedEventArgs here, so the cast holds
                ' for any callback it issues.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied unchanged into the
                ' operation-specific args type, which gives handlers typed access to the result.
                RaiseEvent return_WMS_URLsCompleted(Me, New return_WMS_URLsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same extent-and-EPSG signature and return type as the previous operation, but aimed at a
        ''' different remote operation name. Keep the action string, the Invoke name and the
        ''' function name in step when editing.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gov.usgs.eros/return_WMS_URLs_ORTHO", RequestNamespace:="http://gov.usgs.eros/", ResponseNamespace:="http://gov.usgs.eros/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function return_WMS_URLs_ORTHO(ByVal XMin As Double, ByVal YMin As Double, ByVal XMax As Double, ByVal YMax As Double, ByVal EPSG As Integer) As WMSAttributes()
            Dim results() As Object = Me.Invoke("return_WMS_URLs_ORTHO", New Object() {XMin, YMin, XMax, YMax, EPSG})
            Return CType(results(0),WMSAttributes())
        End Function
        
        ''' <summary>
        ''' Passes Nothing as user state, exactly as the other short Async overloads do.
        ''' </summary>
        Public Overloads Sub return_WMS_URLs_ORTHOAsync(ByVal XMin As Double, ByVal YMin As Double, ByVal XMax As Double, ByVal YMax As Double, ByVal EPSG As Integer)
            Me.return_WMS_URLs_ORTHOAsync(XMin, YMin, XMax, YMax, EPSG, Nothing)
        End Sub
        
        Public Overloads Sub return_WMS_URLs_ORTHOAsync(ByVal XMin As Double, ByVal YMin As Double, ByVal XMax As Double, ByVal YMax As Double, ByVal EPSG As Integer, ByVal userState As Object)
            If (Me.return_WMS_URLs_ORTHOOperationCompleted Is Nothing) Then
                Me.return_WMS_URLs_ORTHOOperationCompleted = AddressOf Me.Onreturn_WMS_URLs_ORTHOOperationCompleted
            End If
            Me.InvokeAsync("return_WMS_URLs_ORTHO", New Object() {XMin, YMin, XMax, YMax, EPSG}, Me.return_WMS_URLs_ORTHOOperationCompleted, userState)
        End Sub
        
        Private Sub Onreturn_WMS_URLs_ORTHOOperationCompleted(ByVal arg As Object)
            If (Not (Me.return_WMS_URLs_ORTHOCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent return_WMS_URLs_ORTHOCompleted(Me, New return_WMS_URLs_ORTHOCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Follows the same extent-and-EPSG pattern, but the response deserializes into an array of
        ''' MetaAttributes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gov.usgs.eros/return_Meta_URLs", RequestNamespace:="http://gov.usgs.eros/", ResponseNamespace:="http://gov.usgs.eros/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function return_Meta_URLs(ByVal XMin As Double, ByVal YMin As Double, ByVal XMax As Double, ByVal YMax As Double, ByVal EPSG As Integer) As MetaAttributes()
            Dim results() As Object = Me.Invoke("return_Meta_URLs", New Object() {XMin, YMin, XMax, YMax, EPSG})
            Return CType(results(0),MetaAttributes())
        End Function
        
        Public Overloads Sub return_Meta_URLsAsync(ByVal XMin As Double, ByVal YMin As Double, ByVal XMax As Double, ByVal YMax As Double, ByVal EPSG As Integer)
            Me.return_Meta_URLsAsync(XMin, YMin, XMax, YMax, EPSG, Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches its own callback field, so completions of this operation never reach another
        ''' operation's handler.
        ''' </summary>
        Public Overloads Sub return_Meta_URLsAsync(ByVal XMin As Double, ByVal YMin As Double, ByVal XMax As Double, ByVal YMax As Double, ByVal EPSG As Integer, ByVal userState As Object)
            If (Me.return_Meta_URLsOperationCompleted Is Nothing) Then
                Me.return_Meta_URLsOperationCompleted = AddressOf Me.Onreturn_Meta_URLsOperationCompleted
            End If
            Me.InvokeAsync("return_Meta_URLs", New Object() {XMin, YMin, XMax, YMax, EPSG}, Me.return_Meta_URLsOperationCompleted, userState)
        End Sub
        
        Private Sub Onreturn_Meta_URLsOperationCompleted(ByVal arg As Object)
            If (Not (Me.return_Meta_URLsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent return_Meta_URLsCompleted(Me, New return_Meta_URLsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes no arguments, so only the wrapper element is sent.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gov.usgs.eros/return_Attribute_List", RequestNamespace:="http://gov.usgs.eros/", ResponseNamespace:="http://gov.usgs.eros/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function return_Attribute_List() As String()
            ' New Object(-1) {} is an empty array, which is how zero parameters are passed to
            ' Invoke.
            Dim results() As Object = Me.Invoke("return_Attribute_List", New Object(-1) {})
            Return CType(results(0),String())
        End Function
        
        ''' <summary>
        ''' With no request arguments, the only overload parameter is the user state.
        ''' </summary>
        Public Overloads Sub return_Attribute_ListAsync()
            Me.return_Attribute_ListAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' The empty argument array here must match the parameterless synchronous function.
        ''' </summary>
        Public Overloads Sub return_Attribute_ListAsync(ByVal userState As Object)
            If (Me.return_Attribute_ListOperationCompleted Is Nothing) Then
                Me.return_Attribute_ListOperationCompleted = AddressOf Me.Onreturn_Attribute_ListOperationCompleted
            End If
            Me.InvokeAsync("return_Attribute_List", New Object(-1) {}, Me.return_Attribute_ListOperationCompleted, userState)
        End Sub
        
        Private Sub Onreturn_Attribute_ListOperationCompleted(ByVal arg As Object)
            If (Not (Me.return_Attribute_ListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent return_Attribute_ListCompleted(Me, New return_Attribute_ListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The Attribs string is sent as the first child element, ahead of the extent. The result
        ''' is a jagged array: the first XmlArrayItem attribute names each inner array's element,
        ''' and the one with NestingLevel 1 applies to items inside those inner arrays.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gov.usgs.eros/return_Attributes", RequestNamespace:="http://gov.usgs.eros/", ResponseNamespace:="http://gov.usgs.eros/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function return_Attributes(ByVal Attribs As String, ByVal XMin As Double, ByVal YMin As Double, ByVal XMax As Double, ByVal YMax As Double, ByVal EPSG As Integer) As <System.Xml.Serialization.XmlArrayItemAttribute("ArrayOfCustomAttributes")> <System.Xml.Serialization.XmlArrayItemAttribute(NestingLevel:=1)> CustomAttributes()()
            Dim results() As Object = Me.Invoke("return_Attributes", New Object() {Attribs, XMin, YMin, XMax, YMax, EPSG})
            ' The cast is to a jagged array, CustomAttributes()(), not a two-dimensional one. Each
            ' inner array can have its own length.
            Return CType(results(0),CustomAttributes()())
        End Function
        
        Public Overloads Sub return_AttributesAsync(ByVal Attribs As String, ByVal XMin As Double, ByVal YMin As Double, ByVal XMax As Double, ByVal YMax As Double, ByVal EPSG As Integer)
            Me.return_AttributesAsync(Attribs, XMin, YMin, XMax, YMax, EPSG, Nothing)
        End Sub
        
        ''' <summary>
        ''' Argument order in the array (Attribs first, then the extent, then EPSG) mirrors the
        ''' synchronous call and must stay in step with it.
        ''' </summary>
        Public Overloads Sub return_AttributesAsync(ByVal Attribs As String, ByVal XMin As Double, ByVal YMin As Double, ByVal XMax As Double, ByVal YMax As Double, ByVal EPSG As Integer, ByVal userState As Object)
            If (Me.return_AttributesOperationCompleted Is Nothing) Then
                Me.return_AttributesOperationCompleted = AddressOf Me.Onreturn_AttributesOperationCompleted
            End If
            Me.InvokeAsync("return_Attributes", New Object() {Attribs, XMin, YMin, XMax, YMax, EPSG}, Me.return_AttributesOperationCompleted, userState)
        End Sub
        
        Private Sub Onreturn_AttributesOperationCompleted(ByVal arg As Object)
            If (Not (Me.return_AttributesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent return_AttributesCompleted(Me, New return_AttributesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Identical in shape to return_Attributes; only the operation name differs.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gov.usgs.eros/return_Attributes_Ortho", RequestNamespace:="http://gov.usgs.eros/", ResponseNamespace:="http://gov.usgs.eros/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function return_Attributes_Ortho(ByVal Attribs As String, ByVal XMin As Double, ByVal YMin As Double, ByVal XMax As Double, ByVal YMax As Double, ByVal EPSG As Integer) As <System.Xml.Serialization.XmlArrayItemAttribute("ArrayOfCustomAttributes")> <System.Xml.Serialization.XmlArrayItemAttribute(NestingLevel:=1)> CustomAttributes()()
            Dim results() As Object = Me.Invoke("return_Attributes_Ortho", New Object() {Attribs, XMin, YMin, XMax, YMax, EPSG})
            Return CType(results(0),CustomAttributes()())
        End Function
        
        Public Overloads Sub return_Attributes_OrthoAsync(ByVal Attribs As String, ByVal XMin As Double, ByVal YMin As Double, ByVal XMax As Double, ByVal YMax As Double, ByVal EPSG As Integer)
            Me.return_Attributes_OrthoAsync(Attribs, XMin, YMin, XMax, YMax, EPSG, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses its own callback field and event, so concurrent attribute requests of different
        ''' kinds complete independently.
        ''' </summary>
        Public Overloads Sub return_Attributes_OrthoAsync(ByVal Attribs As String, ByVal XMin As Double, ByVal YMin As Double, ByVal XMax As Double, ByVal YMax As Double, ByVal EPSG As Integer, ByVal userState As Object)
            If (Me.return_Attributes_OrthoOperationCompleted Is Nothing) Then
                Me.return_Attributes_OrthoOperationCompleted = AddressOf Me.Onreturn_Attributes_OrthoOperationCompleted
            End If
            Me.InvokeAsync("return_Attributes_Ortho", New Object() {Attribs, XMin, YMin, XMax, YMax, EPSG}, Me.return_Attributes_OrthoOperationCompleted, userState)
        End Sub
        
        Private Sub Onreturn_Attributes_OrthoOperationCompleted(ByVal arg As Object)
            If (Not (Me.return_Attributes_OrthoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent return_Attributes_OrthoCompleted(Me, New return_Attributes_OrthoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same jagged CustomAttributes result as the other attribute operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gov.usgs.eros/return_Attributes_Elevation", RequestNamespace:="http://gov.usgs.eros/", ResponseNamespace:="http://gov.usgs.eros/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function return_Attributes_Elevation(ByVal Attribs As String, ByVal XMin As Double, ByVal YMin As Double, ByVal XMax As Double, ByVal YMax As Double, ByVal EPSG As Integer) As <System.Xml.Serialization.XmlArrayItemAttribute("ArrayOfCustomAttributes")> <System.Xml.Serialization.XmlArrayItemAttribute(NestingLevel:=1)> CustomAttributes()()
            Dim results() As Object = Me.Invoke("return_Attributes_Elevation", New Object() {Attribs, XMin, YMin, XMax, YMax, EPSG})
            Return CType(results(0),CustomAttributes()())
        End Function
        
        Public Overloads Sub return_Attributes_ElevationAsync(ByVal Attribs As String, ByVal XMin As Double, ByVal YMin As Double, ByVal XMax As Double, ByVal YMax As Double, ByVal EPSG As Integer)
            Me.return_Attributes_ElevationAsync(Attribs, XMin, YMin, XMax, YMax, EPSG, Nothing)
        End Sub
        
        ''' <summary>
        ''' The user state from this overload returns in
        ''' return_Attributes_ElevationCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub return_Attributes_ElevationAsync(ByVal Attribs As String, ByVal XMin As Double, ByVal YMin As Double, ByVal XMax As Double, ByVal YMax As Double, ByVal EPSG As Integer, ByVal userState As Object)
            If (Me.return_Attributes_ElevationOperationCompleted Is Nothing) Then
                Me.return_Attributes_ElevationOperationCompleted = AddressOf Me.Onreturn_Attributes_ElevationOperationCompleted
            End If
            Me.InvokeAsync("return_Attributes_Elevation", New Object() {Attribs, XMin, YMin, XMax, YMax, EPSG}, Me.return_Attributes_ElevationOperationCompleted, userState)
        End Sub
        
        Private Sub Onreturn_Attributes_ElevationOperationCompleted(ByVal arg As Object)
            If (Not (Me.return_Attributes_ElevationCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent return_Attributes_ElevationCompleted(Me, New return_Attributes_ElevationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The two XmlArrayItem attributes are listed in the other order here. Their order in the
        ''' source does not change serialization, because NestingLevel decides which array level
        ''' each one applies to.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gov.usgs.eros/return_Attributes_LandCover", RequestNamespace:="http://gov.usgs.eros/", ResponseNamespace:="http://gov.usgs.eros/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function return_Attributes_LandCover(ByVal Attribs As String, ByVal XMin As Double, ByVal YMin As Double, ByVal XMax As Double, ByVal YMax As Double, ByVal EPSG As Integer) As <System.Xml.Serialization.XmlArrayItemAttribute(NestingLevel:=1)> <System.Xml.Serialization.XmlArrayItemAttribute("ArrayOfCustomAttributes")> CustomAttributes()()
            Dim results() As Object = Me.Invoke("return_Attributes_LandCover", New Object() {Attribs, XMin, YMin, XMax, YMax, EPSG})
            Return CType(results(0),CustomAttributes()())
        End Function
        
        Public Overloads Sub return_Attributes_LandCoverAsync(ByVal Attribs As String, ByVal XMin As Double, ByVal YMin As Double, ByVal XMax As Double, ByVal YMax As Double, ByVal EPSG As Integer)
            Me.return_Attributes_LandCoverAsync(Attribs, XMin, YMin, XMax, YMax, EPSG, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starts the land-cover attribute call and returns before any response arrives.
        ''' </summary>
        Public Overloads Sub return_Attributes_LandCoverAsync(ByVal Attribs As String, ByVal XMin As Double, ByVal YMin As Double, ByVal XMax As Double, ByVal YMax As Double, ByVal EPSG As Integer, ByVal userState As Object)
            If (Me.return_Attributes_LandCoverOperationCompleted Is Nothing) Then
                Me.return_Attributes_LandCoverOperationCompleted = AddressOf Me.Onreturn_Attributes_LandCoverOperationCompleted
            End If
            Me.InvokeAsync("return_Attributes_LandCover", New Object() {Attribs, XMin, YMin, XMax, YMax, EPSG}, Me.return_Attributes_LandCoverOperationCompleted, userState)
        End Sub
        
        Private Sub Onreturn_Attributes_LandCoverOperationCompleted(ByVal arg As Object)
            If (Not (Me.return_Attributes_LandCoverCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent return_Attributes_LandCoverCompleted(Me, New return_Attributes_LandCoverCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Sends a single string whose name suggests both a product id and a format. Its exact
        ''' layout is decided by the server and is not checked here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gov.usgs.eros/return_Product_Size_Info", RequestNamespace:="http://gov.usgs.eros/", ResponseNamespace:="http://gov.usgs.eros/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function return_Product_Size_Info(ByVal ProductIDandFormat As String) As ProductSizeInfo()
            Dim results() As Object = Me.Invoke("return_Product_Size_Info", New Object() {ProductIDandFormat})
            Return CType(results(0),ProductSizeInfo())
        End Function
        
        Public Overloads Sub return_Product_Size_InfoAsync(ByVal ProductIDandFormat As String)
            Me.return_Product_Size_InfoAsync(ProductIDandFormat, Nothing)
        End Sub
        
        ''' <summary>
        ''' The only request argument is the ProductIDandFormat string, followed by the callback and
        ''' user state.
        ''' </summary>
        Public Overloads Sub return_Product_Size_InfoAsync(ByVal ProductIDandFormat As String, ByVal userState As Object)
            If (Me.return_Product_Size_InfoOperationCompleted Is Nothing) Then
                Me.return_Product_Size_InfoOperationCompleted = AddressOf Me.Onreturn_Product_Size_InfoOperationCompleted
            End If
            Me.InvokeAsync("return_Product_Size_Info", New Object() {ProductIDandFormat}, Me.return_Product_Size_InfoOperationCompleted, userState)
        End Sub
        
        Private Sub Onreturn_Product_Size_InfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.return_Product_Size_InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent return_Product_Size_InfoCompleted(Me, New return_Product_Size_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes one product-id string and returns an array of DownloadOptions built from the
        ''' response.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gov.usgs.eros/return_Download_Options", RequestNamespace:="http://gov.usgs.eros/", ResponseNamespace:="http://gov.usgs.eros/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function return_Download_Options(ByVal ProductIDs As String) As DownloadOptions()
            Dim results() As Object = Me.Invoke("return_Download_Options", New Object() {ProductIDs})
            Return CType(results(0),DownloadOptions())
        End Function
        
        Public Overloads Sub return_Download_OptionsAsync(ByVal ProductIDs As String)
            Me.return_Download_OptionsAsync(ProductIDs, Nothing)
        End Sub
        
        ''' <summary>
        ''' Completion raises return_Download_OptionsCompleted through the cached handler below.
        ''' </summary>
        Public Overloads Sub return_Download_OptionsAsync(ByVal ProductIDs As String, ByVal userState As Object)
            If (Me.return_Download_OptionsOperationCompleted Is Nothing) Then
                Me.return_Download_OptionsOperationCompleted = AddressOf Me.Onreturn_Download_OptionsOperationCompleted
            End If
            Me.InvokeAsync("return_Download_Options", New Object() {ProductIDs}, Me.return_Download_OptionsOperationCompleted, userState)
        End Sub
        
        Private Sub Onreturn_Download_OptionsOperationCompleted(ByVal arg As Object)
            If (Not (Me.return_Download_OptionsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent return_Download_OptionsCompleted(Me, New return_Download_OptionsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Parameterless, like return_Attribute_List, and returns an array of Themes.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gov.usgs.eros/return_Themes", RequestNamespace:="http://gov.usgs.eros/", ResponseNamespace:="http://gov.usgs.eros/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function return_Themes() As Themes()
            ' Again uses an empty argument array because the operation has no parameters.
            Dim results() As Object = Me.Invoke("return_Themes", New Object(-1) {})
            Return CType(results(0),Themes())
        End Function
        
        Public Overloads Sub return_ThemesAsync()
            Me.return_ThemesAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Caches the themes callback on first use, then starts the call.
        ''' </summary>
        Public Overloads Sub return_ThemesAsync(ByVal userState As Object)
            If (Me.return_ThemesOperationCompleted Is Nothing) Then
                Me.return_ThemesOperationCompleted = AddressOf Me.Onreturn_ThemesOperationCompleted
            End If
            Me.InvokeAsync("return_Themes", New Object(-1) {}, Me.return_ThemesOperationCompleted, userState)
        End Sub
        
        Private Sub Onreturn_ThemesOperationCompleted(ByVal arg As Object)
            If (Not (Me.return_ThemesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent return_ThemesCompleted(Me, New return_ThemesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shares the product-id string input with return_Download_Options but deserializes into
        ''' ProductInfo.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gov.usgs.eros/return_Product_Info", RequestNamespace:="http://gov.usgs.eros/", ResponseNamespace:="http://gov.usgs.eros/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function return_Product_Info(ByVal ProductIDs As String) As ProductInfo()
            Dim results() As Object = Me.Invoke("return_Product_Info", New Object() {ProductIDs})
            Return CType(results(0),ProductInfo())
        End Function
        
        Public Overloads Sub return_Product_InfoAsync(ByVal ProductIDs As String)
            Me.return_Product_InfoAsync(ProductIDs, Nothing)
        End Sub
        
        ''' <summary>
        ''' The user state passed here comes back in return_Product_InfoCompletedEventArgs.
        ''' </summary>
        Public Overloads Sub return_Product_InfoAsync(ByVal ProductIDs As String, ByVal userState As Object)
            If (Me.return_Product_InfoOperationCompleted Is Nothing) Then
                Me.return_Product_InfoOperationCompleted = AddressOf Me.Onreturn_Product_InfoOperationCompleted
            End If
            Me.InvokeAsync("return_Product_Info", New Object() {ProductIDs}, Me.return_Product_InfoOperationCompleted, userState)
        End Sub
        
        Private Sub Onreturn_Product_InfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.return_Product_InfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent return_Product_InfoCompleted(Me, New return_Product_InfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The only operation with the Theme string placed after the extent and EPSG. Its element
        ''' order on the wire follows the parameter order.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://gov.usgs.eros/return_Product_List_By_Theme", RequestNamespace:="http://gov.usgs.eros/", ResponseNamespace:="http://gov.usgs.eros/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function return_Product_List_By_Theme(ByVal XMin As Double, ByVal YMin As Double, ByVal XMax As Double, ByVal YMax As Double, ByVal EPSG As Integer, ByVal Theme As String) As ThemeLayerInfo()
            ' Theme is the last array element, matching its position in the signature.
            Dim results() As Object = Me.Invoke("return_Product_List_By_Theme", New Object() {XMin, YMin, XMax, YMax, EPSG, Theme})
            Return CType(results(0),ThemeLayerInfo())
        End Function
        
        Public Overloads Sub return_Product_List_By_ThemeAsync(ByVal XMin As Double, ByVal YMin As Double, ByVal XMax As Double, ByVal YMax As Double, ByVal EPSG As Integer, ByVal Theme As String)
            Me.return_Product_List_By_ThemeAsync(XMin, YMin, XMax, YMax, EPSG, Theme, Nothing)
        End Sub
        
        ''' <summary>
        ''' Keeps the same argument order as the synchronous call, with userState appended last.
        ''' </summary>
        Public Overloads Sub return_Product_List_By_ThemeAsync(ByVal XMin As Double, ByVal YMin As Double, ByVal XMax As Double, ByVal YMax As Double, ByVal EPSG As Integer, ByVal Theme As String, ByVal userState As Object)
            If (Me.return_Product_List_By_ThemeOperationCompleted Is Nothing) Then
                Me.return_Product_List_By_ThemeOperationCompleted = AddressOf Me.Onreturn_Product_List_By_ThemeOperationCompleted
            End If
            Me.InvokeAsync("return_Product_List_By_Theme", New Object() {XMin, YMin, XMax, YMax, EPSG, Theme}, Me.return_Product_List_By_ThemeOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Last of the per-operation handlers. Like the others, it raises its event only when a
        ''' handler is attached.
        ''' </summary>
        Private Sub Onreturn_Product_List_By_ThemeOperationCompleted(ByVal arg As Object)
            If (Not (Me.return_Product_List_By_ThemeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent return_Product_List_By_ThemeCompleted(Me, New return_Product_List_By_ThemeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending asynchronous call registered under this user state. Calls started
        ''' with the short overloads have Nothing as their state.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Treats an address as local only when its host is localhost (compared without regard to
        ''' case) and its port is 1024 or higher. Every other address is treated as remote.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Null or empty input returns False before System.Uri can reject it.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' System.Uri throws on relative or malformed text, so an invalid address fails here
            ' rather than at request time.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Port is the explicit port, or the scheme's default when none is given. A localhost
            ' URL without a port over HTTP gets 80, which is below 1024, so it counts as remote.
            ' The same host on port 8080 counts as local.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            ' Addresses with another host, or with a port below 1024, fall through to here.
            Return false
        End Function
    End Class
    
End Namespace
