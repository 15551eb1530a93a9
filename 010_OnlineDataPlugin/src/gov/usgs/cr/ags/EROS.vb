' Holds the typed records that an XML web service returns, and the event-argument classes that
' deliver those records when an asynchronous call finishes. Each record class keeps one private
' backing field per public read/write property. XmlSerializer fills the record by matching XML
' elements to those properties within the namespace given in XmlTypeAttribute. Each completion
' class receives the raw result array, exception, cancel flag and user state from its caller. Its
' Result property first re-throws any failure or cancellation, then casts element 0 to the record
' array for that call. Element 0 must therefore hold the expected array type, or reading Result
' fails.
Option Strict On
Option Explicit On

Imports MapWinGIS


Namespace gov.usgs.cr.ags

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gov.usgs.eros/")> _
    Partial Public Class WMSAttributes

        ''' <summary>
        ''' Any element missing from the response leaves its field at the type default. For weight
        ''' that default is 0, so a zero weight cannot be told apart from an absent one.
        ''' </summary>
        Private weightField As Integer

        ''' <summary>
        ''' zo_scale and zi_scale are Long, not Integer, so values above 2,147,483,647 still
        ''' deserialize without overflow. An absent element leaves either one at 0.
        ''' </summary>
        Private zo_scaleField As Long

        Private zi_scaleField As Long

        ''' <summary>
        ''' Holds the text exactly as received. The setter does no format or null check, so Nothing
        ''' is possible when the element is absent.
        ''' </summary>
        Private wms_urlField As String

        ''' <summary>
        ''' Like every property in these record classes, this one passes straight through to its
        ''' backing field with no validation. The public Get/Set pair is what lets XmlSerializer
        ''' both read and write the value.
        ''' </summary>
        Public Property weight() As Integer
            Get
                Return Me.weightField
            End Get
            Set(ByVal value As Integer)
                Me.weightField = value
            End Set
        End Property

        Public Property zo_scale() As Long
            Get
                Return Me.zo_scaleField
            End Get
            Set(ByVal value As Long)
                Me.zo_scaleField = value
            End Set
        End Property

        Public Property zi_scale() As Long
            Get
                Return Me.zi_scaleField
            End Get
            Set(ByVal value As Long)
                Me.zi_scaleField = value
            End Set
        End Property

        Public Property wms_url() As String
            Get
                Return Me.wms_urlField
            End Get
            Set(ByVal value As String)
                Me.wms_urlField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gov.usgs.eros/")> _
    Partial Public Class ThemeLayerInfo

        ''' <summary>
        ''' Every field in ThemeLayerInfo is a String, including productid. An identifier such as
        ''' "007" therefore keeps its leading zeros and compares as text unless the caller parses
        ''' it.
        ''' </summary>
        Private productidField As String

        Private typeField As String

        Private productnameField As String

        Private metadataurlField As String

        ''' <summary>
        ''' The display layer and outline layer are separate strings, and either one may be Nothing
        ''' on its own. Callers that use one layer should check it independently of the other.
        ''' </summary>
        Private wmsdisplaymapservicelayerField As String

        Private wmsoutlinemapservicelayerField As String

        ''' <summary>
        ''' ThemeLayerInfo's six properties share their names and types with six of ProductInfo's.
        ''' Nothing converts one type into the other, so moving data between them takes explicit
        ''' property-by-property assignment.
        ''' </summary>
        Public Property productid() As String
            Get
                Return Me.productidField
            End Get
            Set(ByVal value As String)
                Me.productidField = value
            End Set
        End Property

        Public Property type() As String
            Get
                Return Me.typeField
            End Get
            Set(ByVal value As String)
                Me.typeField = value
            End Set
        End Property

        Public Property productname() As String
            Get
                Return Me.productnameField
            End Get
            Set(ByVal value As String)
                Me.productnameField = value
            End Set
        End Property

        Public Property metadataurl() As String
            Get
                Return Me.metadataurlField
            End Get
            Set(ByVal value As String)
                Me.metadataurlField = value
            End Set
        End Property

        Public Property wmsdisplaymapservicelayer() As String
            Get
                Return Me.wmsdisplaymapservicelayerField
            End Get
            Set(ByVal value As String)
                Me.wmsdisplaymapservicelayerField = value
            End Set
        End Property

        Public Property wmsoutlinemapservicelayer() As String
            Get
                Return Me.wmsoutlinemapservicelayerField
            End Get
            Set(ByVal value As String)
                Me.wmsoutlinemapservicelayerField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gov.usgs.eros/")> _
    Partial Public Class ProductInfo

        ''' <summary>
        ''' All fourteen ProductInfo fields are Strings, even those holding values that look
        ''' numeric. Any arithmetic or sorting on them needs an explicit parse, and a missing
        ''' element gives Nothing, so test for Nothing before calling Integer.Parse or Double.Parse.
        ''' </summary>
        Private productidField As String

        Private typeField As String

        Private productnameField As String

        Private areanameField As String

        ''' <summary>
        ''' Because resolution is kept as text, a decimal value keeps the separator the service
        ''' sent. Parsing it with the current culture can misread it, for example reading "0.5"
        ''' wrongly under a culture that uses a comma separator. An invariant-culture parse avoids
        ''' this.
        ''' </summary>
        Private resolutionField As String

        Private unitsField As String

        ''' <summary>
        ''' acqyear and acqmonth are two separate strings, not a date. Building a date requires both
        ''' to be present and both to parse. Either one alone may be Nothing.
        ''' </summary>
        Private acqyearField As String

        Private acqmonthField As String

        ''' <summary>
        ''' The projection is stored only as descriptive text. No code here turns it into a
        ''' coordinate system object.
        ''' </summary>
        Private projectionField As String

        Private sourceField As String

        ''' <summary>
        ''' status is free text with no fixed set of values in this code. Comparisons against it are
        ''' therefore string comparisons and are case-sensitive under the default equality operator.
        ''' </summary>
        Private statusField As String

        Private metadataurlField As String

        Private wmsdisplaymapservicelayerField As String

        Private wmsoutlinemapservicelayerField As String

        Public Property productid() As String
            Get
                Return Me.productidField
            End Get
            Set(ByVal value As String)
                Me.productidField = value
            End Set
        End Property

        Public Property type() As String
            Get
                Return Me.typeField
            End Get
            Set(ByVal value As String)
                Me.typeField = value
            End Set
        End Property

        Public Property productname() As String
            Get
                Return Me.productnameField
            End Get
            Set(ByVal value As String)
                Me.productnameField = value
            End Set
        End Property

        Public Property areaname() As String
            Get
                Return Me.areanameField
            End Get
            Set(ByVal value As String)
                Me.areanameField = value
            End Set
        End Property

        Public Property resolution() As String
            Get
                Return Me.resolutionField
            End Get
            Set(ByVal value As String)
                Me.resolutionField = value
            End Set
        End Property

        Public Property units() As String
            Get
                Return Me.unitsField
            End Get
            Set(ByVal value As String)
                Me.unitsField = value
            End Set
        End Property

        Public Property acqyear() As String
            Get
                Return Me.acqyearField
            End Get
            Set(ByVal value As String)
                Me.acqyearField = value
            End Set
        End Property

        Public Property acqmonth() As String
            Get
                Return Me.acqmonthField
            End Get
            Set(ByVal value As String)
                Me.acqmonthField = value
            End Set
        End Property

        Public Property projection() As String
            Get
                Return Me.projectionField
            End Get
            Set(ByVal value As String)
                Me.projectionField = value
            End Set
        End Property

        Public Property source() As String
            Get
                Return Me.sourceField
            End Get
            Set(ByVal value As String)
                Me.sourceField = value
            End Set
        End Property

        Public Property status() As String
            Get
                Return Me.statusField
            End Get
            Set(ByVal value As String)
                Me.statusField = value
            End Set
        End Property

        Public Property metadataurl() As String
            Get
                Return Me.metadataurlField
            End Get
            Set(ByVal value As String)
                Me.metadataurlField = value
            End Set
        End Property

        Public Property wmsdisplaymapservicelayer() As String
            Get
                Return Me.wmsdisplaymapservicelayerField
            End Get
            Set(ByVal value As String)
                Me.wmsdisplaymapservicelayerField = value
            End Set
        End Property

        Public Property wmsoutlinemapservicelayer() As String
            Get
                Return Me.wmsoutlinemapservicelayerField
            End Get
            Set(ByVal value As String)
                Me.wmsoutlinemapservicelayerField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gov.usgs.eros/")> _
    Partial Public Class Themes

        ''' <summary>
        ''' A Themes record is three strings: id, name and type. The id is kept as text, so it can
        ''' be passed back to the service unchanged without losing its formatting.
        ''' </summary>
        Private themeidField As String

        Private themenameField As String

        Private typeField As String

        Public Property themeid() As String
            Get
                Return Me.themeidField
            End Get
            Set(ByVal value As String)
                Me.themeidField = value
            End Set
        End Property

        Public Property themename() As String
            Get
                Return Me.themenameField
            End Get
            Set(ByVal value As String)
                Me.themenameField = value
            End Set
        End Property

        Public Property type() As String
            Get
                Return Me.typeField
            End Get
            Set(ByVal value As String)
                Me.typeField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gov.usgs.eros/")> _
    Partial Public Class DownloadOptions

        ''' <summary>
        ''' Each DownloadOptions record ties one productid and type to one output, compression and
        ''' metadata format string. A product offering several choices arrives as several records in
        ''' the result array.
        ''' </summary>
        Private productidField As String

        Private typeField As String

        Private outputformatField As String

        Private compressionformatField As String

        Private metadataformatField As String

        Public Property productid() As String
            Get
                Return Me.productidField
            End Get
            Set(ByVal value As String)
                Me.productidField = value
            End Set
        End Property

        Public Property type() As String
            Get
                Return Me.typeField
            End Get
            Set(ByVal value As String)
                Me.typeField = value
            End Set
        End Property

        Public Property outputformat() As String
            Get
                Return Me.outputformatField
            End Get
            Set(ByVal value As String)
                Me.outputformatField = value
            End Set
        End Property

        Public Property compressionformat() As String
            Get
                Return Me.compressionformatField
            End Get
            Set(ByVal value As String)
                Me.compressionformatField = value
            End Set
        End Property

        Public Property metadataformat() As String
            Get
                Return Me.metadataformatField
            End Get
            Set(ByVal value As String)
                Me.metadataformatField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gov.usgs.eros/")> _
    Partial Public Class ProductSizeInfo

        ''' <summary>
        ''' Both ProductSizeInfo values are Strings, so mbsqdeg must be parsed before any size
        ''' arithmetic. As with other numeric text here, an invariant-culture parse avoids
        ''' misreading the decimal separator.
        ''' </summary>
        Private productidformatField As String

        Private mbsqdegField As String

        Public Property productidformat() As String
            Get
                Return Me.productidformatField
            End Get
            Set(ByVal value As String)
                Me.productidformatField = value
            End Set
        End Property

        Public Property mbsqdeg() As String
            Get
                Return Me.mbsqdegField
            End Get
            Set(ByVal value As String)
                Me.mbsqdegField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gov.usgs.eros/")> _
    Partial Public Class CustomAttributes

        ''' <summary>
        ''' A single name/value pair, both held as text. Nothing stops two pairs in the same array
        ''' from sharing a name, so a lookup by name should decide whether to take the first match
        ''' or gather every match.
        ''' </summary>
        Private attribNameField As String

        Private attribValueField As String

        Public Property AttribName() As String
            Get
                Return Me.attribNameField
            End Get
            Set(ByVal value As String)
                Me.attribNameField = value
            End Set
        End Property

        Public Property AttribValue() As String
            Get
                Return Me.attribValueField
            End Get
            Set(ByVal value As String)
                Me.attribValueField = value
            End Set
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "2.0.50727.3053"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://gov.usgs.eros/")> _
    Partial Public Class MetaAttributes

        ''' <summary>
        ''' Two independent strings per record. Either may be Nothing when its element is missing
        ''' from the response.
        ''' </summary>
        Private metaURLField As String

        Private seamlessNameField As String

        Public Property MetaURL() As String
            Get
                Return Me.metaURLField
            End Get
            Set(ByVal value As String)
                Me.metaURLField = value
            End Set
        End Property

        Public Property SeamlessName() As String
            Get
                Return Me.seamlessNameField
            End Get
            Set(ByVal value As String)
                Me.seamlessNameField = value
            End Set
        End Property

    End Class


End Namespace

Namespace gov.usgs.cr.ags
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public Class return_WMS_URLsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the return values handed over when the call completes. Only index 0 is ever read,
        ''' by Result.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend limits construction to this assembly. The base class keeps the exception, cancel
        ''' flag and user state, and the results array is stored as the reference that was passed
        ''' in.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        Public ReadOnly Property Result() As WMSAttributes()
            Get
                ' RaiseExceptionIfNecessary throws InvalidOperationException if the call was
                ' cancelled. If an error was recorded, it throws TargetInvocationException with
                ' that error as InnerException. Check Error and Cancelled first to avoid catching
                ' these exceptions.
                Me.RaiseExceptionIfNecessary()
                ' CType returns Nothing if element 0 is Nothing and throws InvalidCastException if
                ' it holds another type. An empty results array throws IndexOutOfRangeException,
                ' and a Nothing array throws NullReferenceException.
                Return CType(Me.results(0), WMSAttributes())
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
         System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public Class return_WMS_URLs_ORTHOCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Same layout as the completion class above, holding the return values of this call.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Returns the same WMSAttributes array type as return_WMS_URLsCompletedEventArgs.Result,
        ''' so code handling the records can serve both calls. Error and cancel checks still run
        ''' first.
        ''' </summary>
        Public ReadOnly Property Result() As WMSAttributes()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), WMSAttributes())
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
         System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public Class return_Meta_URLsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Stored array whose element 0 becomes the MetaAttributes array returned by Result.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Casting element 0 to MetaAttributes() succeeds only if the stored object is exactly that
        ''' array type. An array of a different element type throws InvalidCastException.
        ''' </summary>
        Public ReadOnly Property Result() As MetaAttributes()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), MetaAttributes())
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
         System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public Class return_Attribute_ListCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Element 0 is expected to hold a String array.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Gives a flat String array, unlike the jagged CustomAttributes results. An empty array
        ''' means no entries, while Nothing means element 0 was never set.
        ''' </summary>
        Public ReadOnly Property Result() As String()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), String())
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public Class return_AttributesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Result is a jagged array: an outer array whose elements are themselves CustomAttributes
        ''' arrays, each of its own length. For example, Result(0)(1).AttribValue is the value of
        ''' the second pair in the first inner array. Result.Length counts inner arrays, not pairs.
        ''' </summary>
        Public ReadOnly Property Result() As CustomAttributes()()
            Get
                Me.RaiseExceptionIfNecessary()
                ' The cast needs element 0 to be an array of CustomAttributes arrays. A flat
                ' CustomAttributes() array throws InvalidCastException here.
                Return CType(Me.results(0), CustomAttributes()())
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public Class return_Attributes_OrthoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Same storage as return_AttributesCompletedEventArgs, and its Result has the same jagged
        ''' shape.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Any inner array may be Nothing or empty, so index into it only after checking its
        ''' Length.
        ''' </summary>
        Public ReadOnly Property Result() As CustomAttributes()()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), CustomAttributes()())
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
         System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public Class return_Attributes_ElevationCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the completed call's values, with element 0 read by Result.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Returns the same jagged CustomAttributes type as the other attribute calls, so one
        ''' routine can walk all of them.
        ''' </summary>
        Public ReadOnly Property Result() As CustomAttributes()()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), CustomAttributes()())
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
         System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public Class return_Attributes_LandCoverCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the completed call's values, with element 0 read by Result.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Like the other attribute results, this throws before returning if the call failed or was
        ''' cancelled.
        ''' </summary>
        Public ReadOnly Property Result() As CustomAttributes()()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), CustomAttributes()())
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
         System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public Class return_Product_Size_InfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Element 0 should hold a ProductSizeInfo array.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Each returned record still carries mbsqdeg as text, so the caller parses it after this
        ''' cast.
        ''' </summary>
        Public ReadOnly Property Result() As ProductSizeInfo()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), ProductSizeInfo())
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
         System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public Class return_Download_OptionsCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Element 0 should hold a DownloadOptions array.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' A product with several format choices appears here as several records, each sharing the
        ''' same productid.
        ''' </summary>
        Public ReadOnly Property Result() As DownloadOptions()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), DownloadOptions())
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
         System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public Class return_ThemesCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Element 0 should hold a Themes array.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Reading this after a cancelled call throws rather than returning Nothing, so an empty
        ''' theme list can only mean the call succeeded with no themes.
        ''' </summary>
        Public ReadOnly Property Result() As Themes()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), Themes())
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
         System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public Class return_Product_InfoCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Element 0 should hold a ProductInfo array.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Returns full ProductInfo records, whose fields are all Strings that need parsing for
        ''' numeric use.
        ''' </summary>
        Public ReadOnly Property Result() As ProductInfo()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), ProductInfo())
            End Get
        End Property
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "2.0.50727.3053"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
         System.ComponentModel.DesignerCategoryAttribute("code")> _
    Partial Public Class return_Product_List_By_ThemeCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Element 0 should hold a ThemeLayerInfo array.
        ''' </summary>
        Private results() As Object

        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Returns ThemeLayerInfo records, the reduced set of ProductInfo's fields. Layer names
        ''' inside each record may be Nothing independently of one another.
        ''' </summary>
        Public ReadOnly Property Result() As ThemeLayerInfo()
            Get
                Me.RaiseExceptionIfNecessary()
                Return CType(Me.results(0), ThemeLayerInfo())
            End Get
        End Property
    End Class

End Namespace
