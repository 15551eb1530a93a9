Namespace gov.usgs.cr.ags

    ''' <summary>
    ''' The handlers of the Index_Service_SOAP completion events, one for each operation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")> _
    Public Delegate Sub return_WMS_URLsCompletedEventHandler(ByVal sender As Object, ByVal e As return_WMS_URLsCompletedEventArgs)

    ''' <summary>
    ''' A handler of this type gets e when return_WMS_URLs_ORTHOAsync finishes; e.Result throws if
    ''' the call failed or was cancelled, so check e.Error first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")> _
    Public Delegate Sub return_WMS_URLs_ORTHOCompletedEventHandler(ByVal sender As Object, ByVal e As return_WMS_URLs_ORTHOCompletedEventArgs)

    ''' <summary>
    ''' Called once for each return_Meta_URLsAsync call, on the synchronization context that was
    ''' current when that call began, such as a form's thread.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")> _
    Public Delegate Sub return_Meta_URLsCompletedEventHandler(ByVal sender As Object, ByVal e As return_Meta_URLsCompletedEventArgs)

    ''' <summary>
    ''' The sender is the Index_Service_SOAP proxy that ran return_Attribute_ListAsync, and
    ''' e.UserState returns the token passed to that call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")> _
    Public Delegate Sub return_Attribute_ListCompletedEventHandler(ByVal sender As Object, ByVal e As return_Attribute_ListCompletedEventArgs)

    ''' <summary>
    ''' When several return_AttributesAsync calls are in flight, the event is raised once for each,
    ''' and their UserState tells them apart.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")> _
    Public Delegate Sub return_AttributesCompletedEventHandler(ByVal sender As Object, ByVal e As return_AttributesCompletedEventArgs)

    ''' <summary>
    ''' Also raised for a cancelled return_Attributes_OrthoAsync call, with e.Cancelled True.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")> _
    Public Delegate Sub return_Attributes_OrthoCompletedEventHandler(ByVal sender As Object, ByVal e As return_Attributes_OrthoCompletedEventArgs)

    ''' <summary>
    ''' When e.Error is set, return_Attributes_ElevationAsync produced no usable result.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")> _
    Public Delegate Sub return_Attributes_ElevationCompletedEventHandler(ByVal sender As Object, ByVal e As return_Attributes_ElevationCompletedEventArgs)

    ''' <summary>
    ''' Attach to the proxy's completion event before starting return_Attributes_LandCoverAsync, or
    ''' the result is missed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")> _
    Public Delegate Sub return_Attributes_LandCoverCompletedEventHandler(ByVal sender As Object, ByVal e As return_Attributes_LandCoverCompletedEventArgs)

    ''' <summary>
    ''' A handler that changes a form can do so directly only if return_Product_Size_InfoAsync was
    ''' started on that form's thread.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")> _
    Public Delegate Sub return_Product_Size_InfoCompletedEventHandler(ByVal sender As Object, ByVal e As return_Product_Size_InfoCompletedEventArgs)

    ''' <summary>
    ''' Completion of return_Download_OptionsAsync, with the same error and cancellation rules as
    ''' the others.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")> _
    Public Delegate Sub return_Download_OptionsCompletedEventHandler(ByVal sender As Object, ByVal e As return_Download_OptionsCompletedEventArgs)

    ''' <summary>
    ''' Completion of return_ThemesAsync, carried in e.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")> _
    Public Delegate Sub return_ThemesCompletedEventHandler(ByVal sender As Object, ByVal e As return_ThemesCompletedEventArgs)

    ''' <summary>
    ''' Completion of return_Product_InfoAsync, carried in e.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")> _
    Public Delegate Sub return_Product_InfoCompletedEventHandler(ByVal sender As Object, ByVal e As return_Product_InfoCompletedEventArgs)

    ''' <summary>
    ''' Completion of return_Product_List_By_ThemeAsync, carried in e.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053")> _
    Public Delegate Sub return_Product_List_By_ThemeCompletedEventHandler(ByVal sender As Object, ByVal e As return_Product_List_By_ThemeCompletedEventArgs)

End Namespace
