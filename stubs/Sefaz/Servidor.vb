' Stand-in for the SEFAZ NF-e web services (local test server): the HTTP listener on 127.0.0.1 and the SOAP 1.2 / 1.1 envelopes of the NF-e proxies.
Module Servidor

    ''' <summary>Arguments: port (default 40100) and a data folder where the state is kept (optional).</summary>
    Sub Main(args As String())
        Dim porta As String = If(args.Length > 0, args(0), "40100")
        Carregar(If(args.Length > 1, args(1), ""))
        Dim http As New HttpListener
        ' The listener uses plain HTTP without a client certificate. SEFAZ services require HTTPS
        ' with the caller's digital certificate.
        http.Prefixes.Add("http://127.0.0.1:" & porta & "/")
        http.Prefixes.Add("http://localhost:" & porta & "/")
        http.Start()
        Console.WriteLine("SEFAZ local em http://127.0.0.1:" & porta & "/" & If(Arquivo <> "", ", dados em " & Arquivo, ""))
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
    ''' The message is the element inside nfeDadosMsg (v2 services, document/bare: the reply is
    ''' {operation}Result in the wsdl namespace, the operation named by the SOAP action or, without one, by
    ''' the message). In the v1 services the body holds the operation element with string parameters; the
    ''' message is the text of nfeDadosMsg (or of the last parameter) and the reply is the ret XML as the
    ''' string {operation}Result of {operation}Response. The nfeCabecMsg header is echoed.
    ''' </summary>
    Sub Responder(ctx As HttpListenerContext)
        Dim pedido As HttpListenerRequest = ctx.Request
        Dim envNs As String = If(pedido.ContentType IsNot Nothing AndAlso pedido.ContentType.Contains("soap+xml"), "http://www.w3.org/2003/05/soap-envelope", "http://schemas.xmlsoap.org/soap/envelope/")
        Dim resposta As String, cabec As String = ""
        Try
            ' A GET, including a request for the WSDL, ends here in a SOAP fault with status 500.
            ' SEFAZ endpoints publish their WSDL on GET.
            If pedido.HttpMethod <> "POST" Then Throw New NotSupportedException("Serviço SOAP: use POST")
            Dim env As New XmlDocument With {.PreserveWhitespace = True}
            Using leitor As New StreamReader(pedido.InputStream, If(pedido.ContentEncoding, Encoding.UTF8))
                env.LoadXml(leitor.ReadToEnd)
            End Using
            envNs = env.DocumentElement.NamespaceURI
            Dim corpo As XmlElement = Nothing, uf As String = ""
            For Each n As XmlNode In env.DocumentElement.ChildNodes
                Dim el As XmlElement = Primeiro(n)
                If n.LocalName = "Header" AndAlso el IsNot Nothing Then
                    cabec = el.OuterXml
                    For Each c As XmlNode In el.ChildNodes
                        If c.LocalName = "cUF" Then uf = c.InnerText.Trim
                    Next
                ElseIf n.LocalName = "Body" Then
                    corpo = el
                End If
            Next
            If corpo Is Nothing Then Throw New ArgumentException("Envelope SOAP sem Body")
            Dim acao As String = If(pedido.Headers("SOAPAction"), "")
            Dim tipo As String = If(pedido.ContentType, "")
            If tipo.Contains("action=") Then acao = tipo.Substring(tipo.IndexOf("action=") + 7).Split(";"c)(0)
            acao = acao.Trim(""""c, " "c)
            acao = acao.Substring(acao.LastIndexOf("/"c) + 1)
            If corpo.LocalName = "nfeDadosMsg" Then
                Dim dados As XmlElement = Primeiro(corpo)
                Dim ret As String = Atender(dados, uf)
                Dim op As String = If(acao <> "", acao, Operacao(dados.LocalName))
                resposta = "<" & op & "Result xmlns=""" & corpo.NamespaceURI & """>" & ret & "</" & op & "Result>"
                Registrar(dados, ret)
            Else
                Dim param As XmlElement = Nothing
                For Each c As XmlNode In corpo.ChildNodes
                    If TypeOf c Is XmlElement AndAlso (param Is Nothing OrElse param.LocalName <> "nfeDadosMsg") Then param = CType(c, XmlElement)
                Next
                If param Is Nothing Then Throw New ArgumentException("Operação " & corpo.LocalName & " sem a mensagem")
                Dim dados As XmlElement = Primeiro(param), texto As Boolean = dados Is Nothing
                If texto Then
                    Dim msg As New XmlDocument With {.PreserveWhitespace = True}
                    msg.LoadXml(param.InnerText.Trim)
                    dados = msg.DocumentElement
                End If
                Dim ret As String = Atender(dados, uf)
                Dim op As String = corpo.LocalName
                resposta = "<" & op & "Response xmlns=""" & corpo.NamespaceURI & """><" & op & "Result>" & If(texto, SecurityElement.Escape(ret), ret) & "</" & op & "Result></" & op & "Response>"
                Registrar(dados, ret)
            End If
        Catch ex As Exception
            Console.WriteLine(Now.ToString("HH:mm:ss") & " falha: " & ex.Message)
            ctx.Response.StatusCode = 500
            cabec = ""
            resposta = If(envNs.Contains("2003"),
                "<soap:Fault><soap:Code><soap:Value>soap:Sender</soap:Value></soap:Code><soap:Reason><soap:Text xml:lang=""pt-BR"">" & SecurityElement.Escape(ex.Message) & "</soap:Text></soap:Reason></soap:Fault>",
                "<soap:Fault><faultcode>soap:Client</faultcode><faultstring>" & SecurityElement.Escape(ex.Message) & "</faultstring></soap:Fault>")
        End Try
        Dim bytes() As Byte = New UTF8Encoding(False).GetBytes("<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""" & envNs &
            """ xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"">" &
            If(cabec <> "", "<soap:Header>" & cabec & "</soap:Header>", "") & "<soap:Body>" & resposta & "</soap:Body></soap:Envelope>")
        ctx.Response.ContentType = If(envNs.Contains("2003"), "application/soap+xml; charset=utf-8", "text/xml; charset=utf-8")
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

    ''' <summary>The v2 operation of each message, for a call that names no SOAP action.</summary>
    Function Operacao(mensagem As String) As String
        Select Case mensagem
            Case "consStatServ" : Return "nfeStatusServicoNF2"
            Case "enviNFe" : Return "nfeRecepcaoLote2"
            Case "consReciNFe" : Return "nfeRetRecepcao2"
            Case "consSitNFe" : Return "nfeConsultaNF2"
            Case "cancNFe" : Return "nfeCancelamentoNF2"
            Case "inutNFe" : Return "nfeInutilizacaoNF2"
            Case "ConsCad" : Return "consultaCadastro2"
            Case "envEvento" : Return "nfeRecepcaoEvento"
            Case "consNFeDest" : Return "nfeConsultaNFDest"
        End Select
        Return "nfeDownloadNF"
    End Function

    Sub Registrar(dados As XmlElement, ret As String)
        Dim s As String = ""
        For Each c As RegularExpressions.Match In RegularExpressions.Regex.Matches(ret, "<cStat>(\d+)</cStat>")
            s &= " " & c.Groups(1).Value
        Next
        Console.WriteLine(Now.ToString("HH:mm:ss") & " " & dados.LocalName & ":" & s)
    End Sub

End Module
