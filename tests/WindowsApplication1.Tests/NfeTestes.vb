' Drives the program's NF-e screens against the SEFAZ server that NfeAmbiente starts once for the
' whole class, and checks the status codes the server returns, the XML files left in the log and
' file folders, and the rows saved in nf_saida_a, venda_a and ct_rec. The test screen Frm_Nfe runs
' its steps button by button: each step writes a file, and Dialogos hands the next step that
' file's path through its Arquivo property. The NF-e form tests first recreate company 079 with
' Empresa and its client and product with Cliente_E_Produto, then emit through Emitir. Company
' 079's prox_nfe decides the note number, so each test gets its own number and can find its own
' rows.
Imports System.IO
Imports System.Windows.Forms

''' <summary>
''' The program's NF-e screens against the SEFAZ stand-in: the test screen (Frm_Nfe), the assistance screen,
''' the inutilization screen and the settings screen on SyroVo; the NF-e form and the cancel screen on TalroLio.
''' </summary>
Public Class NfeTestes
    Inherits Tela
    Implements IClassFixture(Of NfeAmbiente)

    ''' <summary>
    ''' Same folder that NfeAmbiente recreates under the startup path. Generated, signed and sent
    ''' notes are looked up here by key.
    ''' </summary>
    Private ReadOnly Arquivos As String = Application.StartupPath & "/nfe/arquivos/"

    ''' <summary>The program's NF-e setup, as run once at its install, and the issuer's CNPJ that the menu reads from the company.</summary>
    Public Sub New()
        ' xUnit builds a new instance for each test, so the NF-e setup and the issuer's CNPJ are
        ' applied again before every test. The CNPJ is the one company 079 is given in Empresa and
        ' the one the cadastre lookup returns.
        Nfe_Config_Ambientes_v2()
        vCGC_EMITENTE = "11222333000181"
    End Sub

    ''' <summary>The test screen keeps most of its buttons hidden: shown, they click as the user would.</summary>
    Private Shared Sub Clicar(b As Button)
        ' PerformClick raises Click only on a control that can be selected, and a hidden button
        ' can't be, so it is shown first.
        b.Show()
        b.PerformClick()
    End Sub

    <Fact>
    Public Sub Configuracao_Aponta_Os_Servicos_Para_O_Servidor_Da_Configuracao()
        ' Saving the settings and then listing them shows the service addresses built from
        ' Servidor_SEFAZ, which NfeAmbiente points at the local server on port 40109.
        Using d As New Dialogos, r As New Frm_RegWin
            r.Show()
            r.Btn_Grava.PerformClick()
            r.Button1.PerformClick()
            Assert.Contains("SWS :http://127.0.0.1:40109/nfestatusservico2.asmx", r.lbl_Reg.Text)
            Assert.Equal("http://127.0.0.1:40109/", New TalroLio.Alsalia_Funcao().Registro("Servidor", , "NFe"))
        End Using
    End Sub

    <Fact>
    Public Sub Status_Do_Servico()
        Using d As New Dialogos, f As New Frm_Nfe
            f.Show()
            f.Btn_Nfe_status.PerformClick()
            ' The first two lines of the reply are the status code and its text.
            Assert.Equal({"107", "Serviço em Operação"}, f.Txt_Retorno.Lines.Take(2))
        End Using
    End Sub

    <Fact>
    Public Sub Chave_De_Acesso_Normal_E_Contingencia()
        Using d As New Dialogos, f As New Frm_Nfe
            f.Show()
            ' Both keys come from the screen's own fixed sample data, so the same strings come
            ' back on every run: first the normal key, then the contingency one.
            Clicar(f.Btn_GerarChave)
            Assert.Equal("35110811222333000181550010000047551681116224", f.Txt_Retorno.Text)
            Clicar(f.Button1)
            Assert.Equal("355112223330001810000000015252211312", f.Txt_Retorno.Text)
        End Using
    End Sub

    ''' <summary>The test screen's note: generated, signed, validated, put in a lot, sent, its receipt read, joined to its protocol; then cancelled on the assistance screen.</summary>
    <Fact>
    Public Sub Nota_Da_Tela_De_Teste_Autorizada_Distribuida_E_Cancelada()
        Dim chave As String, recibo() As String
        ' Texto "7" is the answer Dialogos gives to the screen's input prompt. Each later step
        ' reads the file of the step before it, named after the generated key.
        Using d As New Dialogos With {.Texto = "7"}, f As New Frm_Nfe
            f.Show()
            Clicar(f.Btn_GerarXML)
            chave = NFE.IDE.numero_nfe_gerado
            d.Arquivo = Arquivos & "NFe" & chave & ".xml"
            Clicar(f.BTN_Assinar)
            d.Arquivo = Arquivos & "assinado/NFe" & chave & "-assinado.xml"
            Clicar(f.Btn_Validar)
            Assert.Equal("True", f.Txt_Retorno.Text)
            Clicar(f.Btn_GerarLoteNFE)
            ' The lot step writes the lot file's path into Txt_Retorno, and that path is handed to
            ' the send step's file prompt.
            d.Arquivo = f.Txt_Retorno.Text
            Clicar(f.Btn_Enviar)
            ' The send reply is '#'-separated: field 0 is the status (103) and field 2 is the
            ' receipt number, which the processing query needs next.
            Dim envio() As String = f.Txt_Retorno.Text.Split("#"c)
            Assert.Equal("103", envio(0))
            f.Txt_Recibo.Text = envio(2)
            Clicar(f.Btn_Nfe_ConsulProc)
            recibo = f.Txt_Retorno.Lines
            Assert.Equal({"100", chave}, {recibo(0), recibo(2)})
            ' Puts the signed note under enviado/ with the "NFE" prefix, where the protocol step
            ' reads it to join it with its protocol into the -procNFe file.
            File.Copy(Arquivos & "assinado/NFe" & chave & "-assinado.xml", Arquivos & "enviado/NFE" & chave & ".xml", True)
            f.Txt_Chave.Text = chave
            Clicar(f.Btn_Protocolar)
            Assert.EndsWith(chave & "-procNFe.xml", f.Txt_Retorno.Text)
        End Using
        Using d As New Dialogos, a As New frm_cad_assistencia_nfe
            a.Show()
            a.txt_chave.Text = chave
            a.txt_protocolo.Text = recibo(5)
            a.txt_motivo.Text = "Cancelamento por erro de digitação"
            a.bt_cancelar_nfe.PerformClick()
            ' The cancellation reply starts with status 101 on its own line.
            Assert.StartsWith("101" & vbNewLine, a.txt_retorno.Text)
        End Using
    End Sub

    ''' <summary>The screen asks for its own sample key, whose check digit is wrong.</summary>
    <Fact>
    Public Sub Consulta_Por_Chave()
        Using d As New Dialogos, f As New Frm_Nfe
            f.Show()
            f.Btn_Nfe_ConsulNfe.PerformClick()
            Assert.Equal("236", f.Txt_Retorno.Lines(0))
        End Using
    End Sub

    ''' <summary>The assistance screen's boxes pad the numbers to nine digits when left, as the user leaves them.</summary>
    <Fact>
    Public Sub Inutilizacao_Nas_Duas_Telas()
        ' This screen takes the numbers unpadded. The assistance screen gets nine-digit numbers
        ' because its boxes pad only when the user leaves them, and here the text is set directly.
        Using d As New Dialogos, i As New Frm_NFe_Inuti
            i.Show()
            i.Txt_Nf1.Text = "20"
            i.Txt_Nf2.Text = "21"
            i.BTN_NfeInut.PerformClick()
            Assert.StartsWith("102" & vbNewLine, i.Txt_Retorno.Text)
        End Using
        Using d As New Dialogos, a As New frm_cad_assistencia_nfe
            a.Show()
            a.txt_Nf1.Text = "000000030"
            a.Txt_NF2.Text = "000000031"
            a.txt_motivo.Text = "Numeração pulada por falha do sistema"
            a.bt_inutilizar.PerformClick()
            Assert.StartsWith("102" & vbNewLine, a.txt_retorno.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Consulta_Cadastro()
        Using d As New Dialogos, f As New Frm_Nfe
            f.Show()
            f.Btn_Nfe_ConsCadastro.PerformClick()
            Assert.Equal("11222333000181", f.Txt_Retorno.Lines(1))
        End Using
    End Sub

    ''' <summary>The screen shows the DANFE in its preview window (the hidden Preview box starts checked).</summary>
    <Fact>
    Public Sub Danfe_Na_Visualizacao()
        Dim titulo As String = Nothing
        ' A WinForms timer ticks on the form thread's message loop, so it can find the preview
        ' window while the Ler XML click is still running, record the window's title and close it.
        Using d As New Dialogos, f As New Frm_Nfe, t As New Timer With {.Interval = 100, .Enabled = True}
            f.Show()
            Clicar(f.Btn_GerarXML)
            Dim chave As String = NFE.IDE.numero_nfe_gerado
            d.Arquivo = Arquivos & "NFe" & chave & ".xml"
            AddHandler t.Tick, Sub()
                                   ' The window is matched by its type name.
                                   Dim w = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(j) j.GetType.Name = "Nfe_ImprimirDanfeRetrato")
                                   If w Is Nothing Then Return
                                   titulo = w.Text
                                   w.Close()
                               End Sub
            f.Btn_Ler_XML.PerformClick()
            Assert.Equal("DANFE " & chave, titulo)
        End Using
    End Sub

    ''' <summary>The test screen's note names its domestic recipient's municipality by its IBGE code, not 0.</summary>
    <Fact>
    Public Sub Destinatario_Da_Tela_De_Teste_Com_Codigo_Do_Municipio()
        Using d As New Dialogos, f As New Frm_Nfe
            f.Show()
            Clicar(f.Btn_GerarXML)
            ' Reads the XML just generated, named after the generated key, and checks the
            ' recipient's municipality code next to its name.
            Assert.Contains("<cMun>3518800</cMun><xMun>Cidade</xMun>", File.ReadAllText(Arquivos & "NFe" & NFE.IDE.numero_nfe_gerado & ".xml"))
        End Using
    End Sub

    ''' <summary>Company 079 chosen in the menu, with what the NF-e form reads of its issuer; its NF-e numbers go on from prox_nfe.</summary>
    Private Shared Sub Empresa(prox_nfe As String)
        ' The company row is deleted and inserted again, so a test always starts from the prox_nfe
        ' given. For example, Empresa("5") makes the emitted note number '000000005'.
        Conexao.Execute("delete from empresa where id_empresa = '079'")
        Conexao.Execute("insert into empresa (id_empresa, cnpj, razao_social, nome_fantasia, ie, endereco, numero, bairro, cep, uf, cidade, telefone_1, codigo_uf, cod_mod_dcto_fiscal, serie, codigo_municipio, crt, prox_nfe, prox_lote) " &
                        "values ('079', '11222333000181', 'EMPRESA NFE', 'NFE', '111111111111', 'RUA A', '1', 'CENTRO', '01001000', 'SP', 'SAO PAULO', '1133334444', '35', '55', '1', '3550308', '3', '" & prox_nfe & "', '1')")
        WindowsApplication1.My.MyProject.Forms.frm_menu.TXT_ID_EMPRESA.Text = "079"
    End Sub

    ''' <summary>The sales brought into the NF-e form (CFOP 5.102, no freight, cash), its note generated and saved with the weights given, and the ICMS-ST box's text where one is given (sent to the stand-in, which authorizes it); returns the messages shown.</summary>
    Private Shared Function Emitir(peso As String, vendas() As String, Optional icms_subst As String = Nothing) As List(Of String)
        ' Each sale key is added in turn, so one note can gather several sales. The header choices
        ' are typed after bt_gerar, which fills the note from the sales, and before the save that
        ' sends it.
        Using d As New Dialogos, f As New frm_cad_nfe
            f.Show()
            For Each venda In vendas
                f.txt_id_venda.Text = venda
                f.bt_adicionar.PerformClick()
            Next
            f.cmb_cfop.Text = "5.102"
            f.txt_cfop.Text = "VENDA"
            f.bt_gerar.PerformClick()
            f.cmb_tipo_emissao.Text = "1 - Saida"
            f.cmb_frete_por_conta.Text = "9 - Sem Frete"
            f.cmb_tipo_pagamento.Text = "0 - À Vista"
            f.txt_quantidade.Text = "1"
            f.txt_peso_bruto.Text = peso
            f.txt_peso_liquido.Text = peso
            ' Nothing leaves the ICMS-ST box as the form filled it. An empty string clears it,
            ' which is the case the installment test needs.
            If icms_subst IsNot Nothing Then f.txt_vlr_icms_subst.Text = icms_subst
            f.bt_salvar.PerformClick()
            Return d.Textos
        End Using
    End Function

    ''' <summary>Company 079's notes and receivables gone, client 079001 and product 079001 (5,00) written afresh, then the rows given.</summary>
    Private Shared Sub Cliente_E_Produto(ParamArray linhas() As String)
        ' The fixed deletes and inserts run first and the caller's rows are appended with Concat,
        ' so sales can refer to client and product 079001 once they exist.
        For Each sql As String In {"delete from nf_saida_a where id_empresa = '079'", "delete from nf_saida_b where id_empresa = '079'", "delete from ct_rec where id_empresa = '079'",
                "delete from cliente where id_cliente = '079001'", "delete from produto where id_produto = '079001'",
                "insert into cliente (id_cliente, razao_social, cnpj, endereco, numero, bairro, cep, cidade, uf, telefone_1, ie_rg, codigo_municipio, pais, e_mail_nfe) values ('079001', 'CLIENTE NFE', '99888777000166', 'RUA B', '2', 'CENTRO', '01001000', 'SAO PAULO', 'SP', '1133335555', 'ISENTO', '3550308', 'BRASIL', 'c@exemplo.com')",
                "insert into produto (id_produto, descricao, valor_varejo, unidade_medida, estoque_b, ncm, id_cfop, origem_sit_icms, sit_icms, sit_pis, sit_cofins) values ('079001', 'PRODUTO NFE', 5, 'UN', 10, '84713012', '5.102', '0', '00', '07', '07')"}.Concat(linhas)
            Conexao.Execute(sql)
        Next
    End Sub

    ''' <summary>A sale made in "Vender" of the menu's company, its note emitted from the NF-e form through TalroLio, its key and protocol saved with it and its number with the sale; then cancelled on the cancel screen.</summary>
    <Fact>
    Public Sub Nota_Da_Venda_Emitida_No_Formulario_E_Cancelada()
        Empresa("5")
        For Each sql As String In {"delete from nf_saida_a where id_empresa = '079'", "delete from venda_a where id_cliente = '079001'", "delete from venda_b where id_cliente = '079001'", "delete from ct_rec where id_cliente = '079001'",
                "delete from usuario where id_usuario = 'N79'", "delete from centro_custo where id_ccusto = '0791'", "delete from forma_pagamento where id_fp = '0791'", "delete from financeira where codigo = '0791'", "delete from condicao_pagamento where id_cp = '0791'",
                "delete from cliente where id_cliente = '079001'", "delete from produto where id_produto = '079001'",
                "insert into cliente (id_cliente, status_cliente, limite_cobranca, razao_social, cnpj, endereco, numero, bairro, cep, cidade, uf, telefone_1, ie_rg, codigo_municipio, pais, e_mail_nfe) values ('079001', 'Ativo', 5000, 'CLIENTE NFE', '99888777000166', 'RUA B', '2', 'CENTRO', '01001000', 'SAO PAULO', 'SP', '1133335555', 'ISENTO', '3550308', 'BRASIL', 'c@exemplo.com')",
                "insert into usuario (id_usuario, nome) values ('N79', 'VENDEDOR NFE')", "insert into centro_custo (id_ccusto, descricao_ccusto) values ('0791', 'CCUSTO NFE')",
                "insert into forma_pagamento (id_fp, descricao_fp) values ('0791', 'DINHEIRO NFE')", "insert into financeira (codigo, nome) values ('0791', 'FIN NFE')",
                "insert into condicao_pagamento (id_cp, descricao_cp, nome, quantidade_parcela_cp, intervalo_cp, primeira_parcela_cp, coeficiente_cp) values ('0791', 'A VISTA NFE', 'FIN NFE', '1', '30', '30', 1)",
                "update empresa set prox_orcamento = '790001', prox_venda = '790001' where id_empresa = '079' or prox_venda = ''",
                "insert into produto (id_produto, descricao, valor_varejo, unidade_medida, estoque_b, ncm, id_cfop, origem_sit_icms, sit_icms, sit_pis, sit_cofins) values ('079001', 'PRODUTO NFE', 5, 'UN', 10, '84713012', '5.102', '0', '00', '07', '07')"}
            Conexao.Execute(sql)
        Next
        ' The menu company variable is set as well as the menu box filled in Empresa, so the sale
        ' made in Vender belongs to company 079.
        vId_Empresa_Menu = "079"
        Using d As New Dialogos
            Dim v = Pedido_Em_Vender("VENDEDOR NFE", "CCUSTO NFE", "CLIENTE NFE", "DINHEIRO NFE", "FIN NFE", "A VISTA NFE", "PRODUTO NFE", "2")
            v.opt_venda.Checked = True
            ' The save button is found by name anywhere in the control tree, because it is not
            ' reached as a field of the sale form.
            CType(v.Controls.Find("bt_salvar", True)(0), Button).PerformClick()
        End Using
        TB = New ADODB.Recordset
        TB.Open("select id_venda from venda_a where id_cliente = '079001'", Conexao)
        ' The cleanup removed every sale of client 079001, so the only one left is the sale just
        ' saved.
        Dim venda As String = TB.Fields("id_venda").Value
        TB.Close()
        Emitir("1", {venda})
        TB = New ADODB.Recordset
        ' Reads the key and protocol saved with note '000000005' and, in the same query, the note
        ' number written back onto the sale.
        TB.Open("select chave_acesso, protocolo, (select numero_nf from venda_a where id_venda = '" & venda & "') nf_venda from nf_saida_a where id_empresa = '079' and numero_nf = '000000005'", Conexao)
        Dim chave As String = TB.Fields("chave_acesso").Value, protocolo As String = TB.Fields("protocolo").Value, nf_venda As String = TB.Fields("nf_venda").Value
        TB.Close()
        ' The key must carry the issuer's CNPJ, model 55, series 1 and note number 5; the other
        ' digits change with the date and the code.
        Assert.Matches("^35[0-9]{4}11222333000181550010000000051[0-9]{9}$", chave)
        Assert.Contains("<xPais>Brasil</xPais><fone>1133335555</fone></enderDest>", File.ReadAllText("c:/Renvavo/nfe_saida/log/" & chave & "-nfe.XML"))
        ' The server is asked directly: the reply's status before the first '#' shows the note as
        ' authorized.
        Assert.StartsWith("100#", New SyroVo.NFe().NfeConsultaNFE(chave))
        Assert.Equal("000000005", nf_venda)

        Using d As New Dialogos, f As New frm_cad_nfe
            f.Show()
            f.txt_canc_nr_nfe.Text = "000000005"
            f.txt_canc_chave_nf.Text = chave
            ' After a cancel from the NF-e form with this protocol, the key must still be stored
            ' with the note.
            f.txt_canc_protocolo_nf.Text = "135000000000001"
            f.txt_canc_motivo_nf.Text = "Cancelamento por erro de digitacao"
            f.bt_cancelar.PerformClick()
        End Using
        Assert.Equal(chave, Ler("chave_acesso", "nf_saida_a where id_empresa = '079' and numero_nf = '000000005'"))

        Using d As New Dialogos, c As New Frm_Nfe_Cancel
            c.Show()
            c.Txt_Chave.Text = chave
            ' The cancel screen sends the protocol saved at emission, and the server then reports
            ' the note with status 101.
            c.Txt_Protocolo.Text = protocolo
            c.Txt_Motivo.Text = "Cancelamento por erro de digitacao"
            c.txt_cnpj_cliente.Text = "11222333000181"
            c.txt_nr_nfe.Text = "5"
            c.Btn_NfeCancel.PerformClick()
        End Using
        Assert.StartsWith("101#", New SyroVo.NFe().NfeConsultaNFE(chave))
    End Sub

    ''' <summary>A product saved on its screen with its taxes (the empty combos typed as codes) loads back with them, and its sale's NF-e carries them.</summary>
    <Fact>
    Public Sub Impostos_Do_Produto_Salvos_Na_Tela_Vao_Para_A_Nota()
        Empresa("6")
        ' Sale '000007903' belongs to another client, with number '000000000'. The assert below
        ' checks that emitting sale 7902 doesn't write the new note number onto it.
        For Each sql As String In {"delete from nf_saida_a where id_empresa = '079'", "delete from venda_a where id_venda in ('000007902', '000007903')", "delete from venda_b where id_venda = '000007902'", "delete from ct_rec where id_empresa = '079'",
                "insert into venda_a (id_venda, id_cliente, numero_nf, id_empresa) values ('000007903', '079002', '000000000', '079')",
                "delete from cliente where id_cliente = '079001'", "delete from produto where descricao = 'PRODUTO NFE J2'", "delete from cfop where id_cfop = '5.102'",
                "insert into cliente (id_cliente, razao_social, cnpj, endereco, numero, bairro, cep, cidade, uf, telefone_1, ie_rg, codigo_municipio, pais) values ('079001', 'CLIENTE NFE', '99888777000166', 'RUA B', '2', 'CENTRO', '01001000', 'SAO PAULO', 'SP', '1133335555', 'ISENTO', '3550308', 'BRASIL')",
                "insert into cfop (id_cfop, descricao_cfop) values ('5.102', 'VENDA J2')"}
            Conexao.Execute(sql)
        Next
        Dim codigo As String
        Using d As New Dialogos, p As New frm_cad_produto
            p.Show()
            p.txt_descricao.Text = "PRODUTO NFE J2"
            p.txt_ncm.Text = "84713012"
            p.TabControl1.SelectedTab = p.TabPage2
            ' The product's tax combos start empty, so the codes are typed into them. After the
            ' save and reload, the code boxes must show them back, with the IPI rate formatted as
            ' "10,00".
            Digitar(p.cmb_descricao_origem_sit_icms, "0")
            Digitar(p.cmb_sit_icms, "00 - Trib. Integralmente")
            Digitar(p.cmb_sit_PIS, "07")
            Digitar(p.cmb_sit_cofins, "07")
            Digitar(p.cmb_cfop, "VENDA J2")
            Digitar(p.txt_aliquota_ipi, "10")
            p.bt_salvar.PerformClick()
            codigo = Ler("id_produto", "produto where descricao = 'PRODUTO NFE J2'")
            p.txt_codigo.Text = codigo
            ' Leaving the code box loads the saved product, which is what fills the boxes asserted
            ' below.
            Sair(p.txt_codigo)
            Assert.Equal({"0", "00", "07", "07", "5.102", "10,00"}, {p.txt_descricao_origem_sit_icms.Text, p.cmb_sit_icms.Text, p.txt_sit_PIS.Text, p.txt_sit_cofins.Text, p.txt_cfop.Text, p.txt_aliquota_ipi.Text})
        End Using
        Conexao.Execute("insert into venda_a (id_venda, id_cliente, razao_social, numero_nf, id_fp, descricao_fp, id_cp, descricao_cp) values ('000007902', '079001', 'CLIENTE NFE', '00000NFNE', '000001', 'DINHEIRO', '000001', 'A VISTA')")
        Conexao.Execute("insert into venda_b (id_venda, codigo_produto, descricao_produto, codigo_um, quantidade, valor_final, valor_total) values ('000007902', '" & codigo & "', 'PRODUTO NFE J2', 'UN', 2, 5, 10)")
        Emitir("1", {"7902"})
        ' Worked example: two units at 5 make the receivable of title '000000006' (the note
        ' number) equal to 10.
        Assert.Equal({"000000000", "10"}, {Ler("numero_nf", "venda_a where id_venda = '000007903'"), CStr(Ler("valor_total", "ct_rec where id_titulo = '000000006' and id_empresa = '079'"))})
        ' The note's XML writes the CFOP without its dot, '5.102' as 5102, and carries the ICMS,
        ' PIS and COFINS codes saved on the product.
        Assert.Matches("<CFOP>5102</CFOP>.*<ICMS><ICMS00><orig>0</orig><CST>00</CST>.*</ICMS><PIS><PISNT><CST>07</CST></PISNT></PIS><COFINS><COFINSNT><CST>07</CST>",
                       File.ReadAllText("c:/Renvavo/nfe_saida/log/" & Ler("chave_acesso", "nf_saida_a where id_empresa = '079' and numero_nf = '000000006'") & "-nfe.XML"))
    End Sub

    ''' <summary>Two sales of one client in one note, its weights typed with decimals: the note keeps both sales' products and the weights.</summary>
    <Fact>
    Public Sub Duas_Vendas_Do_Cliente_Numa_Nota_Com_Peso_Fracionado()
        Empresa("9")
        Cliente_E_Produto("delete from venda_a where id_venda in ('000007904', '000007905')", "delete from venda_b where id_venda in ('000007904', '000007905')",
                "insert into venda_a (id_venda, id_cliente, razao_social, numero_nf, id_fp, descricao_fp, id_cp, descricao_cp, id_empresa) values ('000007904', '079001', 'CLIENTE NFE', '00000NFNE', '000001', 'DINHEIRO', '000001', 'A VISTA', '079'), ('000007905', '079001', 'CLIENTE NFE', '00000NFNE', '000001', 'DINHEIRO', '000001', 'A VISTA', '079')",
                "insert into venda_b (id_venda, codigo_produto, descricao_produto, codigo_um, quantidade, valor_final, valor_total, id_empresa) values ('000007904', '079001', 'PRODUTO NFE', 'UN', 2, 5, 10, '079'), ('000007905', '079001', 'PRODUTO NFE', 'UN', 1, 5, 5, '079')")
        ' Worked example: the sales hold 2 and 1 units, so the note's items add up to 3. The
        ' weight typed as "1,5" is stored as 1.5 for both gross and net weight.
        Emitir("1,5", {"7904", "7905"})
        Assert.Equal(3.0, CDbl(Ler("sum(quantidade)", "nf_saida_b where id_empresa = '079' and numero_nf = '000000009'")))
        Assert.Equal({1.5, 1.5}, {CDbl(Ler("peso_bruto", "nf_saida_a where id_empresa = '079' and numero_nf = '000000009'")), CDbl(Ler("peso_liquido", "nf_saida_a where id_empresa = '079' and numero_nf = '000000009'"))})
    End Sub

    ''' <summary>A sale's item in the NF-e form, its unit price cleared by the user, then another cell entered: the item counts as zero in the note's totals.</summary>
    <Fact>
    Public Sub Preco_Apagado_Na_Grade_Da_Nota_Conta_Zero()
        Empresa("13")
        Cliente_E_Produto("delete from venda_a where id_venda = '000007907'", "delete from venda_b where id_venda = '000007907'",
                "insert into venda_a (id_venda, id_cliente, razao_social, numero_nf, id_fp, descricao_fp, id_cp, descricao_cp, id_empresa) values ('000007907', '079001', 'CLIENTE NFE', '00000NFNE', '000001', 'DINHEIRO', '000001', 'A VISTA', '079')",
                "insert into venda_b (id_venda, codigo_produto, descricao_produto, codigo_um, quantidade, valor_final, valor_total, id_empresa) values ('000007907', '079001', 'PRODUTO NFE', 'UN', 2, 5, 10, '079')")
        Using d As New Dialogos, f As New frm_cad_nfe
            f.Show()
            f.txt_id_venda.Text = "7907"
            f.bt_adicionar.PerformClick()
            Dim g As DataGridView = f.dbg_produto_nf
            ' Moving CurrentCell to another cell ends the edit of the cleared price. The line
            ' total then becomes 0,00, and the product and note totals become 0.
            g.CurrentCell = g.Rows(0).Cells("VlrUnit")
            g.BeginEdit(True)
            g.EditingControl.Text = ""
            g.CurrentCell = g.Rows(0).Cells("quantidade")
            Assert.Equal({"", "0,00", "0", "0"}, {"" & g.Rows(0).Cells("VlrUnit").Value, CStr(g.Rows(0).Cells("VlrTotal").Value), f.txt_vlr_total_prod.Text, f.txt_vlr_total_nf.Text})
        End Using
        ' The sale is removed again because this test saves no note.
        Conexao.Execute("delete from venda_a where id_venda = '000007907'")
        Conexao.Execute("delete from venda_b where id_venda = '000007907'")
    End Sub

    <Fact>
    Public Sub Inutilizacao_No_Formulario_Da_Nota()
        Empresa("50")
        Using d As New Dialogos, f As New frm_cad_nfe
            f.Show()
            f.txt_canc_nr_nfe.Text = "000000040"
            f.txt_canc_motivo_nf.Text = "Numeracao pulada por falha do sistema"
            f.bt_inutilizar.PerformClick()
            Assert.Contains("Inutilização de número homologado", d.Textos)
        End Using
    End Sub

    ''' <summary>The program set for the test environment (vAmbiente "2", as the form's other NF-e calls send it) and a company whose NF-e series is 2: the number is voided there and in that series, as the stand-in keeps it.</summary>
    <Fact>
    Public Sub Inutilizacao_No_Formulario_Da_Nota_No_Ambiente_E_Na_Serie_Configurados()
        Empresa("50")
        Conexao.Execute("update empresa set serie = '2' where id_empresa = '079'")
        Using d As New Dialogos, f As New frm_cad_nfe
            f.Show()
            ' The environment is set to "2" after the form is shown and before the void. The
            ' request file checked below is named with the current year's two digits.
            vAmbiente = "2"
            f.txt_canc_nr_nfe.Text = "000000041"
            f.txt_canc_motivo_nf.Text = "Numeracao pulada por falha do sistema"
            f.bt_inutilizar.PerformClick()
            Assert.Contains("Inutilização de número homologado", d.Textos)
        End Using
        Assert.Contains("<tpAmb>2</tpAmb>", File.ReadAllText("c:/Renvavo/nfe_saida/log/35" & Format(Date.Now, "yy") & "1122233300018155002000000041000000041-ped-inu.xml"))
        ' The server's data file, in the folder NfeAmbiente recreates, must record the void in
        ' series 2 starting at number 41.
        Assert.Contains("serie=""2"" ini=""41""", File.ReadAllText(Path.Combine(Path.GetTempPath(), "sefaz-programa", "sefaz.xml")))
    End Sub

    ''' <summary>The ICMS-ST box emptied before the save: the first installment's value can't be worked out for the receivables, and the user is told so.</summary>
    <Fact>
    Public Sub Parcela_Que_Falha_No_Contas_A_Receber_E_Avisada()
        Empresa("12")
        Cliente_E_Produto("delete from venda_a where id_venda = '000007906'", "delete from venda_b where id_venda = '000007906'",
                "insert into venda_a (id_venda, id_cliente, razao_social, numero_nf, id_fp, descricao_fp, id_cp, descricao_cp, id_empresa) values ('000007906', '079001', 'CLIENTE NFE', '00000NFNE', '000001', 'DINHEIRO', '000001', 'A VISTA', '079')",
                "insert into venda_b (id_venda, codigo_produto, descricao_produto, codigo_um, quantidade, valor_final, valor_total, id_empresa) values ('000007906', '079001', 'PRODUTO NFE', 'UN', 2, 5, 10, '079')")
        ' Passing "" empties the ICMS-ST box before the save, and the messages Emitir returns must
        ' include the warning about installments not written to receivables.
        Assert.Contains("Nem todas as parcelas foram gravadas corretamente no contas a receber. Verifique.", Emitir("1", {"7906"}, ""))
    End Sub
End Class
