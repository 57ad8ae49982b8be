' Drives the purchasing screens through their controls against MariaDB and checks the rows they
' write. It covers the incoming note, typed or imported from an NF-e XML written to a temp file,
' and the note's deletion, requisitions, the purchase agenda and purchase orders. xUnit builds a
' new Compras for each test, so the constructor's setup and Dispose's cleanup wrap every test, and
' both run Limpa on the rows keyed to the J4 ids. The tests rely on supplier J4F1 (named
' FORNECEDOR J4), product 994401 and sale J44000001, which come after Produto_E_Venda. Screens are
' reached with Pelo_Menu, fields are filled with Deixa and rows are read back with Ler. The
' globals vCodEmpresaNF, vAutonumeracao_OC, vTipo_Agenda and vPesquisa3 are set by the tests just
' before the steps that depend on them.
Imports System.Windows.Forms

''' <summary>Purchases: nota fiscal de entrada (typed, imported from the NF-e XML, deleted), requisição de compra and the agenda de compras, against MariaDB.</summary>
Public Class Compras
    Inherits ComprasEstoque

    Public Sub New()
        Produto_E_Venda()
        ' Limpa runs before the inserts, so the payment form, condition and buyer left by an
        ' aborted run do not collide with the new ones.
        Limpa()
        ' Condition CP J4 has 1 installment, interval 0 and the first installment at 30. A note
        ' paid with it therefore makes a single payable, parcel 001, as the note test counts.
        Executa("insert into forma_pagamento (id_fp, descricao_fp) values ('J4', 'FP J4')",
                "insert into condicao_pagamento (id_cp, descricao_cp, quantidade_parcela_cp, intervalo_cp, primeira_parcela_cp) values ('J4', 'CP J4', '1', '0', '30')",
                "insert into usuario (id_usuario, nome, funcionario_ativo) values ('J4U', 'COMPRADOR J4', 'Sim')")
    End Sub

    Public Overrides Sub Dispose()
        ' The base class cleans up first, then this class's J4 rows are removed.
        MyBase.Dispose()
        Limpa()
    End Sub

    Private Shared Sub Limpa()
        ' Besides rows keyed to J4F1, J44000001 and 994, this removes order items for product
        ' 994401 staged with no order number, as 000000000 or empty. The order tests leave items
        ' staged that way.
        Executa("delete from forma_pagamento where id_fp = 'J4'", "delete from condicao_pagamento where id_cp = 'J4'", "delete from usuario where id_usuario = 'J4U'",
                "delete from nf_compra_a where id_fornecedor = 'J4F1'", "delete from nf_compra_b where id_fornecedor = 'J4F1'", "delete from ct_pag where id_fornecedor = 'J4F1'",
                "delete from requisicao_compra_a where id_fornecedor = 'J4F1'", "delete from requisicao_compra_b where id_fornecedor = 'J4F1'", "delete from anotacao where id_venda = 'J44000001'",
                "delete from ordem_compra_a where id_fornecedor = 'J4F1'", "delete from ordem_compra_b where id_ordem_compra = '000994401'",
                "delete from ordem_compra_b where id_ordem_compra in ('000000000', '') and id_produto = '994401'", "delete from empresa where id_empresa = '994'")
    End Sub

    <Fact>
    Public Sub Nota_Fiscal_De_Entrada_Grava_Acha_E_Exclui()
        Pelo_Menu(Function(m) m.NotaFiscalDeEntradaToolStripMenuItem)
        Dim f = Forms.frm_cad_nf_entrada
        f.tab_controle.SelectedTab = f.TabPage1
        ' Typed as 4401, the number is stored padded to nine digits, 000004401, which every read
        ' below uses.
        Deixa(f.txt_n_nota_fiscal, "4401")
        Deixa(f.cmb_fornecedor, "FORNECEDOR J4")
        Deixa(f.txt_cod_prod, "994401")
        Deixa(f.txt_quantidade, "4")
        Deixa(f.txt_vlr_unitario, "2,5")
        ' After Button1 the total shows 4 × 2,5 = 10,00, with the comma decimal used throughout
        ' these screens.
        f.Button1.PerformClick()
        Assert.Equal("10,00", f.txt_valor_total_nota.Text)
        Deixa(f.cmb_forma_pagto, "FP J4")
        Deixa(f.cmb_condicao_pagamento, "CP J4")
        ' Financeiro ticked and the condition CP J4 chosen, the save is expected to write one open
        ' payable for the whole 10.
        f.chk_financeiro.Checked = True
        f.cmb_alimentar_custo.Text = "Nao"
        Using d As New Dialogos
            vCodEmpresaNF = "001"
            ' The first save has no volume quantity and is refused with its message. vCodEmpresaNF
            ' is set to 001 before each save, and the header is then found under id_empresa 001.
            f.bt_salvar.PerformClick()
            Assert.Contains("Valor da quantidade de volume não pode ser zerada. Informe.", d.Textos)
        End Using
        f.txt_quantidade_transportadora.Text = "1"
        f.txt_marca_transportadora.Text = "MARCA J4"
        vCodEmpresaNF = "001"
        f.bt_salvar.PerformClick()
        ' Expected after the save: header total 10, the brand stored and numero_carga empty, one
        ' open payable of 10 in parcel 001, and the product's last bought quantity 4 with a kardex
        ' NFENTR line for 4.
        Assert.Equal(10.0, CDbl(Ler("valor_total_nota", "nf_compra_a where id_fornecedor = 'J4F1' and numero_nf = '000004401' and id_empresa = '001'")))
        Assert.Equal("MARCA J4", Ler("marca", "nf_compra_a where id_fornecedor = 'J4F1' and numero_nf = '000004401'"))
        Assert.Equal("", Ler("numero_carga", "nf_compra_a where id_fornecedor = 'J4F1' and numero_nf = '000004401'"))
        Assert.Equal(10.0, CDbl(Ler("valor_total", "ct_pag where id_fornecedor = 'J4F1' and id_titulo = '000004401' and id_parcela = '001' and status = 'Aberto'")))
        Assert.Equal(1, CInt(Ler("count(*)", "ct_pag where id_fornecedor = 'J4F1' and id_titulo = '000004401'")))
        Assert.Equal(4.0, CDbl(Ler("ultima_qtde_comprada", "produto where id_produto = '994401'")))
        Assert.Equal("PRODUTO J4", Ler("descricao", "kardex where id_produto = '994401' and tipo_movimento = 'NFENTR' and quantidade = 4"))
        ' Stock is read after the entry, so that the deletion can be checked as a drop of exactly
        ' 4.
        Dim estoque = CDbl(Ler("estoque_b", "produto where id_produto = '994401'"))
        ' Typing the same number and supplier loads the saved note back, with the total, the item
        ' in the grid and saving disabled.
        Deixa(f.txt_n_nota_fiscal, "4401")
        Using New Dialogos
            Deixa(f.cmb_fornecedor, "FORNECEDOR J4")
        End Using
        Assert.Equal("10,00", f.txt_valor_total_nota.Text)
        Assert.Equal("994401", f.dbg_produtos(0, 0).Value)
        Assert.False(f.bt_salvar.Enabled)
        ' bt_excluir opens the separate deletion screen, where the supplier and number are given
        ' again.
        f.bt_excluir.PerformClick()
        Dim x = Forms.frm_cad_excluir_nf_entrada
        Deixa(x.cmb_fornecedor, "FORNECEDOR J4")
        Deixa(x.txt_n_nota, "4401")
        x.bt_excluir.PerformClick()
        Assert.Null(Ler("1", "nf_compra_a where id_fornecedor = 'J4F1'"))
        Assert.Null(Ler("1", "nf_compra_b where id_fornecedor = 'J4F1'"))
        Assert.Null(Ler("1", "ct_pag where id_fornecedor = 'J4F1'"))
        ' Deleting takes the 4 back off estoque_b and records a kardex EXNFENTR line, while
        ' removing header, items and payable.
        Assert.Equal(estoque - 4, CDbl(Ler("estoque_b", "produto where id_produto = '994401'")))
        Assert.NotNull(Ler("1", "kardex where id_produto = '994401' and tipo_movimento = 'EXNFENTR'"))
        x.Close()
        f.Close()
    End Sub

    ''' <summary>An NF-e 3.10 (procNFe) of supplier cnpj, number 4402, with a registered and an unknown product.</summary>
    Private Shared Function Xml_Da_NFe(cnpj As String) As String
        ' The function name serves as the return variable: it receives a new temp file path, the
        ' XML is written there, and that path is returned.
        Xml_Da_NFe = IO.Path.GetTempFileName()
        ' Item CJ4 is 3 × 2.50 = 7.50, and item OUTRO, with no product behind it, is 1 × 4.00, so
        ' the note comes to 11.50. The emitter CNPJ is the parameter, which lets a caller choose a
        ' known or unknown supplier. The transport volume is 2 CAIXA.
        IO.File.WriteAllText(Xml_Da_NFe, "<?xml version=""1.0"" encoding=""UTF-8""?><nfeProc versao=""3.10"" xmlns=""http://www.portalfiscal.inf.br/nfe""><NFe><infNFe Id=""NFe35240511222333000181550010000044021000044020"" versao=""3.10"">" &
            "<ide><cUF>35</cUF><nNF>4402</nNF><dhEmi>2024-05-10T10:00:00-03:00</dhEmi></ide><emit><CNPJ>" & cnpj & "</CNPJ><xNome>FORNECEDOR J4</xNome><enderEmit><xMun>SAO PAULO</xMun></enderEmit></emit>" &
            "<dest><CNPJ>99888777000166</CNPJ><enderDest><xMun>SAO PAULO</xMun></enderDest></dest>" &
            "<det nItem=""1""><prod><cProd>CJ4</cProd><xProd>PRODUTO J4</xProd><NCM>94036000</NCM><uCom>UN</uCom><qCom>3.0000</qCom><vUnCom>2.5000</vUnCom><vProd>7.50</vProd></prod></det>" &
            "<det nItem=""2""><prod><cProd>OUTRO</cProd><xProd>PECA SEM CADASTRO</xProd><NCM>94036000</NCM><uCom>UN</uCom><qCom>1.0000</qCom><vUnCom>4.0000</vUnCom><vProd>4.00</vProd></prod></det>" &
            "<transp><vol><qVol>2</qVol><esp>CAIXA</esp><pesoL>1.000</pesoL><pesoB>1.200</pesoB></vol></transp></infNFe></NFe></nfeProc>")
    End Function

    <Fact>
    Public Sub Xml_Da_NFe_Importado_Preenche_A_Nota_E_Grava_Os_Itens()
        Dim arquivo = Xml_Da_NFe("11222333000181")
        Pelo_Menu(Function(m) m.NotaFiscalDeEntradaToolStripMenuItem)
        Dim f = Forms.frm_cad_nf_entrada
        f.tab_controle.SelectedTab = f.TabPage4
        ' Dialogos is given the temp file as Arquivo before bt_arquivo_xml is clicked, so the file
        ' chosen there is this one.
        Using New Dialogos With {.Arquivo = arquivo}
            f.bt_arquivo_xml.PerformClick()
        End Using
        ' The 3.10 file is read with version 3.1A chosen in the version box.
        f.cmb_versao_nota.Text = "3.1A"
        f.bt_importar.PerformClick()
        ' The import fills the header: number 4402 padded to 000004402, supplier J4F1 found from
        ' the emitter CNPJ, volume 2 CAIXA, and 7.50 + 4.00 = 11,50 as the total.
        Assert.Equal("000004402", f.txt_n_nota_fiscal.Text)
        Assert.Equal("J4F1", f.txt_fornecedor.Text)
        Assert.Equal("2", f.txt_quantidade_transportadora.Text)
        Assert.Equal("CAIXA", f.txt_especie_transportadora.Text)
        Assert.Equal("11,50", f.txt_valor_total_nota.Text)
        ' Items are written during the import, before any save. CJ4 lands on product 994401 with
        ' quantity 3, total 7.5 and its NCM. The unknown part is stored under product 000000 with
        ' its own description.
        Assert.Equal(3.0, CDbl(Ler("quantidade", "nf_compra_b where id_fornecedor = 'J4F1' and numero_nf = '000004402' and id_produto = '994401' and valor_total = 7.5 and ncm_sh = '94036000'")))
        Assert.NotNull(Ler("1", "nf_compra_b where id_fornecedor = 'J4F1' and numero_nf = '000004402' and id_produto = '000000' and descricao_produto = 'PECA SEM CADASTRO'"))
        Assert.True(f.bt_salvar.Enabled)
        f.Close()
        IO.File.Delete(arquivo)
    End Sub

    <Fact>
    Public Sub Xml_Da_NFe_2_0_Traz_O_Volume_Do_Transporte()
        ' The 2.00 layout carries the issue date in dEmi instead of dhEmi, and a modFrete ahead of
        ' vol. The volume must still be read.
        Dim arquivo = IO.Path.GetTempFileName()
        IO.File.WriteAllText(arquivo, "<?xml version=""1.0"" encoding=""UTF-8""?><nfeProc versao=""2.00"" xmlns=""http://www.portalfiscal.inf.br/nfe""><NFe><infNFe Id=""NFe35100511222333000181550010000044031000044030"" versao=""2.00"">" &
            "<ide><cUF>35</cUF><nNF>4403</nNF><dEmi>2010-05-10</dEmi></ide><emit><CNPJ>11222333000181</CNPJ><xNome>FORNECEDOR J4</xNome><enderEmit><xMun>SAO PAULO</xMun></enderEmit></emit><dest><CNPJ>99888777000166</CNPJ></dest>" &
            "<det nItem=""1""><prod><cProd>CJ4</cProd><xProd>PRODUTO J4</xProd><NCM>94036000</NCM><uCom>UN</uCom><qCom>3.0000</qCom><vUnCom>2.5000</vUnCom><vProd>7.50</vProd></prod></det>" &
            "<transp><modFrete>0</modFrete><vol><qVol>2</qVol><esp>CAIXA</esp></vol></transp></infNFe></NFe></nfeProc>")
        Pelo_Menu(Function(m) m.NotaFiscalDeEntradaToolStripMenuItem)
        Dim f = Forms.frm_cad_nf_entrada
        f.tab_controle.SelectedTab = f.TabPage4
        ' The path is typed straight into txt_arquivo_xml instead of going through bt_arquivo_xml.
        f.txt_arquivo_xml.Text = arquivo
        f.cmb_versao_nota.Text = "2.0"
        f.bt_importar.PerformClick()
        Assert.Equal("000004403", f.txt_n_nota_fiscal.Text)
        Assert.Equal("2", f.txt_quantidade_transportadora.Text)
        f.Close()
        IO.File.Delete(arquivo)
    End Sub

    <Fact>
    Public Sub Xml_De_Fornecedor_Sem_Cadastro_Ou_De_Nota_Ja_Lancada_E_Recusado()
        ' A header for note 000004402 of J4F1 exists beforehand, so the import with the known CNPJ
        ' finds the note already entered.
        Executa("insert into nf_compra_a (id_fornecedor, numero_nf) values ('J4F1', '000004402')")
        Pelo_Menu(Function(m) m.NotaFiscalDeEntradaToolStripMenuItem)
        Dim f = Forms.frm_cad_nf_entrada
        f.tab_controle.SelectedTab = f.TabPage4
        f.cmb_versao_nota.Text = "3.1A"
        Using d As New Dialogos
            f.txt_arquivo_xml.Text = Xml_Da_NFe("99000111000199")
            f.bt_importar.PerformClick()
            ' Assert.Equal on the whole list proves that the supplier message is the only one
            ' shown for an unknown CNPJ.
            Assert.Equal({"Fornecedor não cadastrado. Cadastre-o"}, d.Textos)
            f.txt_arquivo_xml.Text = Xml_Da_NFe("11222333000181")
            f.bt_importar.PerformClick()
            Assert.Contains("Nota fiscal já lançada.", d.Textos)
        End Using
        ' Neither refusal enables saving or writes items for J4F1.
        Assert.False(f.bt_salvar.Enabled)
        Assert.Null(Ler("1", "nf_compra_b where id_fornecedor = 'J4F1'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Requisicao_De_Compra_Grava_Acha_Altera_E_Exclui()
        ' The id_interno of the sale's item is used as the ambiente that the requested product
        ' belongs to.
        Dim item = Ler("id_interno", "venda_b where id_venda = 'J44000001'")
        ' The menu is opened without choosing an item, and the requisition screen is shown
        ' directly as its MDI child.
        Pelo_Menu()
        Dim f = Forms.frm_cad_requisicao_compra
        f.MdiParent = Forms.frm_menu
        f.Show()
        ' Typing the buyer's name fills in his id, J4U.
        Deixa(f.txt_nome_usuario, "COMPRADOR J4")
        Assert.Equal("J4U", f.txt_id_usuario.Text)
        Deixa(f.cmb_causador, "COMPRADOR J4")
        ' Leaving the sale number loads its ambientes, with ARMARIO J4 in column 1 of the first
        ' row.
        Deixa(f.txt_id_venda, "J44000001")
        Assert.Equal("ARMARIO J4", f.dbg_ambientes(1, 0).Value)
        Deixa(f.cmb_nome_fornecedor, "FORN J4")
        Deixa(f.cmb_nome_produto, "PRODUTO J4")
        Deixa(f.txt_quantidade, "2")
        f.txt_id_ambiente.Text = CStr(item)
        f.bt_adiciona_item.PerformClick()
        ' Saving shows the requisition report screen, which is closed before going on.
        f.bt_salvar.PerformClick()
        Forms.frm_rel_requisicao_compra_mostra.Close()
        ' The requisition code is read back by supplier, user and sale, because the screen assigns
        ' it.
        Dim codigo As String = Ler("cod_requisicao", "requisicao_compra_a where id_fornecedor = 'J4F1' and id_usuario = 'J4U' and id_venda = 'J44000001'")
        Assert.Equal(2.0, CDbl(Ler("quantidade", "requisicao_compra_b where cod_requisicao = '" & codigo & "' and id_produto = '994401' and id_ambiente = '" & item & "'")))
        ' Queued with BeginInvoke because the click on bt_pesquisar below does not return until
        ' the search screen is done. The queued code runs while that screen is open: it makes the
        ' row with the new code current and raises CellDoubleClick on it, which loads the
        ' requisition back.
        f.BeginInvoke(Sub()
                          Dim p = Forms.frm_pesq_requisicao_compra
                          For Each r As DataGridViewRow In p.dbg_requisicoes.Rows
                              If r.Cells(0).Value = codigo Then p.dbg_requisicoes.CurrentCell = r.Cells(0)
                          Next
                          Evento(p.dbg_requisicoes, "CellDoubleClick", New DataGridViewCellEventArgs(0, p.dbg_requisicoes.CurrentRow.Index))
                      End Sub)
        Using d As New Dialogos
            f.bt_pesquisar.PerformClick()
            ' The search and load must show no message at all.
            Assert.Empty(d.Textos)
        End Using
        Assert.Equal(codigo, f.txt_cod_requisicao.Text)
        Assert.Equal("COMPRADOR J4", f.txt_nome_usuario.Text)
        Assert.Equal("PRODUTO J4", f.dbg_produto(1, 0).Value)
        f.dt_data_maxima.Value = #7/15/2031#
        ' Saved again with a new maximum date, the requisition still has one item, so resaving
        ' does not duplicate rows.
        f.bt_salvar.PerformClick()
        Forms.frm_rel_requisicao_compra_mostra.Close()
        Assert.Equal(#7/15/2031#, CDate(Ler("data_maxima", "requisicao_compra_a where cod_requisicao = '" & codigo & "' and id_usuario = 'J4U'")))
        Assert.Equal(1, CInt(Ler("count(*)", "requisicao_compra_b where cod_requisicao = '" & codigo & "'")))
        f.txt_cod_requisicao.Text = codigo
        f.bt_excluir.PerformClick()
        Assert.Null(Ler("1", "requisicao_compra_a where cod_requisicao = '" & codigo & "'"))
        Assert.Null(Ler("1", "requisicao_compra_b where cod_requisicao = '" & codigo & "'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Agenda_De_Compras_Marca_O_Comprado_E_Grava_O_Retorno_Da_Venda()
        Dim item = Ler("id_interno", "venda_b where id_venda = 'J44000001'")
        ' The sale item's supplier order number is cleared, and an unbought requisition item J4R
        ' is added for that sale and ambiente, so that the agenda lists them.
        Executa("update venda_b set numero_pedido_fornecedor = '' where id_venda = 'J44000001'",
                "insert into requisicao_compra_b (cod_requisicao, id_produto, descricao, quantidade, id_venda, id_ambiente, produto_comprado, id_fornecedor, nome_fornecedor) values ('J4R', '994401', 'PRODUTO J4', 2, 'J44000001', '" & item & "', 'Não', 'J4F1', 'FORN J4')")
        ' With vTipo_Agenda set to Compras while the menu opens, the purchase agenda is shown, as
        ' asserted. The global is emptied right after.
        vTipo_Agenda = "Compras"
        Pelo_Menu()
        vTipo_Agenda = ""
        Dim f = Forms.frm_agenda_compra
        Assert.True(f.Visible)
        Assert.Contains(f.dbg_produto_planejado.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells(0).Value = "J44000001")
        f.TabControl1.SelectedTab = f.TabPage3
        ' The J4R row is found by its code in column 1, made current and double-clicked before
        ' bt_produto_comprado acts on it.
        Dim linha = f.dbg_requisicao.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells(1).Value = "J4R")
        f.dbg_requisicao.CurrentCell = linha.Cells(0)
        Evento(f.dbg_requisicao, "CellContentDoubleClick", New DataGridViewCellEventArgs(0, linha.Index))
        f.bt_produto_comprado.PerformClick()
        ' Marking it bought sets produto_comprado to Sim on both the requisition and the sale
        ' item, adds the note "Produto comprado." under ADMIN and drops the row from the grid.
        Assert.Equal("Sim", Ler("produto_comprado", "requisicao_compra_b where cod_requisicao = 'J4R'"))
        Assert.Equal("Sim", Ler("produto_comprado", "venda_b where id_venda = 'J44000001'"))
        Assert.Equal("Produto comprado.", Ler("anotacao", "anotacao where id_venda = 'J44000001' and id_usuario = 'ADMIN'"))
        Assert.DoesNotContain(f.dbg_requisicao.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells(1).Value = "J4R")
        f.TabControl1.SelectedTab = f.TabPage5
        ' Sales of 10 May 2024 are listed with Button4, and J44000001 is found by column 1.
        f.dt_data_venda.Value = #5/10/2024#
        f.Button4.PerformClick()
        linha = f.dbg_vendas.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells(1).Value = "J44000001")
        f.dbg_vendas.CurrentCell = linha.Cells(0)
        ' A click and then a double-click on the sale open frm_agenda_compra_fb. The text saved
        ' there lands in venda_a.feedback.
        Evento(f.dbg_vendas, "CellContentClick", New DataGridViewCellEventArgs(0, linha.Index))
        Evento(f.dbg_vendas, "CellContentDoubleClick", New DataGridViewCellEventArgs(0, linha.Index))
        Forms.frm_agenda_compra_fb.txt_feedback.Text = "CLIENTE SATISFEITO"
        Forms.frm_agenda_compra_fb.bt_salvar.PerformClick()
        Assert.Equal("CLIENTE SATISFEITO", Ler("feedback", "venda_a where id_venda = 'J44000001'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Ordem_De_Compra_Grava_Acha_Altera_Reimprime_E_Exclui()
        Dim item = Ler("id_interno", "venda_b where id_venda = 'J44000001'")
        Pelo_Menu(Function(m) m.CadastroDeOrdemDeCompraToolStripMenuItem)
        ' With autonumbering off, the typed number is used, and 994401 is stored as 000994401.
        vAutonumeracao_OC = "Nao"
        Dim f = Forms.frm_cad_ordem_compra
        Using d As New Dialogos
            Deixa(f.txt_id_ordem_compra, "994401")
            ' The number is new, so the only message announces an inclusion.
            Assert.Equal({"Ordem de compra não encontrada. Será feita uma inclusão."}, d.Textos)
        End Using
        Deixa(f.cmb_fornecedor, "FORNECEDOR J4")
        f.txt_id_venda.Text = "J44000001"
        f.txt_id_interno_venda.Text = CStr(item)
        Deixa(f.cmb_descricao_produto, "PRODUTO J4")
        Deixa(f.txt_quantidade_unitario, "3")
        Deixa(f.txt_valor_unitario, "2,5")
        ' The item is 3 × 2,5 = 7,5, and so is the order total with no freight.
        f.bt_adicionar_produto.PerformClick()
        Using d As New Dialogos
            f.bt_salvar.PerformClick()
            Assert.Equal({"Ordem de compra gravada."}, d.Textos)
        End Using
        Assert.Equal(7.5, CDbl(Ler("valor_total", "ordem_compra_a where id_ordem_compra = '000994401' and id_empresa = '001' and id_fornecedor = 'J4F1'")))
        Assert.Equal(3.0, CDbl(Ler("quantidade", "ordem_compra_b where id_ordem_compra = '000994401' and id_produto = '994401'")))
        ' Saving also writes the cost onto the sale item given in txt_id_interno_venda, as
        ' custo_promob.
        Assert.Equal(7.5, CDbl(Ler("custo_promob", "venda_b where id_venda = 'J44000001'")))
        ' Leaving the empty order number (for the search, the menu) gets the program's message.
        Using New Dialogos
            f.bt_pesquisar.PerformClick()
            Dim p = Forms.frm_pesq_ordem_compra
            p.cmb_fornecedor.Text = "FORNECEDOR J4"
            p.bt_pesquisar.PerformClick()
            ' Duplo on the result grid loads the found order back into the register screen.
            Duplo(p.dbg_oc)
            Assert.Equal("FORNECEDOR J4", f.cmb_fornecedor.Text)
            Assert.Equal("PRODUTO J4", f.dbg_produto(2, 0).Value)
            ' Double-clicking column 11 of the first item row removes the item from the table at
            ' once, before any save, and from the grid.
            Evento(f.dbg_produto, "CellContentDoubleClick", New DataGridViewCellEventArgs(11, 0))
            Assert.Null(Ler("1", "ordem_compra_b where id_ordem_compra = '000994401'"))
            Assert.Equal(0, f.dbg_produto.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
            ' With no items left and a freight of 5, the saved total is 0 + 5 = 5.
            Deixa(f.txt_valor_frete, "5")
            f.txt_contato.Text = "CONTATO J4"
            f.bt_salvar.PerformClick()
            Assert.Equal(5.0, CDbl(Ler("valor_total", "ordem_compra_a where id_ordem_compra = '000994401' and contato = 'CONTATO J4' and total_frete = 5")))
            Pelo_Menu(Function(m) m.ReimprimirOrdemDeCompraToolStripMenuItem)
            Deixa(Forms.frm_rel_reimprimir_ordem_compra.txt_id_ordem_compra, "994401")
            Forms.frm_rel_reimprimir_ordem_compra.bt_gerar.PerformClick()
            ' The report screen's control named relatorio is reached late-bound, and the text of
            ' its ReportSource must carry the selection on order 000994401.
            Assert.Contains("{ordem_compra_a1.id_ordem_compra} = '000994401'", CObj(Forms.frm_rel_ordem_compra_mostra.Controls.Find("relatorio", True)(0)).ReportSource.ToString)
            Deixa(f.txt_id_ordem_compra, "994401")
            f.bt_excluir.PerformClick()
        End Using
        Assert.Null(Ler("1", "ordem_compra_a where id_ordem_compra = '000994401'"))
        Assert.Null(Ler("1", "ordem_compra_b where id_ordem_compra = '000994401'"))
    End Sub

    ''' <summary>The purchase order screen opened from the menu, with FORNECEDOR J4 and 3 of PRODUTO J4 at 2,50 typed in.</summary>
    Private Shared Function Ordem_Com_Produto() As frm_cad_ordem_compra
        Pelo_Menu(Function(m) m.CadastroDeOrdemDeCompraToolStripMenuItem)
        Dim f = Forms.frm_cad_ordem_compra
        Deixa(f.cmb_fornecedor, "FORNECEDOR J4")
        Deixa(f.cmb_descricao_produto, "PRODUTO J4")
        Deixa(f.txt_quantidade_unitario, "3")
        Deixa(f.txt_valor_unitario, "2,5")
        Return f
    End Function

    ''' <summary>An item added with its total box emptied: the total is worked out from the quantity and the price, as for a zero total.</summary>
    <Fact>
    Public Sub Ordem_De_Compra_Item_Com_O_Total_Vazio_Grava_O_Total_Calculado()
        Dim f = Ordem_Com_Produto()
        ' No order number is typed, so the item is staged under 000000000. Its total is recomputed
        ' as 3 × 2.5 = 7.5.
        f.txt_valor_total_unitario.Text = ""
        f.bt_adicionar_produto.PerformClick()
        Assert.Equal(7.5, CDbl(Ler("valor_total", "ordem_compra_b where id_ordem_compra = '000000000' and id_produto = '994401'")))
    End Sub

    ''' <summary>An order typed in its box lists its own items, not those of the order the screens used last; cleared, the screen sums nothing.</summary>
    <Fact>
    Public Sub Ordem_De_Compra_Digitada_Lista_Os_Seus_Itens()
        Executa("insert into ordem_compra_a (id_ordem_compra, id_empresa, id_fornecedor, razao_social, data_emissao) values ('000994401', '001', 'J4F1', 'FORNECEDOR J4', '2024-05-10')",
                "insert into ordem_compra_b (id_ordem_compra, id_empresa, id_produto, descricao_produto, quantidade, valor_unitario, valor_total) values ('000994401', '001', '994401', 'PRODUTO J4', 3, 2.5, 7.5)")
        Pelo_Menu(Function(m) m.CadastroDeOrdemDeCompraToolStripMenuItem)
        vAutonumeracao_OC = "Sim"
        ' vPesquisa3 points at the staging number 000000000, yet typing 994401 must list the items
        ' of 994401.
        vPesquisa3 = "000000000"
        Dim f = Forms.frm_cad_ordem_compra
        Deixa(f.txt_id_ordem_compra, "994401")
        Assert.Equal("PRODUTO J4", f.dbg_produto(2, 0).Value)
        ' 7,50 is the one item of 994401, and bt_limpar brings the sum back to 0,00.
        Assert.Equal("7,50", f.txt_valor_total.Text)
        f.bt_limpar.PerformClick()
        Assert.Equal("0,00", f.txt_valor_total.Text)
    End Sub

    ''' <summary>With no next order number in the company's record, leaving the empty order number gives the message and closes the screen; nothing is numbered.</summary>
    <Fact>
    Public Sub Ordem_De_Compra_Sem_Numero_Na_Empresa_Avisa_E_Fecha()
        ' Company 994 is created with a name only, so it has no next order number.
        Executa("insert into empresa (id_empresa, razao_social) values ('994', 'EMPRESA J4')")
        Pelo_Menu(Function(m) m.CadastroDeOrdemDeCompraToolStripMenuItem)
        ' The menu's company box selects 994 and autonumbering is on, so leaving the empty number
        ' box looks for the next number in that company.
        Forms.frm_menu.TXT_ID_EMPRESA.Text = "994"
        vAutonumeracao_OC = "Sim"
        Dim f = Forms.frm_cad_ordem_compra
        Using d As New Dialogos
            Deixa(f.txt_id_ordem_compra, "")
            Assert.Equal({"Verifique o cadastro de empresa. Falta o número da ordem de compra. Não será possível continuar como orçamento/venda."}, d.Textos)
        End Using
        ' The screen is closed, and prox_oc reads the same as before: nothing was numbered.
        Assert.False(f.Visible)
        Assert.Equal("", Ler("prox_oc", "empresa where id_empresa = '994'"))
    End Sub

    ''' <summary>Saved before its number is typed, the order keeps its item staged; saved with the number, the order takes it.</summary>
    <Fact>
    Public Sub Ordem_De_Compra_Gravada_Sem_Numero_Guarda_O_Item_Para_A_Ordem()
        Dim f = Ordem_Com_Produto()
        ' With autonumbering off and no number typed, the item added is staged under 000000000 in
        ' company 001.
        vAutonumeracao_OC = "Nao"
        f.bt_adicionar_produto.PerformClick()
        Using d As New Dialogos
            f.bt_salvar.PerformClick()
            ' The save without a number gives these two messages in this order and leaves the item
            ' staged.
            Assert.Equal({"Informe uma ordem de compra para incluir ou pesquisar alguma ordem de compra.", "Informe a ordem de compra e o fornecedor."}, d.Textos)
            Assert.NotNull(Ler("1", "ordem_compra_b where id_ordem_compra = '000000000' and id_empresa = '001' and id_produto = '994401'"))
            Deixa(f.txt_id_ordem_compra, "994401")
            f.bt_salvar.PerformClick()
        End Using
        ' Once 994401 is typed, saving moves the staged item to 000994401.
        Assert.Equal("000994401", Ler("id_ordem_compra", "ordem_compra_b where id_empresa = '001' and id_produto = '994401'"))
    End Sub

    ''' <summary>Saving an order takes the items staged in this company only; another company's staged item stays staged.</summary>
    <Fact>
    Public Sub Ordem_De_Compra_Gravada_Deixa_Os_Itens_De_Outra_Empresa()
        ' A staged item of company 002 is added for product 994401, alongside the order that the
        ' screen will save.
        Executa("insert into ordem_compra_b (id_ordem_compra, id_empresa, id_produto, descricao_produto, quantidade) values ('000000000', '002', '994401', 'PRODUTO J4', 1)")
        Pelo_Menu(Function(m) m.CadastroDeOrdemDeCompraToolStripMenuItem)
        vAutonumeracao_OC = "Nao"
        Dim f = Forms.frm_cad_ordem_compra
        Using d As New Dialogos
            Deixa(f.txt_id_ordem_compra, "994401")
            Deixa(f.cmb_fornecedor, "FORNECEDOR J4")
            f.bt_salvar.PerformClick()
            Assert.Equal({"Ordem de compra não encontrada. Será feita uma inclusão.", "Ordem de compra gravada."}, d.Textos)
        End Using
        ' After the save, the 002 item still reads 000000000, so only the screen's company's
        ' staged items were taken.
        Assert.Equal("000000000", Ler("id_ordem_compra", "ordem_compra_b where id_empresa = '002' and id_produto = '994401'"))
    End Sub
End Class
