' Stand-in for the SEFAZ NF-e web services (local test server): each NF-e service, answered from the request and from what the stand-in holds.
Module Servicos

    ''' <summary>Answers one message (consStatServ, enviNFe ...); cUF is the state code of the SOAP header, or "".</summary>
    Function Atender(d As XmlElement, cUF As String) As String
        Select Case d.LocalName
            ' The status here is always 107 with tMed 1. SEFAZ can also answer 108 or 109 when the
            ' service is stopped, and it reports its real average time.
            Case "consStatServ" : Return Ret("retConsStatServ", d, E("tpAmb", T(d, "tpAmb")) & E("verAplic", VERAPLIC) & E("cStat", 107) & E("xMotivo", "Serviço em Operação") &
                                              E("cUF", If(T(d, "cUF") <> "", T(d, "cUF"), cUF)) & E("dhRecbto", Dh()) & E("tMed", 1))
            Case "enviNFe" : Return Recepcao(d, cUF)
            Case "consReciNFe" : Return RetRecepcao(d, cUF)
            Case "consSitNFe" : Return Consulta(d, cUF)
            Case "cancNFe" : Return Cancelamento(d)
            Case "inutNFe" : Return Inutilizacao(d)
            Case "ConsCad" : Return Cadastro(d)
            Case "envEvento" : Return Evento(d, cUF)
            Case "consNFeDest" : Return ConsultaDest(d)
            Case "downloadNFe", "downloadNF" : Return Download(d)
        End Select
        Throw New NotSupportedException("Mensagem não atendida por este serviço: " & d.LocalName)
    End Function

    ''' <summary>
    ''' enviNFe: a lot that fails the lot's shape (idLote, 1 to 50 NFe, each with infNFe Id "NFe" + 44 digits
    ''' and a Signature) gets 225; otherwise every note is checked at once, a receipt is numbered and 103
    ''' answered. The outcome of each note waits under the receipt for consReciNFe; a lot that asks for the
    ''' synchronous answer (indSinc 1) gets 104 at once, with each note's protNFe.
    ''' </summary>
    Function Recepcao(d As XmlElement, cUF As String) As String
        Dim notas As New List(Of XmlElement)
        For Each n As XmlNode In d.ChildNodes
            If n.LocalName = "NFe" Then notas.Add(CType(n, XmlElement))
        Next
        ' Only these points lead to 225 here: idLote's leading digit, the count of NFe, each Id
        ' pattern and a Signature element. SEFAZ validates the whole lot against the XML schema.
        Dim ok As Boolean = T(d, "idLote") Like "#*" AndAlso notas.Count >= 1 AndAlso notas.Count <= 50
        For Each nfe As XmlElement In notas
            Dim inf As XmlElement = Filho(nfe, "infNFe")
            ok = ok AndAlso inf IsNot Nothing AndAlso inf.GetAttribute("Id") Like "NFe" & New String("#"c, 44) AndAlso nfe.GetElementsByTagName("Signature", DSIG).Count > 0
        Next
        Dim amb As String = T(d, "tpAmb")
        If cUF = "" AndAlso ok Then cUF = Mid(Filho(notas(0), "infNFe").GetAttribute("Id"), 4, 2)
        Dim corpo As String = E("tpAmb", amb) & E("verAplic", VERAPLIC)
        If Not ok Then Return Ret("retEnviNFe", d, corpo & E("cStat", 225) & E("xMotivo", "Rejeição: Falha no Schema XML do lote de NFe") & E("cUF", cUF) & E("dhRecbto", Dh()))
        Dim nRec As String = Right("00" & cUF, 2) & Proximo("rec").ToString("D13")
        Dim recibo As XmlElement = Guardar("recibo", "nRec", nRec, "tpAmb", amb, "cUF", cUF)
        For Each nfe As XmlElement In notas
            Anexar(recibo, Autorizar(nfe, cUF, nRec))
        Next
        Gravar()
        If T(d, "indSinc") = "1" Then Return Ret("retEnviNFe", d, corpo & Processado(recibo, E("dhRecbto", Dh())))
        Return Ret("retEnviNFe", d, corpo & E("cStat", 103) & E("xMotivo", "Lote recebido com sucesso") & E("cUF", cUF) & E("dhRecbto", Dh()) &
                   "<infRec>" & E("nRec", nRec) & E("tMed", 1) & "</infRec>")
    End Function

    ''' <summary>Checks one note and returns its protNFe; an authorized note is kept.</summary>
    Function Autorizar(nfe As XmlElement, cUF As String, nRec As String) As String
        Dim inf As XmlElement = Filho(nfe, "infNFe"), ide As XmlElement = Filho(inf, "ide")
        Dim ch As String = inf.GetAttribute("Id").Substring(3)
        Dim r As String = Conferir(nfe, inf, ide, ch, cUF), nProt As String = Nothing
        If r = "" Then
            nProt = NovoProtocolo(Left(ch, 2))
            r = "100|Autorizado o uso da NF-e"
        End If
        Dim p() As String = r.Split("|"c)
        Dim digVal As XmlNodeList = nfe.GetElementsByTagName("DigestValue", DSIG)
        Dim prot As String = "<protNFe xmlns=""" & NS & """ versao=""" & inf.GetAttribute("versao") & """><infProt>" & E("tpAmb", T(ide, "tpAmb")) & E("verAplic", VERAPLIC) &
            E("chNFe", ch) & E("dhRecbto", Dh()) & E("nProt", nProt) & E("digVal", If(digVal.Count > 0, digVal(0).InnerText, "")) & E("cStat", p(0)) & E("xMotivo", p(1)) & "</infProt></protNFe>"
        If nProt IsNot Nothing Then
            Dim nota As XmlElement = Guardar("nota", "ch", ch, "cStat", "100", "nProt", nProt, "nRec", nRec, "nsu", Proximo("nsu").ToString)
            nota.AppendChild(Doc.ImportNode(nfe, True))
            Anexar(nota, prot)
        End If
        Return prot
    End Function

    ''' <summary>"" when the note may be authorized, else "cStat|xMotivo" of the first rule it breaks.</summary>
    Function Conferir(nfe As XmlElement, inf As XmlElement, ide As XmlElement, ch As String, cUF As String) As String
        ' Only the checks below can reject a note here. SEFAZ also applies the emitter's register
        ' and many other validation rules to the note.
        If Not ChaveValida(ch) Then Return "236|Rejeição: Chave de Acesso com dígito verificador inválido"
        ' Each field of the note that is present must equal its place in the key.
        Dim emissao As String = T(ide, "dEmi") & T(ide, "dhEmi")
        Dim campos() As String = {T(ide, "cUF"), If(emissao.Length >= 7, Mid(emissao, 3, 2) & Mid(emissao, 6, 2), ""), T(Filho(inf, "emit"), "CNPJ"), T(ide, "mod"),
                                  T(ide, "serie"), T(ide, "nNF"), T(ide, "tpEmis"), T(ide, "cNF"), T(ide, "cDV")}
        Dim inicio() As Integer = {0, 2, 6, 20, 22, 25, 34, 35, 43}, tamanho() As Integer = {2, 4, 14, 2, 3, 9, 1, 8, 1}
        For i As Integer = 0 To campos.Length - 1
            If campos(i) <> "" AndAlso campos(i).PadLeft(tamanho(i), "0"c) <> ch.Substring(inicio(i), tamanho(i)) Then
                Return "502|Rejeição: Erro na Chave de Acesso - Campo Id não corresponde à concatenação dos campos correspondentes"
            End If
        Next
        If cUF <> "" AndAlso Left(ch, 2) <> Right("00" & cUF, 2) Then Return "226|Rejeição: Código da UF do Emitente diverge da UF autorizadora"
        Dim r As String = Assinatura(nfe, "NFe" & ch)
        If r <> "" Then Return r
        Dim outra As XmlElement = Achar("nota", "ch", ch)
        If outra IsNot Nothing Then Return "204|Rejeição: Duplicidade de NF-e [nRec:" & outra.GetAttribute("nRec") & "]"
        For Each n As XmlElement In Todos("nota")
            If Numero(n.GetAttribute("ch")) = Numero(ch) Then
                Return "539|Rejeição: Duplicidade de NF-e com diferença na Chave de Acesso [chNFe:" & n.GetAttribute("ch") & "][nRec:" & n.GetAttribute("nRec") & "]"
            End If
        Next
        If Inutilizado(ch) Then Return "206|Rejeição: NF-e já está inutilizada na Base de dados da SEFAZ"
        Return ""
    End Function

    ''' <summary>consReciNFe: 104 with the protNFe of each note of a known receipt, 106 otherwise.</summary>
    Function RetRecepcao(d As XmlElement, cUF As String) As String
        Dim nRec As String = T(d, "nRec"), recibo As XmlElement = Achar("recibo", "nRec", nRec)
        Dim corpo As String = E("tpAmb", T(d, "tpAmb")) & E("verAplic", VERAPLIC) & E("nRec", nRec)
        If recibo Is Nothing Then Return Ret("retConsReciNFe", d, corpo & E("cStat", 106) & E("xMotivo", "Lote não localizado") & E("cUF", cUF))
        ' A known receipt is always answered as processed, because Recepcao decides each note when
        ' it is received. So 105 (lot still in processing) never comes back here, unlike SEFAZ.
        Return Ret("retConsReciNFe", d, corpo & Processado(recibo, ""))
    End Function

    ''' <summary>A processed lot's answer: 104, the receipt's cUF, what the answer puts after it (dhRecbto), and each note's protNFe.</summary>
    Function Processado(recibo As XmlElement, depois As String) As String
        Processado = E("cStat", 104) & E("xMotivo", "Lote processado") & E("cUF", recibo.GetAttribute("cUF")) & depois
        For Each p As XmlNode In recibo.ChildNodes
            Processado &= p.OuterXml
        Next
    End Function

    ''' <summary>consSitNFe: 100 authorized or 101 cancelled with what the note carries, 217 unknown, 236 bad key.</summary>
    Function Consulta(d As XmlElement, cUF As String) As String
        Dim ch As String = T(d, "chNFe"), nota As XmlElement = Achar("nota", "ch", ch)
        Dim r As String = "100|Autorizado o uso da NF-e", anexos As String = ""
        If Not ChaveValida(ch) Then
            r = "236|Rejeição: Chave de Acesso com dígito verificador inválido"
        ElseIf nota Is Nothing Then
            r = "217|Rejeição: NF-e não consta na base de dados da SEFAZ"
        Else
            If nota.GetAttribute("cStat") = "101" Then r = "101|Cancelamento de NF-e homologado"
            For Each nome As String In {"protNFe", "retCancNFe", "procEventoNFe"}
                For Each a As XmlNode In nota.ChildNodes
                    If a.LocalName = nome Then anexos &= a.OuterXml
                Next
            Next
        End If
        Dim p() As String = r.Split("|"c)
        Return Ret("retConsSitNFe", d, E("tpAmb", T(d, "tpAmb")) & E("verAplic", VERAPLIC) & E("cStat", p(0)) & E("xMotivo", p(1)) &
                   E("cUF", If(ChaveValida(ch), Left(ch, 2), cUF)) & E("chNFe", ch) & anexos)
    End Function

    ''' <summary>cancNFe: signed, for a known authorized key with its nProt; 101 records the cancellation.</summary>
    Function Cancelamento(d As XmlElement) As String
        Dim inf As XmlElement = Filho(d, "infCanc"), ch As String = T(inf, "chNFe")
        Dim nota As XmlElement = Achar("nota", "ch", ch), nProt As String = Nothing
        Dim r As String = If(inf IsNot Nothing AndAlso inf.GetAttribute("Id") = "ID" & ch, Assinatura(d, "ID" & ch), "215|Rejeição: Falha no schema XML")
        ' No deadline after authorization is checked here, so a cancellation is accepted at any
        ' time. SEFAZ refuses a cancellation that comes too late.
        If r = "" AndAlso nota Is Nothing Then r = "217|Rejeição: NF-e não consta na base de dados da SEFAZ"
        If r = "" AndAlso nota.GetAttribute("cStat") = "101" Then r = "218|Rejeição: NF-e já está cancelada na base de dados da SEFAZ"
        If r = "" AndAlso nota.GetAttribute("nProt") <> T(inf, "nProt") Then r = "222|Rejeição: Protocolo de Autorização de Uso difere do cadastrado"
        If r = "" Then
            nProt = NovoProtocolo(Left(ch, 2))
            r = "101|Cancelamento de NF-e homologado"
        End If
        Dim p() As String = r.Split("|"c)
        Dim resposta As String = Ret("retCancNFe", d, "<infCanc>" & E("tpAmb", T(inf, "tpAmb")) & E("verAplic", VERAPLIC) & E("cStat", p(0)) & E("xMotivo", p(1)) &
                                     E("cUF", Left(ch, 2)) & E("chNFe", ch) & E("dhRecbto", Dh()) & E("nProt", nProt) & "</infCanc>")
        If nProt IsNot Nothing Then
            nota.SetAttribute("cStat", "101")
            Anexar(nota, resposta)
            Gravar()
        End If
        Return resposta
    End Function

    ''' <summary>
    ''' inutNFe: the range comes from the Id (ID + cUF, year, CNPJ, model, series, first and last number).
    ''' A number already authorized gives 241, one already voided 256; 102 records the range.
    ''' </summary>
    Function Inutilizacao(d As XmlElement) As String
        Dim inf As XmlElement = Filho(d, "infInut"), id As String = If(inf Is Nothing, "", inf.GetAttribute("Id"))
        Dim r As String = If(id Like "ID" & New String("#"c, 41), Assinatura(d, id), "215|Rejeição: Falha no schema XML")
        Dim cnpj As String = Mid(id, 7, 14), modelo As String = Mid(id, 21, 2), serie As Double = Val(Mid(id, 23, 3))
        Dim ini As Double = Val(Mid(id, 26, 9)), fim As Double = Val(Mid(id, 35, 9)), nProt As String = Nothing
        If r = "" Then
            For Each n As XmlElement In Todos("nota")
                Dim c As String = n.GetAttribute("ch")
                If Mid(c, 7, 14) = cnpj AndAlso Mid(c, 21, 2) = modelo AndAlso Val(Mid(c, 23, 3)) = serie AndAlso Val(Mid(c, 26, 9)) >= ini AndAlso Val(Mid(c, 26, 9)) <= fim Then
                    r = "241|Rejeição: Um número da faixa já foi utilizado"
                End If
            Next
            For Each i As XmlElement In Todos("inut")
                If r = "" AndAlso i.GetAttribute("cnpj") = cnpj AndAlso i.GetAttribute("mod") = modelo AndAlso Val(i.GetAttribute("serie")) = serie _
                   AndAlso ini <= Val(i.GetAttribute("fin")) AndAlso fim >= Val(i.GetAttribute("ini")) Then
                    r = "256|Rejeição: Uma NF-e da faixa já está inutilizada na Base de dados da SEFAZ"
                End If
            Next
        End If
        If r = "" Then
            nProt = NovoProtocolo(Mid(id, 3, 2))
            r = "102|Inutilização de número homologado"
            Guardar("inut", "cnpj", cnpj, "mod", modelo, "serie", serie.ToString, "ini", ini.ToString, "fin", fim.ToString, "nProt", nProt)
            Gravar()
        End If
        Dim p() As String = r.Split("|"c), corpo As String = ""
        For Each nome As String In {"cUF", "ano", "CNPJ", "mod", "serie", "nNFIni", "nNFFin"}
            corpo &= E(nome, T(inf, nome))
        Next
        Return Ret("retInutNFe", d, "<infInut>" & E("tpAmb", T(inf, "tpAmb")) & E("verAplic", VERAPLIC) & E("cStat", p(0)) & E("xMotivo", p(1)) & corpo &
                   E("dhRecbto", Dh()) & E("nProt", nProt) & "</infInut>")
    End Function

    ''' <summary>
    ''' ConsCad: the stand-in keeps no taxpayer register. It answers 111 for the CNPJ (or IE) asked, with the
    ''' name, IE and address of the emitter or recipient of a note it holds with that CNPJ, else with the name
    ''' "CONTRIBUINTE " + the CNPJ and nothing it does not know.
    ''' </summary>
    Function Cadastro(d As XmlElement) As String
        Dim uf As String = T(d, "UF"), cnpj As String = T(d, "CNPJ"), ie As String = T(d, "IE"), quem As XmlElement = Nothing
        For Each n As XmlElement In Todos("nota")
            For Each papel As String In {"emit", "dest"}
                Dim x As XmlElement = Filho(n, papel)
                If x IsNot Nothing AndAlso If(cnpj <> "", T(x, "CNPJ") = cnpj, ie <> "" AndAlso T(x, "IE") = ie) Then quem = x
            Next
        Next
        ' cSit, indCredNFe and indCredCTe are fixed values here. In SEFAZ they come from the
        ' taxpayer's register.
        Dim cad As String = "<infCad>" & E("IE", If(quem Is Nothing, ie, T(quem, "IE"))) & E("CNPJ", If(cnpj <> "", cnpj, T(quem, "CNPJ"))) & E("UF", uf) &
            E("cSit", 1) & E("indCredNFe", 1) & E("indCredCTe", 4) & E("xNome", If(quem Is Nothing, "CONTRIBUINTE " & If(cnpj <> "", cnpj, "IE " & ie), T(quem, "xNome")))
        Dim ender As XmlElement = If(Filho(quem, "enderEmit"), Filho(quem, "enderDest"))
        If ender IsNot Nothing Then
            cad &= "<ender>"
            For Each nome As String In {"xLgr", "nro", "xCpl", "xBairro", "cMun", "xMun", "CEP"}
                cad &= E(nome, T(ender, nome))
            Next
            cad &= "</ender>"
        End If
        Return Ret("retConsCad", d, "<infCons>" & E("verAplic", VERAPLIC) & E("cStat", 111) & E("xMotivo", "Consulta cadastro com uma ocorrência") & E("UF", uf) &
                   E("CNPJ", cnpj) & E("IE", ie) & E("dhCons", Dh()) & E("cUF", CodigoUF(uf)) & cad & "</infCad></infCons>")
    End Function

    ''' <summary>
    ''' envEvento: cancellation (110111), CC-e (110110) and the recipient's acknowledgements (2102x0) of an
    ''' authorized note; 128 with one retEvento per evento, 135 and nProt for each one recorded.
    ''' </summary>
    Function Evento(d As XmlElement, cUF As String) As String
        Dim rets As String = "", amb As String = "", orgao As String = cUF
        For Each ev As XmlNode In d.ChildNodes
            If ev.LocalName <> "evento" Then Continue For
            Dim inf As XmlElement = Filho(CType(ev, XmlElement), "infEvento"), ch As String = T(inf, "chNFe"), tp As String = T(inf, "tpEvento"), seq As String = T(inf, "nSeqEvento")
            Dim nota As XmlElement = Achar("nota", "ch", ch), nProt As String = Nothing, r As String
            amb = T(inf, "tpAmb") : orgao = T(inf, "cOrgao")
            If inf Is Nothing OrElse Array.IndexOf({"110110", "110111", "210200", "210210", "210220", "210240"}, tp) < 0 OrElse inf.GetAttribute("Id") <> "ID" & tp & ch & seq.PadLeft(2, "0"c) Then
                r = "215|Rejeição: Falha no schema XML"
            Else
                r = Assinatura(CType(ev, XmlElement), inf.GetAttribute("Id"))
            End If
            If r = "" AndAlso nota Is Nothing Then r = "494|Rejeição: Chave de Acesso inexistente"
            If r = "" AndAlso tp.StartsWith("1101") AndAlso T(inf, "CNPJ") <> Mid(ch, 7, 14) Then r = "574|Rejeição: O autor do evento diverge do emissor da NF-e"
            If r = "" Then
                For Each pe As XmlNode In nota.ChildNodes
                    If pe.LocalName = "procEventoNFe" AndAlso T(CType(pe, XmlElement), "tpEvento") = tp AndAlso Val(T(CType(pe, XmlElement), "nSeqEvento")) = Val(seq) Then r = "573|Rejeição: Duplicidade de Evento"
                Next
            End If
            If r = "" AndAlso nota.GetAttribute("cStat") = "101" Then r = If(tp = "110111", "218|Rejeição: NF-e já está cancelada na base de dados da SEFAZ", "580|Rejeição: O evento exige uma NF-e autorizada")
            If r = "" AndAlso tp = "110111" AndAlso T(inf, "nProt") <> nota.GetAttribute("nProt") Then r = "222|Rejeição: Protocolo de Autorização de Uso difere do cadastrado"
            If r = "" Then
                nProt = NovoProtocolo(Left(ch, 2))
                r = "135|Evento registrado e vinculado a NF-e"
            End If
            Dim p() As String = r.Split("|"c)
            Dim ret As String = "<retEvento xmlns=""" & NS & """ versao=""" & CType(ev, XmlElement).GetAttribute("versao") & """><infEvento>" & E("tpAmb", amb) & E("verAplic", VERAPLIC) &
                E("cOrgao", orgao) & E("cStat", p(0)) & E("xMotivo", p(1)) & E("chNFe", ch) & E("tpEvento", tp) & E("xEvento", T(inf, "descEvento")) & E("nSeqEvento", seq) &
                E("dhRegEvento", Now.ToString("yyyy-MM-ddTHH:mm:sszzz")) & E("nProt", nProt) & "</infEvento></retEvento>"
            If nProt IsNot Nothing Then
                Anexar(nota, "<procEventoNFe xmlns=""" & NS & """ versao=""" & CType(ev, XmlElement).GetAttribute("versao") & """>" & ev.OuterXml & ret & "</procEventoNFe>")
                If tp = "110111" Then nota.SetAttribute("cStat", "101")
            End If
            rets &= ret
        Next
        Gravar()
        Dim lote As String = E("idLote", T(d, "idLote")) & E("tpAmb", amb) & E("verAplic", VERAPLIC) & E("cOrgao", orgao)
        If rets = "" Then Return Ret("retEnvEvento", d, lote & E("cStat", 215) & E("xMotivo", "Rejeição: Falha no schema XML"))
        Return Ret("retEnvEvento", d, lote & E("cStat", 128) & E("xMotivo", "Lote de Evento Processado") & rets)
    End Function

    ''' <summary>consNFeDest: the notes held whose recipient is the CNPJ asked, after ultNSU, 50 at most.</summary>
    Function ConsultaDest(d As XmlElement) As String
        Dim cnpj As String = T(d, "CNPJ"), ultimo As Double = Val(T(d, "ultNSU")), itens As String = "", achados As Integer, mais As Integer
        For Each nota As XmlElement In Todos("nota")
            Dim nsu As Double = Val(nota.GetAttribute("nsu")), emit As XmlElement = Filho(nota, "emit"), ide As XmlElement = Filho(nota, "ide"), prot As XmlElement = Filho(nota, "infProt")
            If nsu <= ultimo OrElse T(Filho(nota, "dest"), "CNPJ") <> cnpj Then Continue For
            If achados = 50 Then mais = 1 : Exit For
            achados += 1 : ultimo = nsu
            ' cSitConf is always 0 here, even when a recipient's acknowledgement event (2102x0) is
            ' recorded on the note. SEFAZ reports the recipient's manifestation there.
            itens &= "<ret><resNFe NSU=""" & nsu & """>" & E("chNFe", nota.GetAttribute("ch")) & E("CNPJ", T(emit, "CNPJ")) & E("xNome", T(emit, "xNome")) & E("IE", T(emit, "IE")) &
                E("dEmi", Left(T(ide, "dEmi") & T(ide, "dhEmi"), 10)) & E("tpNF", T(ide, "tpNF")) & E("vNF", T(nota, "vNF")) & E("digVal", T(prot, "digVal")) &
                E("dhRecbto", T(prot, "dhRecbto")) & E("cSitNFe", If(nota.GetAttribute("cStat") = "101", 3, 1)) & E("cSitConf", 0) & "</resNFe></ret>"
        Next
        Return Ret("retConsNFeDest", d, E("tpAmb", T(d, "tpAmb")) & E("verAplic", VERAPLIC) & E("cStat", If(achados > 0, 138, 137)) &
                   E("xMotivo", If(achados > 0, "Documento localizado para o Destinatário", "Nenhum documento localizado para o Destinatário")) &
                   E("dhResp", Dh()) & E("indCont", mais) & E("ultNSU", ultimo) & itens)
    End Function

    ''' <summary>downloadNFe: the stored nfeProc of each key asked, for its emitter or recipient.</summary>
    Function Download(d As XmlElement) As String
        Dim cnpj As String = T(d, "CNPJ"), itens As String = ""
        For Each c As XmlNode In d.GetElementsByTagName("chNFe", NS)
            Dim ch As String = c.InnerText.Trim, nota As XmlElement = Achar("nota", "ch", ch), r As String = "140|Download disponibilizado", proc As String = ""
            If nota Is Nothing OrElse (T(Filho(nota, "emit"), "CNPJ") <> cnpj AndAlso T(Filho(nota, "dest"), "CNPJ") <> cnpj) Then
                r = "217|Rejeição: NF-e não consta na base de dados da SEFAZ"
            ElseIf nota.GetAttribute("cStat") = "101" Then
                r = "653|Rejeição: NF-e cancelada, arquivo indisponível para download"
            Else
                proc = "<procNFe>" & NfeProc(nota) & "</procNFe>"
            End If
            Dim p() As String = r.Split("|"c)
            itens &= "<retNFe>" & E("chNFe", ch) & E("cStat", p(0)) & E("xMotivo", p(1)) & proc & "</retNFe>"
        Next
        Return Ret("retDownloadNFe", d, E("tpAmb", T(d, "tpAmb")) & E("verAplic", VERAPLIC) & E("cStat", 139) & E("xMotivo", "Pedido de Download processado") &
                   E("dhResp", Dh()) & itens)
    End Function

End Module
