' Stand-in for the SEFAZ NF-e web services (local test server): what it holds (authorized, cancelled and voided numbers, receipts, events) and the checks the services share.
Module Base

    Public Const NS As String = "http://www.portalfiscal.inf.br/nfe"
    Public Const DSIG As String = "http://www.w3.org/2000/09/xmldsig#"
    Public Const VERAPLIC As String = "SEFAZ-LOCAL-1.00"

    ''' <summary>
    ''' The whole state: &lt;sefaz rec prot nsu&gt; with &lt;nota&gt; (the NFe as received, its protNFe, then
    ''' retCancNFe / procEventoNFe), &lt;recibo&gt; (the protNFe of each note of a lot) and &lt;inut&gt; elements.
    ''' Whitespace is kept so that the signatures of the stored notes stay verifiable.
    ''' </summary>
    Public Doc As New XmlDocument With {.PreserveWhitespace = True}
    Public Arquivo As String = ""

    Sub Carregar(pasta As String)
        If pasta <> "" Then
            Directory.CreateDirectory(pasta)
            Arquivo = Path.Combine(pasta, "sefaz.xml")
        End If
        If Arquivo <> "" AndAlso File.Exists(Arquivo) Then
            Doc.Load(Arquivo)
        Else
            Doc.LoadXml("<sefaz rec=""0"" prot=""0"" nsu=""0""/>")
        End If
    End Sub

    Sub Gravar()
        If Arquivo <> "" Then Doc.Save(Arquivo)
    End Sub

    ''' <summary>Next value of a counter kept on the root (rec, prot, nsu).</summary>
    Function Proximo(contador As String) As Long
        Dim n As Long = CLng(Doc.DocumentElement.GetAttribute(contador)) + 1
        Doc.DocumentElement.SetAttribute(contador, n.ToString)
        Return n
    End Function

    ''' <summary>15 digits: type 1, the state code, the year and a 10-digit sequence.</summary>
    Function NovoProtocolo(cUF As String) As String
        Return "1" & Right("00" & cUF, 2) & Now.ToString("yy") & Proximo("prot").ToString("D10")
    End Function

    Function Guardar(nome As String, ParamArray atributos() As String) As XmlElement
        Dim el As XmlElement = Doc.CreateElement(nome)
        For i As Integer = 0 To atributos.Length - 1 Step 2
            el.SetAttribute(atributos(i), atributos(i + 1))
        Next
        Doc.DocumentElement.AppendChild(el)
        Return el
    End Function

    Sub Anexar(el As XmlElement, xml As String)
        Dim d As New XmlDocument With {.PreserveWhitespace = True}
        d.LoadXml(xml)
        el.AppendChild(Doc.ImportNode(d.DocumentElement, True))
    End Sub

    Function Todos(nome As String) As XmlNodeList
        Return Doc.DocumentElement.SelectNodes(nome)
    End Function

    Function Achar(nome As String, atributo As String, valor As String) As XmlElement
        For Each el As XmlElement In Todos(nome)
            If el.GetAttribute(atributo) = valor Then Return el
        Next
        Return Nothing
    End Function

    ''' <summary>First descendant of el in the NF-e namespace with that name.</summary>
    Function Filho(el As XmlElement, nome As String) As XmlElement
        If el Is Nothing Then Return Nothing
        Dim l As XmlNodeList = el.GetElementsByTagName(nome, NS)
        Return If(l.Count > 0, CType(l(0), XmlElement), Nothing)
    End Function

    Function T(el As XmlElement, nome As String) As String
        Dim f As XmlElement = Filho(el, nome)
        Return If(f Is Nothing, "", f.InnerText.Trim)
    End Function

    ''' <summary>&lt;nome&gt;valor&lt;/nome&gt;, escaped; nothing for an empty value.</summary>
    Function E(nome As String, valor As Object) As String
        If valor Is Nothing OrElse CStr(valor) = "" Then Return ""
        Return "<" & nome & ">" & SecurityElement.Escape(CStr(valor)) & "</" & nome & ">"
    End Function

    ''' <summary>A ret* element in the NF-e namespace, with the version of the request.</summary>
    Function Ret(nome As String, pedido As XmlElement, corpo As String) As String
        Return "<" & nome & " xmlns=""" & NS & """ versao=""" & SecurityElement.Escape(pedido.GetAttribute("versao")) & """>" & corpo & "</" & nome & ">"
    End Function

    Function Dh() As String
        Return Now.ToString("yyyy-MM-ddTHH:mm:ss")
    End Function

    ''' <summary>Modulo 11 with weights 2 to 9 from the right, 0 for a remainder below 2 (access key, CNPJ).</summary>
    Function DV(num As String) As Integer
        Dim soma As Integer, peso As Integer = 2
        For i As Integer = num.Length - 1 To 0 Step -1
            soma += (AscW(num(i)) - 48) * peso
            peso = If(peso = 9, 2, peso + 1)
        Next
        Return If(soma Mod 11 < 2, 0, 11 - soma Mod 11)
    End Function

    Function ChaveValida(ch As String) As Boolean
        Return ch Like New String("#"c, 44) AndAlso DV(ch.Substring(0, 43)) = AscW(ch(43)) - 48
    End Function

    ''' <summary>
    ''' Verifies the XML signature inside el: one reference to "#" + id, checked against the certificate
    ''' carried in KeyInfo. Returns "" when it holds, else "cStat|xMotivo".
    ''' </summary>
    Function Assinatura(el As XmlElement, id As String) As String
        Dim d As New XmlDocument With {.PreserveWhitespace = True}
        d.LoadXml(el.OuterXml)
        Dim sigs As XmlNodeList = d.GetElementsByTagName("Signature", DSIG)
        If sigs.Count = 0 Then Return "215|Rejeição: Falha no schema XML (Signature ausente)"
        Dim sx As New SignedXml(d)
        Dim cert As X509Certificate2 = Nothing
        Try
            sx.LoadXml(CType(sigs(0), XmlElement))
            For Each c As KeyInfoClause In sx.KeyInfo
                If TypeOf c Is KeyInfoX509Data AndAlso CType(c, KeyInfoX509Data).Certificates.Count > 0 Then
                    cert = New X509Certificate2(CType(CType(c, KeyInfoX509Data).Certificates(0), X509Certificate))
                End If
            Next
        Catch ex As Exception
            Return "298|Rejeição: Assinatura difere do padrão do Projeto"
        End Try
        If cert Is Nothing Then Return "290|Rejeição: Certificado Assinatura inválido"
        If sx.SignedInfo.References.Count <> 1 OrElse CType(sx.SignedInfo.References(0), Reference).Uri <> "#" & id Then
            Return "298|Rejeição: Assinatura difere do padrão do Projeto"
        End If
        Try
            If sx.CheckSignature(cert, True) Then Return ""
        Catch ex As Exception
        End Try
        Return "297|Rejeição: Assinatura difere do calculado"
    End Function

    ''' <summary>The notes' natural key: state, CNPJ, model, series and number (key positions 1-2 and 7-34).</summary>
    Function Numero(ch As String) As String
        Return Left(ch, 2) & Mid(ch, 7, 28)
    End Function

    Function Inutilizado(ch As String) As Boolean
        For Each i As XmlElement In Todos("inut")
            If i.GetAttribute("cnpj") = Mid(ch, 7, 14) AndAlso i.GetAttribute("mod") = Mid(ch, 21, 2) AndAlso Val(i.GetAttribute("serie")) = Val(Mid(ch, 23, 3)) _
               AndAlso Val(Mid(ch, 26, 9)) >= Val(i.GetAttribute("ini")) AndAlso Val(Mid(ch, 26, 9)) <= Val(i.GetAttribute("fin")) Then Return True
        Next
        Return False
    End Function

    ''' <summary>The stored note and its authorization as nfeProc.</summary>
    Function NfeProc(nota As XmlElement) As String
        Dim nfe As XmlElement = nota.Item("NFe", NS)
        Return "<nfeProc xmlns=""" & NS & """ versao=""" & Filho(nfe, "infNFe").GetAttribute("versao") & """>" & nfe.OuterXml & nota.Item("protNFe", NS).OuterXml & "</nfeProc>"
    End Function

    Function CodigoUF(sigla As String) As String
        Dim tabela As String = "RO11AC12AM13RR14PA15AP16TO17MA21PI22CE23RN24PB25PE26AL27SE28BA29MG31ES32RJ33SP35PR41SC42RS43MS50MT51GO52DF53"
        Dim i As Integer = tabela.IndexOf(UCase(sigla))
        Return If(sigla.Length = 2 AndAlso i >= 0 AndAlso i Mod 4 = 0, tabela.Substring(i + 2, 2), "")
    End Function

End Module
