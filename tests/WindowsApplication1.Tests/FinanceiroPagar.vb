' Drives the payables side through the menu screens: saving, loading, discounting and deleting a
' bill, settling and reversing it, launching a series of instalments, settling several bills from
' a grid, and the supplier and agenda searches. Bills are either planted with Titulo or typed
' through Titulo_A_Pagar. Results are checked by reading ct_pag, conta_corrente and
' movimento_conta_corrente directly, and the messages shown are collected by Dialogos. Settlements
' that touch the bank debit J3CONTA, whose seeded balance of 1000 is the base of the expected
' balances. The last tests check that incomplete input is refused and that the balance adjustment
' chains movements on a fixed account number.
Imports System.Windows.Forms

''' <summary>Payables: the bill screen (one bill or a series), settling many bills, the financial agenda and the searches.</summary>
Partial Public Class Financeiro

    ''' <summary>Opens the payables screen from the menu and types a bill's key; leaving the supplier's name loads a saved bill.</summary>
    Private Function Titulo_A_Pagar(parcela As String) As WindowsApplication1.frm_cad_ct_pagar
        Forms.frm_menu.ManutençãoDeContasÀPagarToolStripMenuItem.PerformClick()
        Dim f = Forms.frm_cad_ct_pagar
        ' Title and parcel are typed in short form; the saved keys are 0000J3010 and 001, as the
        ' queries below show.
        Digitar(f.txt_id_titulo, "J3010")
        Digitar(f.txt_id_parcela, parcela)
        Digitar(f.txt_id_fornecedor, "J3F001")
        ' The name is typed back with its current text, so nothing changes except that the load
        ' happens.
        Digitar(f.cmb_razao_social, f.cmb_razao_social.Text)
        Return f
    End Function

    <Fact>
    Public Sub Contas_A_Pagar_Grava_Acha_Altera_E_Exclui()
        Using d As New Dialogos
            ' For a new bill, the supplier's name is filled in from J3F001.
            Dim f = Titulo_A_Pagar("1")
            Assert.Equal("FORNECEDOR J3", f.cmb_razao_social.Text)
            Digitar(f.txt_valor_principal, "250")
            Digitar(f.cmb_id_custo, "CENTRO J3")
            Digitar(f.cmb_id_fp, "FORMA J3")
            Digitar(f.cmb_descricao_historico_conta, "DESPESA J3")
            f.bt_salvar.PerformClick()
            ' The query pins the values the screen adds on save: status Aberto, company 903 and
            ' history J3HD with its D side, picked from the description.
            Assert.Equal(250.0, Ler("valor_total", "ct_pag where id_titulo = '0000J3010' and id_parcela = '001' and id_fornecedor = 'J3F001' and status = 'Aberto' and id_empresa = '903' and id_historico_conta = 'J3HD' and d_c = 'D'"))

            ' Reopening loads the saved 250 and its cost centre; a discount of 10 then gives 250 -
            ' 10 = 240.
            f = Titulo_A_Pagar("1")
            Assert.Equal("250,00", f.txt_valor_total.Text)
            Assert.Equal("CENTRO J3", f.cmb_id_custo.Text)
            Digitar(f.txt_valor_desconto, "10")
            f.bt_salvar.PerformClick()
            Assert.Equal(240.0, Ler("valor_total", "ct_pag where id_titulo = '0000J3010'"))

            ' A row with the same key but company 904 checks that deleting from the screen removes
            ' only the current company's bill.
            Conexao.Execute("insert into ct_pag (id_titulo, id_parcela, id_fornecedor, id_empresa) values ('0000J3010', '001', 'J3F001', '904')")
            Titulo_A_Pagar("1").bt_excluir.PerformClick()
            Assert.Equal("904", Ler("id_empresa", "ct_pag where id_titulo = '0000J3010'"))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Contas_A_Pagar_Baixa_E_Estorno()
        Titulo("ct_pag", "0000J3010", "001", "2031-07-10", 70)
        Using d As New Dialogos
            Dim f = Titulo_A_Pagar("1")
            ' The settlement takes its date from the payment picker, not from the due date.
            f.dt_data_pagamento.Value = #7/11/2031#
            f.bt_baixar.PerformClick()
            Assert.Equal("Pago", Ler("status", "ct_pag where id_titulo = '0000J3010' and data_pagamento = '2031-07-11'"))
            f = Titulo_A_Pagar("1")
            ' A paid bill cannot be settled again. The reversal is pressed after an F3 key press
            ' on the form and turns the bill back to Aberto.
            Assert.False(f.bt_baixar.Enabled)
            Cadastros.Evento(f, "KeyDown", New KeyEventArgs(Keys.F3))
            f.bt_extorno.PerformClick()
            Assert.Equal("Aberto", Ler("status", "ct_pag where id_titulo = '0000J3010'"))
            f.Close()
        End Using
    End Sub

    ''' <summary>Launches instalments 1 to 3 of a title from the menu, due from a date on a fixed day or every so many days.</summary>
    Private Function Parcelas(titulo As String, vencimento As Date, dia_fixo As String, dias As String) As List(Of String)
        ' The series launch opens the same payables form as single bills, through another menu
        ' item.
        Forms.frm_menu.LançarVáriosTítulosToolStripMenuItem.PerformClick()
        Dim f = Forms.frm_cad_ct_pagar
        Digitar(f.txt_id_titulo, titulo)
        Digitar(f.txt_id_parcela, "1")
        ' Parcels run from 1 in txt_id_parcela to 3 in txt_parcela_2. The callers fill only one of
        ' txt_dia_fixo and txt_dias_calculo.
        Digitar(f.txt_parcela_2, "3")
        Digitar(f.txt_dia_fixo, dia_fixo)
        Digitar(f.txt_dias_calculo, dias)
        Digitar(f.txt_id_fornecedor, "J3F001")
        Digitar(f.txt_valor_principal, "100")
        Digitar(f.cmb_id_custo, "CENTRO J3")
        Digitar(f.cmb_id_fp, "FORMA J3")
        f.dt_data_vencimento.Value = vencimento
        f.bt_salvar.PerformClick()
        f.Close()
        Parcelas = New List(Of String)
        TB = New ADODB.Recordset
        ' The title is padded with zeros to nine characters (J3011 becomes 0000J3011). Parcels are
        ' found by value 100, so each instalment carries the full principal. Cursor 2 and lock 3
        ' are ADO's dynamic cursor and optimistic lock.
        TB.Open("select id_parcela, data_vencimento from ct_pag where valor_total = 100 and id_titulo = '" & titulo.PadLeft(9, "0"c) & "' order by id_parcela", Conexao, 2, 3)
        Do Until TB.EOF
            ' Each entry reads as parcel, then due day/month, for example 002 09/08.
            Parcelas.Add(TB.Fields("id_parcela").Value & " " & Format(TB.Fields("data_vencimento").Value, "dd/MM"))
            TB.MoveNext()
        Loop
    End Function

    <Fact>
    Public Sub Lancar_Varios_Titulos_A_Pagar_A_Cada_Tantos_Dias_Ou_Em_Dia_Fixo()
        Using d As New Dialogos
            ' Every 30 days from 10 July gives 10/07, then 10/07 + 30 = 09/08, then 09/08 + 30 =
            ' 08/09.
            Assert.Equal({"001 10/07", "002 09/08", "003 08/09"}, Parcelas("J3011", #7/10/2031#, "", "30"))
            Assert.Contains("Títulos lançados. Confira.", d.Textos)
            ' Fixed day 31 from 31 January falls back to the month's last day when the month is
            ' shorter, giving 28/02 and then 31/03 again.
            Assert.Equal({"001 31/01", "002 28/02", "003 31/03"}, Parcelas("J3017", #1/31/2031#, "31", ""))
        End Using
    End Sub

    <Fact>
    Public Sub Baixa_De_Varios_Titulos_A_Pagar_Debita_A_Conta()
        ' Two bills of 300, a month apart, both fall inside the search range.
        Titulo("ct_pag", "0000J3012", "001", "2031-07-10", 300)
        Titulo("ct_pag", "0000J3012", "002", "2031-08-10", 300)
        Forms.frm_menu.BaixaDeVáriosTítulosContasAPagarToolStripMenuItem.PerformClick()
        Dim f = Forms.frm_cad_baixa_varios_titulos_cp
        f.dt_data_inicial.Value = #7/1/2031#
        f.dt_data_final.Value = #8/31/2031#
        Digitar(f.txt_cliente_inicial, "J3F001")
        Digitar(f.txt_cliente_final, "J3F001")
        Digitar(f.cmb_conta_corrente, "J3CONTA")
        f.dt_data_pagamento.Value = #7/15/2031#
        f.bt_pesquisar.PerformClick()
        Assert.Equal({"001", "002"}, Coluna(f.dbg_cp, 1))
        ' Column 7 is the settle cell. Parcel 001 is paid on the chosen payment date, and J3CONTA
        ' drops to 1000 - 300 = 700, with the movement carrying the holder's name.
        Clicar(f.dbg_cp, "CellContentClick", 7, 0)
        Assert.Equal("Pago", Ler("status", "ct_pag where id_titulo = '0000J3012' and id_parcela = '001' and data_pagamento = '2031-07-15'"))
        Assert.Equal(700.0, Ler("saldo", "conta_corrente where id_conta = 'J3CONTA'"))
        Assert.Equal(700.0, Ler("saldo_atual", "movimento_conta_corrente where id_conta_corrente = 'J3CONTA' and valor_debito = 300 and nome_titular = 'TITULAR J3'"))
        ' Afterwards the grid lists only the bill that is still open.
        Assert.Equal({"002"}, Coluna(f.dbg_cp, 1))
        f.Close()
    End Sub

    ''' <summary>A click on a bill's supplier name settles nothing and debits nothing; only its Baixa cell does.</summary>
    <Fact>
    Public Sub Baixa_De_Varios_Titulos_A_Pagar_So_Pela_Celula_Baixa()
        Titulo("ct_pag", "0000J3018", "001", "2031-07-10", 300)
        Forms.frm_menu.BaixaDeVáriosTítulosContasAPagarToolStripMenuItem.PerformClick()
        Dim f = Forms.frm_cad_baixa_varios_titulos_cp
        f.dt_data_inicial.Value = #7/1/2031#
        f.dt_data_final.Value = #7/31/2031#
        Digitar(f.txt_cliente_inicial, "J3F001")
        Digitar(f.txt_cliente_final, "J3F001")
        Digitar(f.cmb_conta_corrente, "J3CONTA")
        f.bt_pesquisar.PerformClick()
        ' Column 3 holds the supplier's name; a click there must leave the bill open and the
        ' balance at 1000.
        Clicar(f.dbg_cp, "CellContentClick", 3, 0)
        Assert.Equal("Aberto", Ler("status", "ct_pag where id_titulo = '0000J3018'"))
        Assert.Equal(1000.0, Ler("saldo", "conta_corrente where id_conta = 'J3CONTA'"))
        f.Close()
    End Sub

    ''' <summary>Settling the last open bill of the range empties the grid: the paid row is not left there to be settled again.</summary>
    <Fact>
    Public Sub Baixa_De_Varios_Titulos_A_Pagar_Do_Ultimo_Esvazia_A_Grade()
        Titulo("ct_pag", "0000J3019", "001", "2031-09-10", 300)
        Forms.frm_menu.BaixaDeVáriosTítulosContasAPagarToolStripMenuItem.PerformClick()
        Dim f = Forms.frm_cad_baixa_varios_titulos_cp
        f.dt_data_inicial.Value = #9/1/2031#
        f.dt_data_final.Value = #9/30/2031#
        Digitar(f.txt_cliente_inicial, "J3F001")
        Digitar(f.txt_cliente_final, "J3F001")
        ' No account is typed here, and the test checks only the status and the grid.
        f.bt_pesquisar.PerformClick()
        Assert.Equal({"001"}, Coluna(f.dbg_cp, 1))
        Clicar(f.dbg_cp, "CellContentClick", 7, 0)
        Assert.Equal("Pago", Ler("status", "ct_pag where id_titulo = '0000J3019'"))
        ' The grid must be empty even though its single row was the one clicked.
        Assert.Empty(Coluna(f.dbg_cp, 1))
        f.Close()
    End Sub

    <Fact>
    Public Sub Pesquisa_Titulos_Do_Fornecedor()
        ' One bill is long overdue and one is due later. Both are open, 15 + 25 = 40, and only the
        ' earlier one, 15, counts as overdue; grid column 2 lists the parcels.
        Titulo("ct_pag", "0000J3013", "001", "2020-07-10", 15)
        Titulo("ct_pag", "0000J3013", "002", "2031-07-10", 25)
        Using d As New Dialogos
            Forms.frm_menu.PesquisaTitulosDoFornecedorToolStripMenuItem.PerformClick()
            Dim f = Forms.frm_pesq_conta_fornecedor
            Digitar(f.cmb_razao_social, "FORNECEDOR J3")
            f.cmb_status.Text = "Aberto"
            f.bt_pesquisar.PerformClick()
            Assert.Equal({"001", "002"}, Coluna(f.dbg_pesquisa, 2))
            Assert.Equal({"2", "40,00", "1", "15,00"}, {f.txt_quantidade_titulos_aberto.Text, f.txt_valor_titulos_aberto.Text, f.txt_quantidade_titulos_vencidos.Text, f.txt_valor_titulos_vencidos.Text})
            f.Close()
        End Using
    End Sub

    ''' <summary>A search that finds no bill after one that found some shows zero totals, not the earlier ones.</summary>
    <Fact>
    Public Sub Pesquisa_Titulos_Do_Fornecedor_Sem_Titulos_Zera_Os_Totais()
        Titulo("ct_pag", "0000J3015", "001", "2020-07-10", 15)
        Using d As New Dialogos
            Forms.frm_menu.PesquisaTitulosDoFornecedorToolStripMenuItem.PerformClick()
            Dim f = Forms.frm_pesq_conta_fornecedor
            Digitar(f.cmb_razao_social, "FORNECEDOR J3")
            f.cmb_status.Text = "Aberto"
            f.bt_pesquisar.PerformClick()
            Assert.Equal({"1", "15,00"}, {f.txt_quantidade_titulos_aberto.Text, f.txt_valor_titulos_aberto.Text})
            ' Switching to Pago finds nothing for this supplier, so every total must be reset to
            ' zero.
            f.cmb_status.Text = "Pago"
            f.bt_pesquisar.PerformClick()
            Assert.Empty(Coluna(f.dbg_pesquisa, 2))
            Assert.Equal({"0", "0,00", "0", "0,00"}, {f.txt_quantidade_titulos_aberto.Text, f.txt_valor_titulos_aberto.Text, f.txt_quantidade_titulos_vencidos.Text, f.txt_valor_titulos_vencidos.Text})
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Agenda_Financeira_Baixa_O_Titulo_Pelo_Contas_A_Pagar()
        Titulo("ct_pag", "0000J3014", "001", "2031-07-10", 90)
        Using d As New Dialogos
            ' The menu is reopened with vTipo_Agenda set to Financeiro, after which the financial
            ' agenda form is used without being opened here. The flag is cleared at once so that
            ' later menu openings in the test do not show the agenda.
            Forms.frm_menu.Close()
            vTipo_Agenda = "Financeiro"
            Forms.frm_menu.Show()
            vTipo_Agenda = ""
            Dim a = Forms.frm_agenda_financeiro
            a.Dt_Data_Inicial.Value = #7/9/2031#
            a.Dt_Data_Final.Value = #7/11/2031#
            ' Button1 searches 9 to 11 July. The row is found by title in column 0, because other
            ' data may fall in the same range, and column 3 shows its value.
            a.Button1.PerformClick()
            Dim linha As Integer = Array.IndexOf(Coluna(a.dbg_agenda, 0), "0000J3014")
            Assert.Equal("90,00", a.dbg_agenda(3, linha).Value)
            ' The double click opens the payables form on that bill. Supplier id and name are
            ' retyped with their own text so that the bill loads with its 90,00.
            Clicar(a.dbg_agenda, "CellContentDoubleClick", 0, linha)
            Dim f = Forms.frm_cad_ct_pagar
            Digitar(f.txt_id_fornecedor, f.txt_id_fornecedor.Text)
            Digitar(f.cmb_razao_social, f.cmb_razao_social.Text)
            Assert.Equal("90,00", f.txt_valor_total.Text)
            f.bt_baixar.PerformClick()
            Assert.Equal("Pago", Ler("status", "ct_pag where id_titulo = '0000J3014'"))
            ' Once paid, the title is no longer listed on the agenda.
            Assert.DoesNotContain("0000J3014", Coluna(a.dbg_agenda, 0))
            a.Close()
        End Using
    End Sub

    ''' <summary>A title answered on the financial agenda, then "Produto comprado" with no requisition picked: no requisition is marked bought and no note is logged.</summary>
    <Fact>
    Public Sub Agenda_Financeira_Produto_Comprado_Sem_Requisicao_Nao_Marca_Nada()
        Titulo("ct_pag", "0000J3016", "001", "2031-07-10", 90)
        ' An open requisition that is never picked on the agenda.
        Conexao.Execute("insert into requisicao_compra_b (id_ambiente, id_venda, produto_comprado, descricao) values ('6', '0000J3RQ', 'Nao', 'REQUISICAO J3')")
        Using d As New Dialogos
            Forms.frm_menu.Close()
            vTipo_Agenda = "Financeiro"
            Forms.frm_menu.Show()
            vTipo_Agenda = ""
            Dim a = Forms.frm_agenda_financeiro
            a.Dt_Data_Inicial.Value = #7/9/2031#
            a.Dt_Data_Final.Value = #7/11/2031#
            a.Button1.PerformClick()
            Clicar(a.dbg_agenda, "CellContentDoubleClick", 0, Array.IndexOf(Coluna(a.dbg_agenda, 0), "0000J3016"))
            a.bt_produto_comprado.PerformClick()
            Assert.Equal("Nao", Ler("produto_comprado", "requisicao_compra_b where id_venda = '0000J3RQ'"))
            ' Ler gives null when no row matches, so this checks that no anotacao row exists under
            ' the supplier's code.
            Assert.Null(Ler("1", "anotacao where id_venda = 'J3F001'"))
            a.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Pesquisa_Titulos_Da_Agenda_Pela_Data()
        Titulo("ct_rec", "0000J3015", "001", "2031-07-17", 33)
        ' The client gets an e-mail so that the search can show it in column 6, beside the name
        ' and the value.
        Conexao.Execute("update cliente set e_mail = 'j3@cliente.example' where id_cliente = 'J3C001'")
        Dim f = Forms.frm_pesq_tit_agenda
        f.Show()
        f.dt_data_vencimento.Value = #7/17/2031#
        f.bt_pesquisar.PerformClick()
        ' The row is found by title in column 1 because other titles due on the same day may also
        ' be listed.
        Dim linha As Integer = Array.IndexOf(Coluna(f.dbg_pesquisa, 1), "0000J3015")
        Assert.Equal({"CLIENTE J3", "33,00", "j3@cliente.example"}, {f.dbg_pesquisa(4, linha).Value, f.dbg_pesquisa(5, linha).Value, f.dbg_pesquisa(6, linha).Value})
        f.Close()
    End Sub

    <Fact>
    Public Sub Telas_Financeiras_Recusam_O_Que_Falta()
        Titulo("ct_pag", "0000J3016", "001", "2031-07-10", 10)
        Using d As New Dialogos
            ' Saving a receivable without a cost centre gives the first message and stores no row.
            Dim r = Titulo_A_Receber("1")
            Digitar(r.txt_id_cliente, "J3C001")
            Digitar(r.txt_valor_principal, "10")
            r.bt_salvar.PerformClick()
            r.Close()
            ' The series is refused because the planted 0000J3016 already exists for this
            ' supplier, so the count stays at 1.
            Forms.frm_menu.LançarVáriosTítulosToolStripMenuItem.PerformClick()
            Dim p = Forms.frm_cad_ct_pagar
            Digitar(p.txt_id_titulo, "J3016")
            Digitar(p.txt_id_parcela, "1")
            Digitar(p.txt_parcela_2, "2")
            Digitar(p.txt_id_fornecedor, "J3F001")
            p.bt_salvar.PerformClick()
            p.Close()
            ' An empty movement posting gives the third message. The three messages must appear in
            ' this order, with no others.
            Movimento().bt_salvar.PerformClick()
            Assert.Equal({"Informar o centro de custo.", "Já existem lançamentos com este titulo para o fornecedor.", "Faltam dados."}, d.Textos)
            Assert.Null(Ler("1", "ct_rec where id_titulo = '0000J3001'"))
            Assert.Equal(1, Ler("count(*)", "ct_pag where id_titulo = '0000J3016'"))
            Forms.frm_cad_movimento_cc.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Ajuste_De_Saldos_Encadeia_Pela_Data_Do_Lancamento()
        ' A fixed account number is used and cleared before and after the test, so the adjustment
        ' works on known rows only.
        Dim conta As String = "movimento_conta_corrente where id_conta_corrente = '130003597'"
        Conexao.Execute("delete from " & conta)
        ' The two movements are inserted out of date order: a 100 debit on the 20th, then a 50
        ' credit on the 5th.
        Conexao.Execute("insert into movimento_conta_corrente (id_conta_corrente, data_lancamento, valor_debito, valor_credito) values ('130003597', '2031-07-20', 100, 0), ('130003597', '2031-07-05', 0, 50)")
        Dim f As New frm_atualiza_sistema
        f.Show()
        ' The three adjustment buttons are pressed in this order.
        f.Button10.PerformClick()
        f.Button11.PerformClick()
        f.Button12.PerformClick()
        f.Close()
        ' Balances chain by data_lancamento, not by insertion order. The 5th's saldo_atual becomes
        ' the 20th's saldo_anterior, and the 100 debit lowers it by exactly 100. Precision 2
        ' compares the values rounded to two decimals.
        Assert.Equal(-13700.69, CDbl(Ler("saldo_atual", conta & " and data_lancamento = '2031-07-05'")), 2)
        Assert.Equal(-13700.69, CDbl(Ler("saldo_anterior", conta & " and data_lancamento = '2031-07-20'")), 2)
        Assert.Equal(-13800.69, CDbl(Ler("saldo_atual", conta & " and data_lancamento = '2031-07-20'")), 2)
        Conexao.Execute("delete from " & conta)
    End Sub
End Class
