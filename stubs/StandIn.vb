' A stand-in for the Soc_CommonService web service, which can't be had here. It answers the
' client's SOAP 1.1 requests (document/literal, wrapped) on a localhost prefix: GetPathImageQRCode
' draws a real QR code with QRCoder, DumpDataInLogFile writes the file it is given, and the four
' operations whose company data is not rebuilt answer with the arguments that reached them. An
' operation that fails, or that it doesn't know, gets a SOAP Fault.
Public Module StandIn
    Private ReadOnly Soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"
    Private ReadOnly Service As XNamespace = "http://northwind-soft.example/WebServices/"

    Sub Main(ByVal args() As String)
        Dim listener = Start(If(args.Length > 0, args(0), "http://localhost:8731/"))
        Console.WriteLine("Soc_CommonService stand-in listening on " & listener.Prefixes.First())
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ''' <summary>Serves on a background thread until the listener is closed.</summary>
    Public Function Start(ByVal prefix As String) As HttpListener
        Dim listener As New HttpListener()
        listener.Prefixes.Add(prefix)
        listener.Start()
        Dim serving As New Thread(Sub() Serve(listener)) With {.IsBackground = True}
        serving.Start()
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
            Answer(context)
        Loop
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim body As XElement
        Try
            Dim operation = XDocument.Load(context.Request.InputStream).Root.Element(Soap + "Body").Elements().First()
            Dim name = operation.Name.LocalName
            body = New XElement(Service + (name & "Response"), New XElement(Service + (name & "Result"), Carry(name, operation.Elements().ToList())))
        Catch ex As Exception
            context.Response.StatusCode = 500
            body = New XElement(Soap + "Fault", New XElement("faultcode", "soap:Server"), New XElement("faultstring", ex.Message), New XElement("detail"))
        End Try
        context.Response.ContentType = "text/xml; charset=utf-8"
        Dim envelope As New XElement(Soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", Soap), New XElement(Soap + "Body", body))
        Using writer As New StreamWriter(context.Response.OutputStream, New Text.UTF8Encoding(False))
            envelope.Save(writer)
        End Using
    End Sub

    Private Function Carry(ByVal operation As String, ByVal arguments As List(Of XElement)) As String
        Dim value = Function(name As String) arguments.First(Function(argument) argument.Name.LocalName = name).Value
        Select Case operation
            Case "GetPathImageQRCode"
                Dim folder = Directory.CreateDirectory(value("socratefoldername")).FullName
                Dim path = System.IO.Path.Combine(folder, Guid.NewGuid().ToString("N") & ".png")
                Using generator As New QRCodeGenerator()
                    File.WriteAllBytes(path, New PngByteQRCode(generator.CreateQrCode(value("QRCodeString"), QRCodeGenerator.ECCLevel.Q)).GetGraphic(10))
                End Using
                Return path
            Case "DumpDataInLogFile"
                Dim path = value("TransFilePathName")
                If CInt(value("Overwrite")) <> 0 Then
                    File.WriteAllText(path, value("XmlDocument"))
                Else
                    File.AppendAllText(path, value("XmlDocument"))
                End If
                Return path
            Case "LoadUserinfo", "GetF1IdentList", "GetCurrenciesRate_AtDate", "GetContactFilesAsPerCategory"
                Return String.Join(";", arguments.Select(Function(argument) argument.Name.LocalName & "=" & argument.Value))
            Case Else
                Throw New NotSupportedException("Soc_CommonService has no operation " & operation)
        End Select
    End Function
End Module
