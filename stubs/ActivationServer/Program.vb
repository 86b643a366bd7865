' Stand-in for the vendor's licence server (ActivationService.asmx), which cannot be had here. It
' answers the SOAP Activate call of activationServer.ActivationService on a loopback port and
' always refuses; it makes and checks no keys. Start: mono ActivationServer.exe PORT
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Security
Imports System.Text
Imports System.Xml

Module Program

    Const ServiceNamespace As String = "http://www.vendor.example/support/activate/"

    Sub Main(ByVal args() As String)
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("Activation server stand-in listening on 127.0.0.1:{0}", args(0))
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Try
                    Answer(client.GetStream())
                Catch ex As Exception
                    Console.Error.WriteLine(ex.Message)
                End Try
            End Using
        Loop
    End Sub

    ''' <summary>
    ''' Reads one HTTP request (sent straight or through a proxy setting) and answers it.
    ''' </summary>
    Private Sub Answer(ByVal stream As NetworkStream)
        Dim requestLine As String = ReadLine(stream)
        Dim headers As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim line As String = ReadLine(stream)
        Do While line <> ""
            Dim colon As Integer = line.IndexOf(":"c)
            headers(line.Substring(0, colon).Trim) = line.Substring(colon + 1).Trim
            line = ReadLine(stream)
        Loop
        If headers.ContainsKey("Expect") Then Send(stream, "HTTP/1.1 100 Continue" & vbCrLf & vbCrLf)

        Dim body(CInt(headers("Content-Length")) - 1) As Byte
        Dim read As Integer = 0
        Do While read < body.Length
            read += stream.Read(body, read, body.Length - read)
        Loop
        Dim doc As New XmlDocument
        doc.LoadXml(Encoding.UTF8.GetString(body))
        Dim ns As New XmlNamespaceManager(doc.NameTable)
        ns.AddNamespace("a", ServiceNamespace)
        Dim request As XmlNode = doc.SelectSingleNode("//a:Activate", ns)
        Dim action As String = If(headers.ContainsKey("SOAPAction"), headers("SOAPAction").Trim(""""c), "")
        Console.WriteLine("{0} {1}", requestLine, action)

        Dim status As String
        Dim content As String
        If action = ServiceNamespace & "Activate" AndAlso request IsNot Nothing Then
            Dim refusal As String = String.Format("Activation refused: this server accepts no product key for {0} {1}.", _
                request.SelectSingleNode("a:product", ns).InnerText, request.SelectSingleNode("a:version", ns).InnerText)
            status = "200 OK"
            content = String.Format("<ActivateResponse xmlns=""{0}""><ActivateResult>{1}</ActivateResult></ActivateResponse>", _
                ServiceNamespace, SecurityElement.Escape(refusal))
        Else
            status = "500 Internal Server Error"
            content = "<soap:Fault><faultcode>soap:Client</faultcode><faultstring>Unknown call</faultstring></soap:Fault>"
        End If
        Dim envelope As Byte() = Encoding.UTF8.GetBytes( _
            "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" & _
            content & "</soap:Body></soap:Envelope>")
        Send(stream, String.Format("HTTP/1.1 {0}{1}Content-Type: text/xml; charset=utf-8{1}Content-Length: {2}{1}Connection: close{1}{1}", _
            status, vbCrLf, envelope.Length))
        stream.Write(envelope, 0, envelope.Length)
    End Sub

    Private Function ReadLine(ByVal stream As Stream) As String
        Dim sb As New StringBuilder
        Dim b As Integer = stream.ReadByte()
        Do While b >= 0 AndAlso b <> 10
            If b <> 13 Then sb.Append(ChrW(b))
            b = stream.ReadByte()
        Loop
        Return sb.ToString
    End Function

    Private Sub Send(ByVal stream As Stream, ByVal text As String)
        Dim bytes As Byte() = Encoding.ASCII.GetBytes(text)
        stream.Write(bytes, 0, bytes.Length)
    End Sub

End Module
