' Stands in for the index and WMS service that 010_OnlineDataPlugin's Index_Service_SOAP asks. It
' listens on 127.0.0.1 and answers the SOAP operation return_WMS_URLs from its own catalog file
' (eros-catalog.txt): every product whose extent meets the asked extent comes back with its weight,
' scales and WMS address, which is this server's /wms with the product's layer. Other operations get
' a SOAP fault. The EPSG code is not checked: the catalog's extents are in degrees.
' A WMS GetMap on /wms returns a PNG of the asked WIDTH and HEIGHT, filled with the layer's colour.
' A rate in bytes per second, if given, sends the images as slowly as a link of that speed would.
Public Module Program

    Private Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private Const ErosNs As String = "http://gov.usgs.eros/"

    Sub Main(ByVal args() As String)
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8605)
        Dim rate As Integer = If(args.Length > 1, CInt(args(1)), 0)
        Start(port, Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "eros-catalog.txt"), rate)
        Console.WriteLine("Index and WMS stand-in at http://127.0.0.1:" & port & "/")
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ''' <summary>
    ''' Starts answering on http://127.0.0.1:port/ from the catalog file; Close the listener to stop.
    ''' A bytesPerSecond of 0 sends images at full speed.
    ''' </summary>
    Public Function Start(ByVal port As Integer, ByVal catalogFile As String, ByVal bytesPerSecond As Integer) As HttpListener
        Dim catalog As New List(Of String())
        For Each line As String In File.ReadAllLines(catalogFile)
            If line.Trim <> "" AndAlso Not line.StartsWith("#") Then catalog.Add(line.Split(ControlChars.Tab))
        Next

        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Dim accept As New Thread(Sub()
                                     While listener.IsListening
                                         Dim context As HttpListenerContext
                                         Try
                                             context = listener.GetContext()
                                         Catch
                                             Return
                                         End Try
                                         ' Each request gets its own thread, so a slow image holds up no other.
                                         ThreadPool.QueueUserWorkItem(Sub() Answer(context, catalog, bytesPerSecond))
                                     End While
                                 End Sub)
        accept.IsBackground = True
        accept.Start()
        Return listener
    End Function

    Private Sub Answer(ByVal context As HttpListenerContext, ByVal catalog As List(Of String()), ByVal bytesPerSecond As Integer)
        Try
            If context.Request.Url.AbsolutePath.ToLower = "/wms" Then
                GetMap(context, catalog, bytesPerSecond)
            Else
                IndexService(context, catalog)
            End If
        Catch ex As Exception
            ' A client that stops reading (a halted download) ends up here.
            Console.Error.WriteLine(context.Request.Url.ToString & ": " & ex.Message)
        Finally
            Try
                context.Response.Close()
            Catch
            End Try
        End Try
    End Sub

    Private Sub IndexService(ByVal context As HttpListenerContext, ByVal catalog As List(Of String()))
        Dim request As New XmlDocument
        request.Load(context.Request.InputStream)
        Dim operation As XmlElement = CType(request.SelectSingleNode("//*[local-name()='Body']/*"), XmlElement)

        Dim reply As New MemoryStream
        Using xml As XmlWriter = XmlWriter.Create(reply, New XmlWriterSettings With {.Encoding = New Text.UTF8Encoding(False)})
            xml.WriteStartElement("soap", "Envelope", SoapNs)
            xml.WriteStartElement("Body", SoapNs)
            If operation Is Nothing OrElse operation.LocalName <> "return_WMS_URLs" Then
                context.Response.StatusCode = 500
                xml.WriteStartElement("Fault", SoapNs)
                xml.WriteElementString("faultcode", "soap:Client")
                xml.WriteElementString("faultstring", "The stand-in does not serve " & If(operation Is Nothing, "this request", operation.LocalName) & ".")
                xml.WriteEndElement()
            Else
                Dim xMin As Double = XmlConvert.ToDouble(operation("XMin", ErosNs).InnerText)
                Dim yMin As Double = XmlConvert.ToDouble(operation("YMin", ErosNs).InnerText)
                Dim xMax As Double = XmlConvert.ToDouble(operation("XMax", ErosNs).InnerText)
                Dim yMax As Double = XmlConvert.ToDouble(operation("YMax", ErosNs).InnerText)
                Dim wms As String = context.Request.Url.GetLeftPart(UriPartial.Authority) & "/wms?SERVICE=WMS&LAYERS="

                xml.WriteStartElement("return_WMS_URLsResponse", ErosNs)
                xml.WriteStartElement("return_WMS_URLsResult", ErosNs)
                For Each product As String() In catalog
                    If XmlConvert.ToDouble(product(3)) <= xMax And XmlConvert.ToDouble(product(5)) >= xMin And _
                       XmlConvert.ToDouble(product(4)) <= yMax And XmlConvert.ToDouble(product(6)) >= yMin Then
                        xml.WriteStartElement("WMSAttributes", ErosNs)
                        xml.WriteElementString("weight", ErosNs, product(0))
                        xml.WriteElementString("zo_scale", ErosNs, product(1))
                        xml.WriteElementString("zi_scale", ErosNs, product(2))
                        xml.WriteElementString("wms_url", ErosNs, wms & product(7) & "&")
                        xml.WriteEndElement()
                    End If
                Next
                xml.WriteEndElement()
                xml.WriteEndElement()
            End If
            xml.WriteEndElement()
            xml.WriteEndElement()
        End Using

        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.OutputStream.Write(reply.ToArray, 0, CInt(reply.Length))
    End Sub

    Private Sub GetMap(ByVal context As HttpListenerContext, ByVal catalog As List(Of String()), ByVal bytesPerSecond As Integer)
        Dim query As Specialized.NameValueCollection = context.Request.QueryString
        Dim product As String() = catalog.Find(Function(p) p(7) = query("LAYERS"))
        If product Is Nothing Then
            context.Response.StatusCode = 404
            Return
        End If

        Dim image As New MemoryStream
        Using map As New Bitmap(CInt(query("WIDTH")), CInt(query("HEIGHT")))
            Using g As Graphics = Graphics.FromImage(map)
                g.Clear(Color.FromName(product(8)))
            End Using
            map.Save(image, Imaging.ImageFormat.Png)
        End Using

        Dim bytes As Byte() = image.ToArray
        Dim chunk As Integer = If(bytesPerSecond > 0, Math.Max(1, bytesPerSecond \ 10), bytes.Length)
        context.Response.ContentType = "image/png"
        context.Response.ContentLength64 = bytes.Length
        For offset As Integer = 0 To bytes.Length - 1 Step chunk
            context.Response.OutputStream.Write(bytes, offset, Math.Min(chunk, bytes.Length - offset))
            If bytesPerSecond > 0 Then Thread.Sleep(100)
        Next
    End Sub

End Module
