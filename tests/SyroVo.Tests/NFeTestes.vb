''' <summary>
''' The jobs of SyroVo.NFe as the program calls them (Frm_Nfe, Frm_NFe_Inuti, frm_cad_assistencia_nfe),
''' against the local SEFAZ stand-in.
''' </summary>
Public Class NFeTestes
    Implements IClassFixture(Of Ambiente)

    ''' <summary>
    ''' xUnit builds a new instance of this class for every test, so each test gets its own
    ''' SyroVo.NFe; the registry and folders come from the one shared Ambiente.
    ''' </summary>
    Private ReadOnly NF As New SyroVo.NFe
    ''' <summary>
    ''' Shared by all tests and raised by NovaNFe and Inutilizacao_De_Faixa. The seed is the clock's
    ''' whole seconds modulo 10,000,000, times ten, so each run starts at a new number: 1234567 s
    ''' gives 12345670, and the first note is 12345671. The largest seed, 99,999,990, still fits an
    ''' Integer.
    ''' </summary>
    Private Shared Numero As Integer = CInt(DateTime.UtcNow.Ticks \ TimeSpan.TicksPerSecond Mod 10000000) * 10
    Private ReadOnly Arquivos As String = Ambiente.Pasta & "/nfe/arquivos/"

    ''' <summary>A new NF-e 2.00 with a new number, written as the program's generator names it; returns its key.</summary>
    Private Function NovaNFe() As String
        ' Raised first, so the key, nNF and the batch number in Autorizar all use this note's own
        ' number.
        Numero += 1
        Dim hoje As String = Now.ToString("yyyy-MM-dd")
        ' The last argument reuses Numero as the eight-digit code. The key carries it at positions
        ' 36 to 43 and its check digit at 44, which is why cNF and cDV below are cut back out of
        ' the key.
        Dim chave As String = NF.ChaveAcessoNFe(35, hoje, "11222333000181", 55, 1, Numero, 1, Numero)
        ' The fields repeat what went into the key (cUF 35, mod 55, serie 1, tpEmis 1), and tpAmb
        ' 2 matches the Ambiente value in the registry. The item's 2 × 10.0000 gives 20.00, and
        ' 18% of that is the 3.60 of ICMS repeated in ICMSTot.
        Dim nfe = <NFe xmlns="http://www.portalfiscal.inf.br/nfe"><infNFe Id=<%= "NFe" & chave %> versao="2.00">
                      <ide><cUF>35</cUF><cNF><%= Mid(chave, 36, 8) %></cNF><natOp>VENDA</natOp><indPag>0</indPag><mod>55</mod><serie>1</serie>
                          <nNF><%= Numero %></nNF><dEmi><%= hoje %></dEmi><tpNF>1</tpNF><cMunFG>3550308</cMunFG><tpImp>1</tpImp><tpEmis>1</tpEmis>
                          <cDV><%= Right(chave, 1) %></cDV><tpAmb>2</tpAmb><finNFe>1</finNFe><procEmi>0</procEmi><verProc>2.00</verProc></ide>
                      <emit><CNPJ>11222333000181</CNPJ><xNome>EMPRESA TESTE LTDA</xNome><enderEmit><xLgr>RUA A</xLgr><nro>1</nro><xBairro>CENTRO</xBairro>
                          <cMun>3550308</cMun><xMun>SAO PAULO</xMun><UF>SP</UF><CEP>01001000</CEP></enderEmit><IE>111111111111</IE><CRT>3</CRT></emit>
                      <dest><CNPJ>99888777000166</CNPJ><xNome>CLIENTE TESTE</xNome><enderDest><xLgr>RUA B</xLgr><nro>2</nro><xBairro>CENTRO</xBairro>
                          <cMun>3550308</cMun><xMun>SAO PAULO</xMun><UF>SP</UF></enderDest><IE>ISENTO</IE></dest>
                      <det nItem="1"><prod><cProd>001</cProd><xProd>PRODUTO</xProd><NCM>84713012</NCM><CFOP>5102</CFOP><uCom>UN</uCom>
                          <qCom>2.0000</qCom><vUnCom>10.0000</vUnCom><vProd>20.00</vProd></prod>
                          <imposto><ICMS><ICMS00><CST>00</CST><vBC>20.00</vBC><pICMS>18.00</pICMS><vICMS>3.60</vICMS></ICMS00></ICMS></imposto></det>
                      <total><ICMSTot><vBC>20.00</vBC><vICMS>3.60</vICMS><vProd>20.00</vProd><vNF>20.00</vNF></ICMSTot></total>
                      <transp><modFrete>9</modFrete></transp><infAdic><infCpl>NOTA DE TESTE</infCpl></infAdic>
                  </infNFe></NFe>
        ' XElement.ToString writes no XML declaration, so one is prepended; NFe{key}.xml is the
        ' name Autorizar and Danfe look up.
        File.WriteAllText(Arquivos & "NFe" & chave & ".xml", "<?xml version=""1.0"" encoding=""UTF-8""?>" & nfe.ToString)
        Return chave
    End Function

    ''' <summary>Signs and validates the NF-e, builds and sends its batch and fetches the receipt's seven fields.</summary>
    Private Function Autorizar(chave As String) As String()
        ' Signing infNFe writes a copy under arquivos/assinado with the -assinado suffix. Only
        ' that copy is checked against nfe_v2.00.xsd and sent.
        Assert.True(NF.AssinarArquivoXML(Arquivos & "NFe" & chave & ".xml", "infNFe"))
        Dim assinado As String = Arquivos & "assinado/NFe" & chave & "-assinado.xml"
        Assert.True(NF.ValidarArquivoXML(assinado, "nfe_v2.00.xsd"))
        ' The batch takes the current Numero as its number. The '#'-separated reply must have 103
        ' in field 0 before the test goes on; field 2 is the receipt number that is polled next.
        Dim envio() As String = NF.NfeEnviarLote(NF.NFeGerar_Lote(Numero, assinado)).Split("#"c)
        Assert.Equal("103", envio(0))
        Return NF.NFeRetRecepcao(envio(2)).Split("#"c)
    End Function

    <Fact>
    Public Sub Status_Do_Servico()
        Assert.Equal("107#Serviço em Operação", NF.NfeStatusServico())
    End Sub

    <Fact>
    Public Sub Chave_De_Acesso_Normal_E_Contingencia()
        ' Traced: 35, then 1108 from the date, the CNPJ's 14 digits without punctuation, 55, 001,
        ' 000004755, 1, 68111622 and check digit 4 make the 44 characters.
        Assert.Equal("35110811222333000181550010000047551681116224", NF.ChaveAcessoNFe(35, "2011-08-04", "11.222.333/0001-81", 55, 1, 4755, 1, 68111622))
        Assert.Equal("355112223330001810000000015252211312", NF.ChaveAcessoNFe_Contingencia(35, 5, "11222333000181", 1525.22, True, True, 31))
    End Sub

    <Fact>
    Public Sub Emissao_Autorizada_Consultada_E_Distribuida()
        Dim chave As String = NovaNFe()
        Dim recibo() As String = Autorizar(chave)
        Assert.Equal({"100", "Lote processado", chave}, recibo.Take(3))
        ' A longer reply left under the same name is replaced whole, not written over.
        File.WriteAllText(Ambiente.Pasta & "/nfe/retornos/" & recibo(5) & "-pro-rec.xml", New String("x"c, 20000))
        ' The consultation's field 3 must equal the protocol number the receipt gave in field 5,
        ' even with the oversized file left under that name.
        Dim consulta() As String = NF.NfeConsultaNFE(chave).Split("#"c)
        Assert.Equal({"100", recibo(5)}, {consulta(0), consulta(3)})
        ' Distribution reads the note from enviado/NFE{key}.xml, with NFE in capitals, so the
        ' signed copy is placed there by hand. It returns the path of the procNFe file, which must
        ' pass its own schema.
        File.Copy(Arquivos & "assinado/NFe" & chave & "-assinado.xml", Arquivos & "enviado/NFE" & chave & ".xml")
        Dim proc As String = NF.NfeDistribuicao(chave)
        Assert.EndsWith(chave & "-procNFe.xml", proc)
        Assert.True(NF.ValidarArquivoXML(proc, "procNFe_v2.00.xsd"))
    End Sub

    <Fact>
    Public Sub Nota_Repetida_Volta_Com_A_Rejeicao_Da_Nota()
        Dim chave As String = NovaNFe()
        ' The copy comes first because File.Move below throws when its target exists. The test
        ' counts on the first authorization leaving no file at NFe{key}.xml, and it restores the
        ' unsigned original so the same note is sent twice.
        File.Copy(Arquivos & "NFe" & chave & ".xml", Arquivos & "copia.xml", True)
        Autorizar(chave)
        File.Move(Arquivos & "copia.xml", Arquivos & "NFe" & chave & ".xml")
        ' The batch is still accepted, since Autorizar asserts 103; the repeat shows only in the
        ' receipt's status.
        Assert.StartsWith("204", Autorizar(chave)(0))
    End Sub

    <Fact>
    Public Sub Distribuicao_Recusa_Nota_Nao_Autorizada()
        Dim chave As String = NovaNFe()
        ' The note was never sent but is placed where distribution looks, so the refusal comes
        ' from the missing authorization and not from a missing file.
        File.Copy(Arquivos & "NFe" & chave & ".xml", Arquivos & "enviado/NFE" & chave & ".xml")
        Assert.Equal("Protocolo Não autorizado. Consulte o processamento do lote.", NF.NfeDistribuicao(chave))
    End Sub

    <Fact>
    Public Sub Cancelamento_De_Nota_Autorizada()
        Dim chave As String = NovaNFe()
        Dim nProt As String = Autorizar(chave)(5)
        Dim ret() As String = NF.NFeCancelamento(chave, nProt, "Cancelamento por erro de digitação").Split("#"c)
        ' Status is in field 0 and the key in field 4; a later consultation of the same key must
        ' then start with 101 too.
        Assert.Equal({"101", chave}, {ret(0), ret(4)})
        Assert.StartsWith("101#", NF.NfeConsultaNFE(chave))
    End Sub

    <Fact>
    Public Sub Inutilizacao_De_Faixa()
        ' Reserves ten numbers no note has used, because NovaNFe raises Numero before using it.
        ' With Numero 12345671 this gives 12345681 and voids 12345672 to 12345676, and the next
        ' NovaNFe goes on from 12345682.
        Numero += 10
        Dim ret() As String = NF.NfeInutilizacao(Now.Year, CStr(Numero - 9), CStr(Numero - 5), "Numeração pulada por falha do sistema").Split("#"c)
        Assert.Equal("102", ret(0))
        Assert.Matches("^[0-9]{15}$", ret(2))
    End Sub

    <Fact>
    Public Sub Consulta_Cadastro()
        Dim ret() As String = NF.NfeConsultaCadastro("SP", "99.888.777/0001-66").Split("#"c)
        Assert.Equal("99888777000166", ret(1))
        Assert.NotEqual("", ret(0))
    End Sub

    <Fact>
    Public Sub Danfe_Impressa_Na_Impressora_PDF()
        Dim chave As String = NovaNFe()
        ' cups-pdf writes in the user's home as the system knows it (the tests run with a HOME of their own).
        Dim saida As String = Path.Combine(File.ReadLines("/etc/passwd").Select(Function(l) l.Split(":"c)).First(Function(u) u(0) = Environment.UserName)(5), "PDF")
        ' The start is set one second early so that a PDF stamped within the same second still
        ' counts.
        Dim inicio As Date = Now.AddSeconds(-1), limite As Date = Now.AddSeconds(30)
        NF.Danfe(Arquivos & "NFe" & chave & ".xml", False, "PDF")
        ' Polls every 200 ms for a PDF written since the start. The Assert inside the loop ends it
        ' with a failure once 30 seconds pass.
        Do Until Directory.Exists(saida) AndAlso Directory.GetFiles(saida, "*.pdf").Any(Function(f) File.GetLastWriteTime(f) >= inicio)
            Assert.True(Now < limite, "a impressora PDF (cups-pdf) não gravou a DANFE em " & saida)
            Threading.Thread.Sleep(200)
        Loop
    End Sub

    ''' <summary>
    ''' The DANFE as Frm_Nfe shows it, in the preview window. Its page, drawn again through a preview controller
    ''' as Mono's preview draws it, keeps every label and value inside the boxes' frame, and the key, both parties
    ''' and the total each put ink on it; the item's CST column holds its origin and ICMS CST; the note's freight
    ''' and insurance totals each reach their own box.
    ''' </summary>
    <Fact>
    Public Sub Danfe_Visualizada_Com_Os_Dados_Nos_Quadros()
        Dim chave As String = NovaNFe()
        Dim arquivo As String = Arquivos & "NFe" & chave & ".xml"
        Dim xml As XDocument = XDocument.Load(arquivo), ns As XNamespace = xml.Root.Name.Namespace
        ' NovaNFe writes no freight or insurance, so vFrete and vSeg are inserted right after
        ' vProd; Single throws unless there is exactly one ICMSTot.
        xml.Descendants(ns + "ICMSTot").Single.Element(ns + "vProd").AddAfterSelf(New XElement(ns + "vFrete", "5.00"), New XElement(ns + "vSeg", "1.50"))
        xml.Save(arquivo)
        Dim tela As SyroVo.Nfe_ImprimirDanfeRetrato = Nothing
        ' The timer ticks on this thread's message loop, so it can find the preview window while
        ' NF.Danfe is still showing it. It keeps the first window found and closes it, and the
        ' closed form's fields stay readable below.
        Using t As New Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
            AddHandler t.Tick, Sub()
                                   tela = If(tela, Windows.Forms.Application.OpenForms.OfType(Of SyroVo.Nfe_ImprimirDanfeRetrato).FirstOrDefault)
                                   tela?.Close()
                               End Sub
            NF.Danfe(arquivo, True)
        End Using
        ' The XML has no orig element and ICMS CST 00, so the column holds origin 0 followed by
        ' 00.
        Assert.Equal("000", tela.AddProdutosDanfe(0).DCST)
        ' Totals read back with a decimal comma: 5.00 becomes 5,00.
        Assert.Equal({"5,00", "1,50"}, {tela.Valores_Nota.VALOR_FRETE, tela.Valores_Nota.VALOR_SEGURO})
        Dim doc As Drawing.Printing.PrintDocument = tela.Controls.OfType(Of Windows.Forms.PrintPreviewControl).Single.Document
        Dim pagina(,) As Boolean = Previa(doc)
        Dim w As Integer = pagina.GetLength(0), h As Integer = pagina.GetLength(1)
        ' The frame: from the first to the last column and row that carry a long line.
        Dim colunas = Enumerable.Range(0, w).Where(Function(x) Traco(h, Function(y) pagina(x, y)) > 60).ToList
        Dim linhas = Enumerable.Range(0, h).Where(Function(y) Traco(w, Function(x) pagina(x, y)) > 100).ToList
        ' FromLTRB treats right and bottom as exclusive, so the +1 keeps the last frame column and
        ' row inside Contains.
        Dim quadro = Drawing.Rectangle.FromLTRB(colunas.Min, linhas.Min, colunas.Max + 1, linhas.Max + 1)
        For x As Integer = 0 To w - 1
            For y As Integer = 0 To h - 1
                If pagina(x, y) Then Assert.True(quadro.Contains(x, y), $"tinta em {x},{y}, fora de {quadro}")
            Next
        Next
        ' Each action blanks one more field before the page is redrawn. Because pagina then takes
        ' the new page, each comparison is against a page whose earlier fields are already blank,
        ' so each field has to change the drawing by itself.
        For Each apagar As Action In {Sub() tela.Dados_Nfe.CHAVEACESSO_NFE = "", Sub() tela.Identificacao_Emitente.NOME = "",
                                      Sub() tela.Identificacao_Destinatario.NOME = "", Sub() tela.Valores_Nota.VALOR_TOTAL_NOTA = ""}
            apagar()
            Dim sem(,) As Boolean = Previa(doc)
            Assert.False(sem.Cast(Of Boolean).SequenceEqual(pagina.Cast(Of Boolean)))
            pagina = sem
        Next
    End Sub

    ''' <summary>The page that Mono's preview makes of the document, as its dark (True) and light pixels.</summary>
    Private Shared Function Previa(doc As Drawing.Printing.PrintDocument) As Boolean(,)
        ' The controller keeps each printed page as an image instead of printing it; it has to be
        ' set before Print.
        Dim controle As New Drawing.Printing.PreviewPrintController
        doc.PrintController = controle
        doc.Print()
        Dim imagem As Drawing.Bitmap = controle.GetPreviewPageInfo()(0).Image
        Dim tinta(imagem.Width - 1, imagem.Height - 1) As Boolean
        For x As Integer = 0 To imagem.Width - 1
            For y As Integer = 0 To imagem.Height - 1
                ' Only the red channel is tested: a value below 128 counts as ink.
                tinta(x, y) = imagem.GetPixel(x, y).R < 128
            Next
        Next
        Return tinta
    End Function

    ''' <summary>The longest run of dark pixels among the n that tinta gives.</summary>
    Private Shared Function Traco(n As Integer, tinta As Func(Of Integer, Boolean)) As Integer
        ' atual is the current run and maior the longest so far. For dark, dark, light, dark,
        ' dark, dark the runs go 1, 2, 0, 1, 2, 3, and 3 is returned.
        Dim atual, maior As Integer
        For i As Integer = 0 To n - 1
            atual = If(tinta(i), atual + 1, 0)
            maior = Math.Max(maior, atual)
        Next
        Return maior
    End Function
End Class
