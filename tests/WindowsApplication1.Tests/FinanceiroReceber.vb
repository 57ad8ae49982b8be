' Drives the receivables screens as a user would: each test opens a form from the main menu, types
' into its controls with Digitar, clicks its buttons, then checks the database with Ler and the
' grids with Coluna. Titles are seeded straight into ct_rec or ct_pag with Titulo, with the
' permuta key where one is given. Ler returns Nothing when no row matches, so Ler("1", ...) serves
' as an existence check. Tests that expect a message box wrap their steps in Dialogos, whose
' Textos list collects the texts shown so they can be asserted afterwards.
Imports System.Windows.Forms

''' <summary>Receivables: the title screen, settling many titles, financial release, permuta and the searches.</summary>
Partial Public Class Financeiro

    ''' <summary>Opens the receivables screen from the menu and types a title's key.</summary>
    Private Function Titulo_A_Receber(parcela As String) As WindowsApplication1.frm_cad_ct_rec
        ' Every step that needs the title screen goes through here, so each pass reopens the form
        ' from the menu and types the same title "J3001" and the parcel given. The stored keys
        ' come back left-padded with zeros: "J3001" is five characters and becomes '0000J3001'
        ' (nine), and parcel "1" becomes '001'.
        Forms.frm_menu.ManutençãoDeContasÀReceberToolStripMenuItem.PerformClick()
        Dim f = Forms.frm_cad_ct_rec
        Digitar(f.txt_id_titulo, "J3001")
        Digitar(f.txt_id_parcela, parcela)
        Return f
    End Function

    ''' <summary>
    ''' Save, reload, change and delete all run on one title, so each phase relies on the row the
    ''' previous phase left behind.
    ''' </summary>
    <Fact>
    Public Sub Contas_A_Receber_Grava_Acha_Altera_E_Exclui()
        Using d As New Dialogos
            Dim f = Titulo_A_Receber("1")
            Digitar(f.txt_id_cliente, "J3C001")
            Assert.Equal("CLIENTE J3", f.cmb_razao_social.Text)
            Digitar(f.txt_valor_principal, "100,5")
            Digitar(f.cmb_id_custo, "CENTRO J3")
            Digitar(f.cmb_id_fp, "FORMA J3")
            f.bt_salvar.PerformClick()
            ' After a save the key box is emptied, which is why the title is typed again before it
            ' is reloaded.
            Assert.Equal("", f.txt_id_titulo.Text)
            ' The decimal comma in "100,5" is stored as 100.5, and the cost-centre and
            ' payment-form descriptions are stored as their codes 'J3CC' and 'J3FP'.
            Assert.Equal(100.5, Ler("valor_total", "ct_rec where id_titulo = '0000J3001' and id_parcela = '001' and status = 'Aberto' and id_ccusto = 'J3CC' and id_fp = 'J3FP' and id_empresa = '903'"))

            f = Titulo_A_Receber("1")
            Assert.Equal("CLIENTE J3", f.cmb_razao_social.Text)
            ' Worked example: the total shows 100,50; typing interest of 2 recalculates it to
            ' 102,50 before the save, and that total is what is stored.
            Assert.Equal("100,50", f.txt_valor_total.Text)
            Digitar(f.txt_valor_juros, "2")
            Assert.Equal("102,50", f.txt_valor_total.Text)
            f.bt_salvar.PerformClick()
            Assert.Equal(102.5, Ler("valor_total", "ct_rec where id_titulo = '0000J3001'"))

            ' Delete asks for confirmation, and the answer Dialogos gives lets it go ahead, so the
            ' row is gone afterwards.
            Titulo_A_Receber("1").bt_excluir.PerformClick()
            Assert.Contains("Deseja realmente excluir?", d.Textos)
            Assert.Null(Ler("1", "ct_rec where id_titulo = '0000J3001'"))
            ' f still refers to the single form instance that every Titulo_A_Receber call returns,
            ' so closing it here closes the screen used by all three phases.
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Contas_A_Receber_Baixa_E_Estorno()
        ' Seeds an open title of 80 due on 2031-07-10. Settling it on 2031-07-12 stores that
        ' payment date and the status 'Pago'.
        Titulo("ct_rec", "0000J3001", "001", "2031-07-10", 80)
        Using d As New Dialogos
            Dim f = Titulo_A_Receber("1")
            f.dt_data_pagamento.Value = #7/12/2031#
            f.bt_baixar.PerformClick()
            Assert.Equal("Pago", Ler("status", "ct_rec where id_titulo = '0000J3001' and data_pagamento = '2031-07-12'"))
            f = Titulo_A_Receber("1")
            ' Once the title is paid, reloading it disables the settle button. Only the reversal
            ' is then offered, and it sets the title back to 'Aberto'.
            Assert.False(f.bt_baixar.Enabled)
            f.bt_extorno.PerformClick()
            Assert.Equal("Aberto", Ler("status", "ct_rec where id_titulo = '0000J3001'"))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Baixa_De_Varios_Titulos_A_Receber()
        Titulo("ct_rec", "0000J3002", "001", "2031-07-10", 50)
        Titulo("ct_rec", "0000J3002", "002", "2031-08-10", 50)
        ' Two parcels of one title, due in July and August, both fall inside the 7/1–8/31 range
        ' and the single-client range, so the search lists both of them.
        Forms.frm_menu.BaixaDeVáriosTítulosContasAReceberToolStripMenuItem.PerformClick()
        Dim f = Forms.frm_cad_baixa_varios_titulos_cr
        f.dt_data_inicial.Value = #7/1/2031#
        f.dt_data_final.Value = #8/31/2031#
        Digitar(f.txt_cliente_inicial, "J3C001")
        Digitar(f.txt_cliente_final, "J3C001")
        f.dt_data_pagamento.Value = #7/15/2031#
        f.bt_pesquisar.PerformClick()
        Assert.Equal({"001", "002"}, Coluna(f.dbg_cp, 1))
        ' Column 7 of row 0 is the Baixa cell. Clicking it settles parcel 001 with the payment
        ' date set above and reloads the grid, which then holds only parcel 002.
        Clicar(f.dbg_cp, "CellClick", 7, 0)
        Assert.Equal("Pago", Ler("status", "ct_rec where id_titulo = '0000J3002' and id_parcela = '001' and data_pagamento = '2031-07-15'"))
        Assert.Equal({"002"}, Coluna(f.dbg_cp, 1))
        f.Close()
    End Sub

    ''' <summary>A click on a title's client name settles nothing; only its Baixa cell does.</summary>
    <Fact>
    Public Sub Baixa_De_Varios_Titulos_A_Receber_So_Pela_Celula_Baixa()
        Titulo("ct_rec", "0000J3019", "001", "2031-07-10", 50)
        Forms.frm_menu.BaixaDeVáriosTítulosContasAReceberToolStripMenuItem.PerformClick()
        Dim f = Forms.frm_cad_baixa_varios_titulos_cr
        f.dt_data_inicial.Value = #7/1/2031#
        f.dt_data_final.Value = #7/31/2031#
        Digitar(f.txt_cliente_inicial, "J3C001")
        Digitar(f.txt_cliente_final, "J3C001")
        f.bt_pesquisar.PerformClick()
        ' Column 3 of row 0 holds the client name, so this click must leave the title open and the
        ' grid unchanged.
        Clicar(f.dbg_cp, "CellClick", 3, 0)
        Assert.Equal("Aberto", Ler("status", "ct_rec where id_titulo = '0000J3019'"))
        Assert.Equal({"001"}, Coluna(f.dbg_cp, 1))
        f.Close()
    End Sub

    <Fact>
    Public Sub Liberacao_Financeira_Da_Venda()
        ' The sale starts with cheque_pre_recebido 'Nao', and its acompanhamento row has no
        ' release date. The release flips the one and stamps the other.
        Conexao.Execute("insert into venda_a (id_venda, id_cliente, razao_social, total_geral, id_empresa, cheque_pre_recebido, id_fp, descricao_fp) values ('00000J3V1', 'J3C001', 'CLIENTE J3', 1500, '903', 'Nao', 'J3FP', 'FORMA J3')")
        Conexao.Execute("insert into acompanhamento (id_venda, id_empresa) values ('00000J3V1', '903')")
        Using d As New Dialogos
            Forms.frm_menu.CadastroLiberacaoFinanceira.PerformClick()
            Dim f = Forms.frm_cad_liberacao_financeira
            Digitar(f.txt_id_venda, "J3V1")
            ' Typing the sale key "J3V1" pads it to '00000J3V1' and fills the client as code and
            ' name together, plus the total formatted with two decimals.
            Assert.Equal("J3C001 - CLIENTE J3", f.txt_cliente.Text)
            Assert.Equal("1500,00", f.txt_valor.Text)
            f.bt_salvar.PerformClick()
            Assert.Equal("Sim", Ler("cheque_pre_recebido", "venda_a where id_venda = '00000J3V1'"))
            Assert.Equal(Today, Ler("liberacao_financeira_real", "acompanhamento where id_venda = '00000J3V1'"))
            ' Typing the same sale again after the release is refused with a message instead of
            ' loading it a second time.
            Digitar(f.txt_id_venda, "J3V1")
            Assert.Contains("Liberação financeira já efetuada.", d.Textos)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Permuta_Grava_Pesquisa_Altera_E_Exclui()
        Forms.frm_menu.CadastroPermuta.PerformClick()
        Dim f = Forms.frm_cad_permuta
        ' "J31" is stored padded as '000000J31'. The client is resolved from the name chosen in
        ' the combo, and its code J3C001 is saved.
        Digitar(f.txt_id_permuta, "J31")
        Digitar(f.cmb_razao_social, "CLIENTE J3")
        f.txt_descricao.Text = "TROCA J3"
        f.bt_salvar.PerformClick()
        Assert.Equal("J3C001", Ler("id_cliente", "permuta where id_permuta = '000000J31' and descricao = 'TROCA J3'"))

        f.bt_pesquisar.PerformClick()
        Dim p = Forms.frm_pesq_permuta
        Digitar(p.txt_pesquisa, "CLIENTE J3")
        ' The search grid filters on the client name typed and shows the padded permuta key in
        ' column 0 of the first row.
        Assert.Equal("000000J31", p.dbg_permuta(0, 0).Value)
        Clicar(p.dbg_permuta, "CellDoubleClick", 1, 0)
        Assert.Equal("000000J31", f.txt_id_permuta.Text)
        ' The double-click only puts the key in the box. Typing that key again makes the form load
        ' the record, so the description can be checked and changed.
        Digitar(f.txt_id_permuta, f.txt_id_permuta.Text)
        Assert.Equal("TROCA J3", f.txt_descricao.Text)
        f.txt_descricao.Text = "TROCA J3 ALTERADA"
        f.bt_salvar.PerformClick()
        Assert.Equal("TROCA J3 ALTERADA", Ler("descricao", "permuta where id_permuta = '000000J31'"))

        ' The key is typed again before the delete so that the form holds the saved record, not
        ' the edited text.
        Digitar(f.txt_id_permuta, "J31")
        f.bt_excluir.PerformClick()
        Assert.Null(Ler("1", "permuta where id_permuta = '000000J31'"))
        f.Close()
    End Sub

    <Fact>
    Public Sub Permuta_Baixa_Os_Titulos_E_Movimenta_A_Conta()
        Conexao.Execute("insert into permuta (id_permuta, id_cliente, razao_social, descricao) values ('000000J32', 'J3C001', 'CLIENTE J3', 'TROCA')")
        ' The permuta ties a receivable of 200 and a payable of 30. Settling it marks both titles
        ' 'Pago' and shows Painel1 to choose the account to post to.
        Titulo("ct_rec", "0000J3003", "001", "2031-07-10", 200, "000000J32")
        Titulo("ct_pag", "0000J3003", "001", "2031-07-10", 30, "000000J32")
        Using d As New Dialogos
            Forms.frm_menu.CadastroPermuta.PerformClick()
            Dim f = Forms.frm_cad_permuta
            Digitar(f.txt_id_permuta, "J32")
            f.bt_baixar.PerformClick()
            Assert.Equal("Pago", Ler("status", "ct_rec where id_permuta = '000000J32'"))
            Assert.Equal("Pago", Ler("status", "ct_pag where id_permuta = '000000J32'"))
            Assert.True(f.Painel1.Visible)
            f.cmb_conta_corrente.Text = "J3CONTA"
            f.bt_ok.PerformClick()
            ' Worked example: the account holds 1000 (the saldo_anterior the next test sees), the
            ' 200 credit brings it to 1200, and the 30 debit leaves 1170. That is the final
            ' balance, and also the saldo_atual of the debit movement whose saldo_anterior is
            ' 1200.
            Assert.Equal(1170.0, Ler("saldo", "conta_corrente where id_conta = 'J3CONTA'"))
            Assert.Equal(1170.0, Ler("saldo_atual", "movimento_conta_corrente where id_conta_corrente = 'J3CONTA' and valor_debito = 30 and saldo_anterior = 1200"))
            f.Close()
        End Using
    End Sub

    ''' <summary>An account number that does not exist posts nothing; the right account is credited with the cents of the title.</summary>
    <Fact>
    Public Sub Permuta_Em_Conta_Inexistente_Nao_Movimenta_E_Credita_Os_Centavos()
        Conexao.Execute("insert into permuta (id_permuta, id_cliente, razao_social, descricao) values ('000000J33', 'J3C001', 'CLIENTE J3', 'TROCA')")
        ' A title of 200.5 checks that the cents reach the account: 1000 plus 200.5 gives 1200.5.
        Titulo("ct_rec", "0000J3005", "001", "2031-07-10", 200.5, "000000J33")
        Using d As New Dialogos
            Forms.frm_menu.CadastroPermuta.PerformClick()
            Dim f = Forms.frm_cad_permuta
            Digitar(f.txt_id_permuta, "J33")
            f.bt_baixar.PerformClick()
            ' An unknown account only shows a message and writes no movement. The panel stays
            ' usable, so the same settlement can then be posted to the right account.
            f.cmb_conta_corrente.Text = "J3NADA"
            f.bt_ok.PerformClick()
            Assert.Contains("Conta bancária nao encontrada.", d.Textos)
            Assert.Null(Ler("1", "movimento_conta_corrente where id_conta_corrente = 'J3NADA'"))
            f.cmb_conta_corrente.Text = "J3CONTA"
            f.bt_ok.PerformClick()
            Assert.Equal(200.5, Ler("valor_credito", "movimento_conta_corrente where id_conta_corrente = 'J3CONTA' and saldo_anterior = 1000"))
            Assert.Equal(1200.5, Ler("saldo", "conta_corrente where id_conta = 'J3CONTA'"))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Pesquisa_Titulos_Do_Cliente_E_Valores_A_Receber()
        Titulo("ct_rec", "0000J3004", "001", "2031-07-10", 40)
        Titulo("ct_rec", "0000J3004", "002", "2031-08-10", 60)
        Conexao.Execute("update ct_rec set status = 'Pago' where id_titulo = '0000J3004' and id_parcela = '002'")
        Using d As New Dialogos
            Forms.frm_menu.PesquisaTitulosDoClienteToolStripMenuItem.PerformClick()
            Dim f = Forms.frm_pesq_conta_cliente
            Digitar(f.cmb_razao_social, "CLIENTE J3")
            f.cmb_status.Text = "Todos"
            f.bt_pesquisar.PerformClick()
            Assert.Equal({"001", "002"}, Coluna(f.dbg_pesquisa, 2))
            ' The counters split by status: one open title of 40,00 and one paid title of 60,00.
            Assert.Equal({"1", "40,00", "1", "60,00"}, {f.txt_quantidade_titulos_aberto.Text, f.txt_valor_titulos_aberto.Text, f.txt_quantidade_titulos_pagos.Text, f.txt_valor_titulos_pagos.Text})
            f.Close()

            Forms.frm_menu.ValoresÀReceberToolStripMenuItem.PerformClick()
            Dim v = Forms.frm_pesq_valor_receber
            v.dt_data_inicial.Value = #7/1/2031#
            v.dt_data_final.Value = #8/31/2031#
            ' Values to receive lists only open titles, so the paid parcel 002 is left out and the
            ' total is the 40,00 of parcel 001.
            v.bt_pesquisar.PerformClick()
            Assert.Equal("0000J3004", v.dbg_titulos(1, 0).Value)
            Assert.Equal("40,00", v.lbl_total.Text)
            v.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Pesquisa_Titulos_Do_Cliente_Sem_Resultado_Zera_Os_Totais()
        Titulo("ct_rec", "0000J3006", "001", "2031-07-10", 40)
        Using d As New Dialogos
            Forms.frm_menu.PesquisaTitulosDoClienteToolStripMenuItem.PerformClick()
            Dim f = Forms.frm_pesq_conta_cliente
            Digitar(f.cmb_razao_social, "CLIENTE J3")
            f.cmb_status.Text = "Aberto"
            f.bt_pesquisar.PerformClick()
            Assert.Equal({"1", "40,00"}, {f.txt_quantidade_titulos_aberto.Text, f.txt_valor_titulos_aberto.Text})
            ' A search with no rows must reset the totals to 0 and 0,00, not keep the 1 and 40,00
            ' of the previous search.
            f.cmb_status.Text = "Pago"
            f.bt_pesquisar.PerformClick()
            Assert.Empty(Coluna(f.dbg_pesquisa, 2))
            Assert.Equal({"0", "0,00"}, {f.txt_quantidade_titulos_aberto.Text, f.txt_valor_titulos_aberto.Text})
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Controle_Do_Indicador_Soma_Os_Centavos()
        ' Seeds one credit row of 10.5 with a third-party credit of 0.25. The grid's column 5 and
        ' Label5 must show their sum, 10.75, cents included.
        Conexao.Execute("insert into controle_indicador (id_venda_1, data_venda_1, id_cliente_1, tipo_indicador, status, valor_credito, valor_credito_terceiro, pontos_utilizados) values ('00000J3V6', '2031-07-10', 'J3C001', 'C', '0', 10.5, 0.25, 0)")
        Dim f = Forms.frm_pesq_controle_indicador
        f.Show()
        f.cmb_nome.Text = "CLIENTE J3"
        ' Leaving the name combo runs its leave handler before the search.
        Sair(f.cmb_nome)
        f.bt_pesquisar.PerformClick()
        ' Format with "currency" follows the current culture, so the expected text is built the
        ' same way the screen builds it.
        Assert.Equal(Format(10.75, "currency"), f.dbg_creditos(5, 0).Value)
        Assert.Equal(Format(10.75, "currency"), f.Label5.Text)
        f.Close()
    End Sub
End Class
