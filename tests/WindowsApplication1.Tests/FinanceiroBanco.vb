''' <summary>Bank control: current-account postings (one bill or many), cheques cleared and returned, the movement tool.</summary>
Partial Public Class Financeiro

    ''' <summary>Opens the current-account posting screen from the menu on account J3CONTA.</summary>
    Private Function Movimento() As WindowsApplication1.frm_cad_movimento_cc
        Forms.frm_menu.LançamentoEmContaCorrenteToolStripMenuItem.PerformClick()
        Dim f = Forms.frm_cad_movimento_cc
        ' Typing the account fills the holder and balance boxes, which the first posting test
        ' reads as TITULAR J3 and 1000,00.
        Digitar(f.cmb_conta_corrente, "J3CONTA")
        Return f
    End Function

    <Fact>
    Public Sub Lancamento_Em_Conta_Corrente_Paga_E_Recebe_O_Titulo()
        Titulo("ct_pag", "0000J3020", "001", "2031-07-10", 120)
        Titulo("ct_rec", "0000J3020", "001", "2031-07-10", 45)
        Using d As New Dialogos
            Dim f = Movimento()
            Assert.Equal({"TITULAR J3", "1000,00"}, {f.lbl_titular.Text, f.txt_saldo.Text})
            f.dt_data_lancamento.Value = #7/10/2031#
            f.dt_data_vencimento.Value = #7/10/2031#
            ' The short key J3020 and parcel 1 match the planted 0000J3020/001. With supplier
            ' J3F001 the payable loads: value 120, D side and its cost centre.
            Digitar(f.txt_id_titulo, "J3020")
            Digitar(f.txt_id_parcela, "1")
            Digitar(f.txt_id_fornecedor, "J3F001")
            Assert.Equal({"120,00", "D", "CENTRO J3"}, {f.txt_valor_movimento.Text, f.lbl_dc.Text, f.cmb_descricao_ccusto.Text})
            ' An empty complement is saved as the history and accounting account descriptions
            ' joined by " - ", which the movement query below looks for.
            Digitar(f.txt_complemento, "")
            f.bt_salvar.PerformClick()
            ' A debit of 120 on a balance of 1000 gives 880, stored on the account and as the
            ' movement's saldo_atual; the bill is paid on the posting date.
            Assert.Equal(880.0, Ler("saldo", "conta_corrente where id_conta = 'J3CONTA'"))
            Assert.Equal(880.0, Ler("saldo_atual", "movimento_conta_corrente where id_conta_corrente = 'J3CONTA' and valor_debito = 120 and complemento = 'DESPESA J3 - CONTA J3'"))
            Assert.Equal("Pago", Ler("status", "ct_pag where id_titulo = '0000J3020' and data_pagamento = '2031-07-10'"))

            ' With the supplier cleared, the same title and parcel find the receivable instead: 45
            ' on the C side.
            Digitar(f.cmb_conta_corrente, "J3CONTA")
            Digitar(f.txt_id_titulo, "J3020")
            Digitar(f.txt_id_parcela, "1")
            Digitar(f.txt_id_fornecedor, "")
            Assert.Equal({"45,00", "C"}, {f.txt_valor_movimento.Text, f.lbl_dc.Text})
            f.bt_salvar.PerformClick()
            ' The credit brings 880 back up to 880 + 45 = 925.
            Assert.Equal(925.0, Ler("saldo", "conta_corrente where id_conta = 'J3CONTA'"))
            Assert.Equal("Pago", Ler("status", "ct_rec where id_titulo = '0000J3020'"))
            f.Close()
        End Using
    End Sub

    ''' <summary>The account is changed and saved before its box is left: the posting goes on the new account's own balance.</summary>
    <Fact>
    Public Sub Lancamento_Na_Conta_Trocada_Sem_Sair_Do_Campo()
        ' A second account, with balance 500, is the target of the switch.
        Conexao.Execute("insert into conta_corrente (id_conta, nome_titular, descricao_banco, saldo) values ('J3CONTB', 'TITULAR J3 B', 'BANCO J3', 500)")
        Using d As New Dialogos
            Dim f = Movimento()
            Digitar(f.cmb_historico, "DESPESA J3")
            Digitar(f.cmb_conta_contabil, "CONTA J3")
            Digitar(f.cmb_descricao_ccusto, "CENTRO J3")
            Digitar(f.txt_valor_movimento, "100")
            ' The account is set through Text rather than Digitar, so the box is never left before
            ' saving.
            f.cmb_conta_corrente.Text = "J3CONTB"
            f.bt_salvar.PerformClick()
            f.Close()
        End Using
        ' Only J3CONTB moves, 500 - 100 = 400, while J3CONTA keeps its 1000.
        Assert.Equal({400.0, 1000.0}, {Ler("saldo", "conta_corrente where id_conta = 'J3CONTB'"), Ler("saldo", "conta_corrente where id_conta = 'J3CONTA'")})
    End Sub

    <Fact>
    Public Sub Acumulo_De_Contas_A_Pagar_Baixa_E_Debita_Cada_Titulo()
        Titulo("ct_pag", "0000J3021", "001", "2031-07-10", 100)
        Titulo("ct_pag", "0000J3021", "002", "2031-07-10", 150)
        Using d As New Dialogos
            Dim m = Movimento()
            ' The 300 typed on the movement screen is the amount the accumulated bills are
            ' measured against.
            Digitar(m.txt_valor_movimento, "300")
            m.bt_cad_acumulo_cp.PerformClick()
            Dim f = Forms.frm_cad_acumulo_cp
            ' Each parcel is added by typing its key, giving a sum of 100 + 150 = 250 and a
            ' difference of 300 - 250 = 50.
            For Each parcela In {"1", "2"}
                Digitar(f.txt_id_titulo, "J3021")
                Digitar(f.txt_id_parcela, parcela)
                Digitar(f.txt_id_fornecedor, "J3F001")
            Next
            Assert.Equal({"250,00", "50,00"}, {f.txt_soma_titulos.Text, f.txt_diferenca.Text})
            f.bt_baixar.PerformClick()
            ' The bills are debited one at a time in parcel order, 1000 - 100 = 900 and then 900 -
            ' 150 = 750, so parcel 002's movement starts from 900.
            Assert.Equal(2, Ler("count(*)", "ct_pag where id_titulo = '0000J3021' and status = 'Pago'"))
            Assert.Equal(750.0, Ler("saldo", "conta_corrente where id_conta = 'J3CONTA'"))
            Assert.Equal(750.0, Ler("saldo_atual", "movimento_conta_corrente where id_conta_corrente = 'J3CONTA' and id_parcela = '002' and saldo_anterior = 900"))
            m.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Cheque_Compensado_Uma_Vez()
        ' The cheque is planted uncompensated; its number is the padded form of the J3CH1 typed
        ' below.
        Conexao.Execute("insert into movimento_conta_corrente (id_conta_corrente, numero_cheque, cheque_compensado, valor_debito) values ('J3CONTA', '0000J3CH1', 'Nao', 10)")
        Using d As New Dialogos
            ' The screen runs twice. The first save marks the cheque Sim without a message, the
            ' second shows only the single message asserted after the loop, and the flag stays
            ' Sim.
            For vez As Integer = 1 To 2
                Forms.frm_menu.LançamentoDeChequesCompensadosToolStripMenuItem.PerformClick()
                Dim f = Forms.frm_cad_cheque_compesado
                Digitar(f.cmb_conta_corrente, "J3CONTA")
                Digitar(f.txt_id_titulo, "J3CH1")
                f.bt_salvar.PerformClick()
                Assert.Equal("Sim", Ler("cheque_compensado", "movimento_conta_corrente where numero_cheque = '0000J3CH1'"))
            Next
            Assert.Equal({"Este cheque já foi compensado."}, d.Textos)
            Forms.frm_cad_cheque_compesado.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Cheque_Sem_Fundo_Grava_E_Lista_Pelo_Documento()
        Using d As New Dialogos
            Forms.frm_menu.CadastroDeChequeSemFundoToolStripMenuItem.PerformClick()
            Dim f = Forms.frm_cad_cheque_devolvido
            ' With only the document set, saving is refused because the amount is missing.
            f.txt_cnpj.Text = "111.222.333-J3"
            f.bt_salvar.PerformClick()
            Assert.Equal({"Informe o valor do cheque a ser lançado."}, d.Textos)
            Digitar(f.txt_valor, "45,9")
            f.txt_observacao.Text = "SEM FUNDO"
            f.dt_data.Value = #7/10/2031#
            f.bt_salvar.PerformClick()
            ' Typing the document lists its saved cheques. The first row shows the document, the
            ' value formatted as 45,90, the date as dd/MM/yyyy and the note.
            Digitar(f.txt_cnpj, "111.222.333-J3")
            Assert.Equal({"111.222.333-J3", "45,90", "10/07/2031", "SEM FUNDO"}, Enumerable.Range(0, 4).Select(Function(c) CStr(f.dbg_cheque_devolvido(c, 0).Value)))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Ferramenta_Do_Movimento_Exclui_E_Refaz_Os_Saldos()
        ' Three chained movements on the account: 1000 + 100 = 1100, 1100 - 40 = 1060, 1060 - 10 =
        ' 1050. Grid column 6 shows saldo_atual.
        For Each v In {"100, 0, 1000, 1100", "0, 40, 1100, 1060", "0, 10, 1060, 1050"}
            Conexao.Execute("insert into movimento_conta_corrente (id_conta_corrente, data_lancamento, valor_credito, valor_debito, saldo_anterior, saldo_atual) values ('J3CONTA', '2031-07-10', " & v & ")")
        Next
        Using d As New Dialogos
            Dim f As New WindowsApplication1.frm_cad_movimento_cc_ferramenta
            f.Show()
            f.cmb_conta_corrente.SelectedItem = "J3CONTA"
            f.dt_data_inicial.Value = #7/10/2031#
            f.dt_data_final.Value = #7/10/2031#
            f.bt_pesquisar.PerformClick()
            Assert.Equal({"1100,00", "1060,00", "1050,00"}, Coluna(f.dbg_movimento_cc, 6))
            ' A double click picks the row for deletion. Removing the 40 debit recomputes the next
            ' row from 1100, giving 1100 - 10 = 1090, both in the grid and in the table.
            Clicar(f.dbg_movimento_cc, "CellContentDoubleClick", 0, 1)
            f.bt_excluir.PerformClick()
            Assert.Equal({"1100,00", "1090,00"}, Coluna(f.dbg_movimento_cc, 6))
            Assert.Equal(1090.0, Ler("saldo_atual", "movimento_conta_corrente where id_conta_corrente = 'J3CONTA' and valor_debito = 10"))
            ' Removing the 100 credit as well leaves the 10 debit alone at 1090 - 100 = 990.
            Clicar(f.dbg_movimento_cc, "CellContentDoubleClick", 0, 0)
            f.bt_excluir.PerformClick()
            Assert.Equal({"990,00"}, Coluna(f.dbg_movimento_cc, 6))
            f.Close()
        End Using
    End Sub
End Class
