' Stand-in for the licensing SOAP server that LicenseDNAWebservice.Service1 calls, which cannot
' be had here. It always refuses: it grants no key, activation, unlock or trial, for any input.
' Each request's operation (from SOAPAction) and parameters are printed on one line, and the
' answer is that operation's wrapped document/literal response holding a refusal: a String names
' the operation, an Integer is 0, an array is empty, a DataSet is empty.
' Start: mono LicenseServer.exe [prefix], by default http://localhost:8094/
Imports System.Net
Imports System.Xml

Module LicenseServer
    Private Const serviceNamespace As String = "http://tempuri.org/"
    Private ReadOnly integerOperations As String() = {"GetCompanyID", "GetProductID"}
    Private ReadOnly arrayOperations As String() = {"GetAllProductsNames", "GetDownloadParameters", "GetProductPrice", "GetDiscounts", "GetMultipleTrialKeys"}
    Private ReadOnly dataSetOperations As String() = {"GetCustomers", "GetAlert"}

    Sub Main(ByVal args() As String)
        Dim listener As New HttpListener
        listener.Prefixes.Add(If(args.Length > 0, args(0), "http://localhost:8094/"))
        listener.Start()
        Console.WriteLine("Listening on " + listener.Prefixes.First())
        Do
            Dim context = listener.GetContext()
            Try
                answer(context)
            Catch ex As Exception
                context.Response.StatusCode = 400
            End Try
            context.Response.Close()
        Loop
    End Sub

    Private Sub answer(ByVal context As HttpListenerContext)
        Dim operation = context.Request.Headers("SOAPAction").Trim(""""c).Substring(serviceNamespace.Length)
        Dim request = XDocument.Load(context.Request.InputStream)
        Dim parameters = request.Descendants(XName.Get(operation, serviceNamespace)).Single().Elements()
        Console.WriteLine(operation + ": " + String.Join(", ", parameters.Select(Function(p) p.Name.LocalName + "=" + p.Value)))

        context.Response.ContentType = "text/xml; charset=utf-8"
        Using writer = XmlWriter.Create(context.Response.OutputStream)
            writer.WriteStartElement("soap", "Envelope", "http://schemas.xmlsoap.org/soap/envelope/")
            writer.WriteStartElement("soap", "Body", "http://schemas.xmlsoap.org/soap/envelope/")
            writer.WriteStartElement(operation + "Response", serviceNamespace)
            writer.WriteStartElement(operation + "Result", serviceNamespace)
            If integerOperations.Contains(operation) Then
                writer.WriteString("0")
            ElseIf dataSetOperations.Contains(operation) Then
                CType(New DataSet, Serialization.IXmlSerializable).WriteXml(writer)
            ElseIf Not arrayOperations.Contains(operation) Then
                writer.WriteString("Refused: " + operation + " is not granted by this licensing server.")
            End If
            writer.WriteEndDocument()
        End Using
    End Sub
End Module
