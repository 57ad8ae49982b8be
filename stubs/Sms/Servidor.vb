' Stand-in for the SMS web service (ServicosPelvatec, SOAP RPC): takes enviarSMS on 127.0.0.1, records each message in sms.txt of its data folder and answers the message's number.
Module Servidor

    Dim Arquivo As String = "sms.txt"

    ''' <summary>Arguments: port (default 40200) and the data folder of sms.txt (default: the current folder).</summary>
    Sub Main(args As String())
        Dim porta As String = If(args.Length > 0, args(0), "40200")
        If args.Length > 1 Then
            Directory.CreateDirectory(args(1))
            Arquivo = Path.Combine(args(1), "sms.txt")
        End If
        Dim http As New HttpListener
        http.Prefixes.Add("http://127.0.0.1:" & porta & "/")
        http.Prefixes.Add("http://localhost:" & porta & "/")
        http.Start()
        Console.WriteLine("SMS local em http://127.0.0.1:" & porta & "/, mensagens em " & Path.GetFullPath(Arquivo))
        Do
            Dim ctx As HttpListenerContext = http.GetContext()
            Try
                Responder(ctx)
            Catch ex As Exception
                Console.WriteLine(ex.ToString)
            End Try
        Loop
    End Sub

    ''' <summary>
    ''' The body holds the operation element with its parts (usuario, senha, telefone, mensagem); the reply is
    ''' {operation}Response in the same namespace with the part retorno: the number of the recorded message.
    ''' </summary>
    Sub Responder(ctx As HttpListenerContext)
        Dim resposta As String
        Try
            If ctx.Request.HttpMethod <> "POST" Then Throw New NotSupportedException("Serviço SOAP: use POST")
            Dim env As New XmlDocument
            Using leitor As New StreamReader(ctx.Request.InputStream, If(ctx.Request.ContentEncoding, Encoding.UTF8))
                env.LoadXml(leitor.ReadToEnd)
            End Using
            Dim corpo As XmlElement = Nothing
            For Each n As XmlNode In env.DocumentElement.ChildNodes
                If n.LocalName = "Body" Then corpo = Primeiro(n)
            Next
            If corpo Is Nothing Then Throw New ArgumentException("Envelope SOAP sem Body")
            If corpo.LocalName <> "enviarSMS" Then Throw New NotSupportedException("Operação não suportada: " & corpo.LocalName)
            Dim usuario As String = Parte(corpo, "usuario"), telefone As String = Parte(corpo, "telefone"), mensagem As String = Parte(corpo, "mensagem")
            Parte(corpo, "senha")
            If Text.RegularExpressions.Regex.Replace(telefone, "\D", "").Length < 8 Then Throw New ArgumentException("Telefone inválido: " & telefone)
            If mensagem = "" Then Throw New ArgumentException("Mensagem vazia")
            Dim numero As Integer = If(File.Exists(Arquivo), File.ReadAllLines(Arquivo).Length, 0) + 1
            File.AppendAllText(Arquivo, numero & vbTab & Now.ToString("yyyy-MM-dd HH:mm:ss") & vbTab & usuario & vbTab & telefone & vbTab & mensagem.Replace(vbCr, " ").Replace(vbLf, " ") & vbLf)
            Console.WriteLine(Now.ToString("HH:mm:ss") & " SMS " & numero & " para " & telefone)
            resposta = "<ns:enviarSMSResponse xmlns:ns=""" & corpo.NamespaceURI & """><retorno xsi:type=""xsd:string"">" & numero & "</retorno></ns:enviarSMSResponse>"
        Catch ex As Exception
            Console.WriteLine(Now.ToString("HH:mm:ss") & " falha: " & ex.Message)
            ctx.Response.StatusCode = 500
            resposta = "<soap:Fault><faultcode>soap:Client</faultcode><faultstring>" & SecurityElement.Escape(ex.Message) & "</faultstring></soap:Fault>"
        End Try
        Dim bytes() As Byte = New UTF8Encoding(False).GetBytes("<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""" &
            " xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" soap:encodingStyle=""http://schemas.xmlsoap.org/soap/encoding/""><soap:Body>" & resposta & "</soap:Body></soap:Envelope>")
        ctx.Response.ContentType = "text/xml; charset=utf-8"
        ctx.Response.ContentLength64 = bytes.Length
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.Close()
    End Sub

    Function Primeiro(n As XmlNode) As XmlElement
        For Each c As XmlNode In n.ChildNodes
            If TypeOf c Is XmlElement Then Return CType(c, XmlElement)
        Next
        Return Nothing
    End Function

    ''' <summary>The text of a part of the call; a missing part is a client fault.</summary>
    Function Parte(corpo As XmlElement, nome As String) As String
        For Each c As XmlNode In corpo.ChildNodes
            If c.LocalName = nome Then Return c.InnerText
        Next
        Throw New ArgumentException("Falta o parâmetro " & nome)
    End Function

End Module
