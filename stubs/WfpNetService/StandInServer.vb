''' <summary>
''' A stand-in for the WfpNetService SOAP server, which can't be had here. It is not the real
''' service: it answers SOAP 1.1 document/literal requests for the 24 operations that the client
''' calls, computes each answer from what it received, and keeps no data between calls.
''' </summary>
Public Module StandInServer
    
    Private Const ServiceNamespace As String = "http://192.168.0.1/WfpNetService/WfpNetService"
    
    Private Const SoapNamespace As String = "http://schemas.xmlsoap.org/soap/envelope/"
    
    ''' <summary>
    ''' Each operation's return type, then its parameters in the operation's order. A parameter is
    ''' a string unless a type follows its name: an Integer, a DataSet, a DataSet's XML in a
    ''' string, or a GUID in a string.
    ''' </summary>
    Private ReadOnly Operations As New Dictionary(Of String, String) From {
        {"SelectSQL", "DataSet strSQL strPassword"},
        {"GetDate", "Date"},
        {"GetAuftrag", "DataSet UserName Password version Auftrag p1 p2 p3"},
        {"PutSW", "DataSet UserName Password version p1 p2 p3 ds:DataSet"},
        {"Tabellen", "DataSet UserName Password version p1 p2 p3 ds:DataSet"},
        {"test10", "Void"},
        {"test11", "Void"},
        {"CheckVersion", "DataSet Application"},
        {"Transport", "DataSet UserName Password version p1 p2 p3 ds:DataSet"},
        {"Disp_Trans", "DataSet ds:DataSet"},
        {"ListenPool", "DataSet UserName Password WebFirma Version ds:DataSet"},
        {"UbergabePolter", "String UserName WebFirma Password DsUpload"},
        {"GetWfpNetCommTransport", "String UserName WebFirma Password"},
        {"GetFertigmeldung", "String UserName WebFirma Password Tage:Integer Filter_LiName DsUpload"},
        {"GetStammdaten", "String UserName WebFirma Password"},
        {"GetWebFirma", "String UserName Password"},
        {"CreateFertigmeldung", "String UserName WebFirma Password xmlFile"},
        {"RemovePolterFromFertigmeldung", "String UserName WebFirma Password arrPIDs"},
        {"DeletePolters", "String UserName WebFirma Password arrPIDs"},
        {"SWNet", "DataSet UserName Password version WebFirma ds:DataSet"},
        {"WfpNetTransport", "DataSet UserName Password dsImport:DataSet"},
        {"Poltererfassung", "DataSet dsService:DataSet"},
        {"WASP_Poltererfassung", "DataSet ds_String:Xml"},
        {"GetPolterFromNetlogistik", "String GUID:Guid"}}
    
    ''' <summary>
    ''' Serves on the prefix given as the argument, for example http://localhost:8091/, until the
    ''' process is stopped.
    ''' </summary>
    Public Sub Main(ByVal args() As String)
        Start(args(0))
        Console.WriteLine("WfpNetService stand-in listening on " & args(0))
        Thread.Sleep(Timeout.Infinite)
    End Sub
    
    ''' <summary>
    ''' Starts listening on the prefix and answers requests on a background thread until the
    ''' returned listener is stopped.
    ''' </summary>
    Public Function Start(ByVal prefix As String) As HttpListener
        Dim listener As New HttpListener()
        listener.Prefixes.Add(prefix)
        listener.Start()
        Dim worker As New Thread(Sub() Serve(listener)) With {.IsBackground = True}
        worker.Start()
        Return listener
    End Function
    
    Private Sub Serve(ByVal listener As HttpListener)
        Do
            Dim context As HttpListenerContext
            Try
                context = listener.GetContext()
            Catch ex As Exception When Not listener.IsListening
                Return
            End Try
            ThreadPool.QueueUserWorkItem(Sub() Answer(context))
        Loop
    End Sub
    
    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim buffer As New MemoryStream()
        Try
            Dim request As New XmlDocument()
            request.Load(context.Request.InputStream)
            Dim body As XmlElement = request.DocumentElement.Item("Body", SoapNamespace)
            Dim wrapper As XmlElement = body.ChildNodes.OfType(Of XmlElement)().First()
            If wrapper.NamespaceURI <> ServiceNamespace OrElse Not Operations.ContainsKey(wrapper.LocalName) Then
                Throw New InvalidOperationException("Unknown operation: " & wrapper.LocalName)
            End If
            Using writer As XmlWriter = StartEnvelope(buffer)
                WriteResponse(writer, wrapper)
            End Using
            context.Response.StatusCode = 200
        Catch ex As Exception
            buffer = New MemoryStream()
            Using writer As XmlWriter = StartEnvelope(buffer)
                writer.WriteStartElement("soap", "Fault", SoapNamespace)
                writer.WriteElementString("faultcode", "soap:Server")
                writer.WriteElementString("faultstring", ex.Message)
                ' A fault of the body carries a detail element; one without it reads as a header fault.
                writer.WriteElementString("detail", "")
            End Using
            context.Response.StatusCode = 500
        End Try
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.ContentLength64 = buffer.Length
        context.Response.OutputStream.Write(buffer.ToArray(), 0, CInt(buffer.Length))
        context.Response.Close()
    End Sub
    
    Private Function StartEnvelope(ByVal buffer As Stream) As XmlWriter
        Dim writer As XmlWriter = XmlWriter.Create(buffer, New XmlWriterSettings With {.Encoding = New Text.UTF8Encoding(False)})
        writer.WriteStartElement("soap", "Envelope", SoapNamespace)
        writer.WriteStartElement("soap", "Body", SoapNamespace)
        Return writer
    End Function
    
    ''' <summary>
    ''' Reads the operation's parameters from its wrapper element and writes OperationResponse,
    ''' with OperationResult computed from them.
    ''' </summary>
    Private Sub WriteResponse(ByVal writer As XmlWriter, ByVal wrapper As XmlElement)
        Dim operation As String = wrapper.LocalName
        Dim parts() As String = Operations(operation).Split(" "c)
        Dim received As DataSet = Nothing
        Dim scalars As New List(Of KeyValuePair(Of String, Object))
        For Each part As String In parts.Skip(1)
            Dim pieces() As String = (part & ":String").Split(":"c)
            Dim name As String = pieces(0)
            Dim kind As String = pieces(1)
            Dim element As XmlElement = wrapper.Item(name, ServiceNamespace)
            If kind = "DataSet" Then
                If element IsNot Nothing Then received = CType(DataSetSerializer(name).Deserialize(New XmlNodeReader(element)), DataSet)
                Continue For
            End If
            Dim value As Object = element?.InnerText
            If kind = "Integer" Then
                value = XmlConvert.ToInt32(CStr(value))
            ElseIf kind = "Guid" Then
                Guid.Parse(CStr(value))
            ElseIf kind = "Xml" Then
                received = New DataSet()
                received.ReadXml(New StringReader(CStr(value)))
            End If
            scalars.Add(New KeyValuePair(Of String, Object)(name, value))
        Next
        
        writer.WriteStartElement(operation & "Response", ServiceNamespace)
        Select Case parts(0)
            Case "Date"
                writer.WriteElementString(operation & "Result", ServiceNamespace, DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"))
            Case "String"
                Dim text As String = operation & String.Concat(scalars.Select(Function(p) " " & p.Key & "=" & CStr(p.Value)))
                writer.WriteElementString(operation & "Result", ServiceNamespace, text)
            Case "DataSet"
                Dim result As DataSet = If(received, New DataSet())
                Dim table As DataTable = result.Tables.Add(operation)
                For Each p In scalars
                    table.Columns.Add(p.Key, If(p.Value Is Nothing, GetType(String), p.Value.GetType()))
                Next
                table.Rows.Add(scalars.Select(Function(p) If(p.Value, DBNull.Value)).ToArray())
                DataSetSerializer(operation & "Result").Serialize(writer, result)
        End Select
        writer.WriteEndElement()
    End Sub
    
    ''' <summary>
    ''' A DataSet travels as the client writes it: XmlSerializer's form, inside an element named
    ''' after the parameter or result.
    ''' </summary>
    Private Function DataSetSerializer(ByVal elementName As String) As XmlSerializer
        Return New XmlSerializer(GetType(DataSet), New XmlRootAttribute(elementName) With {.Namespace = ServiceNamespace})
    End Function
End Module
