' Drives the supplier and banking registration forms end to end against the database. Each test
' first removes leftover rows by a fixed code or a name prefix, then fills a form, saves it and
' reads the row back with Ler. It then finds the row through a search screen, changes it and
' deletes it. The tests rely on a search screen's choice followed by Sair on the form's code field
' to load the record before they assert field values. Steps that raise messages run inside
' Dialogos scopes, and a test reads that scope's Textos to assert a validation text.
Imports System.Windows.Forms

''' <summary>Suppliers (Contas a Pagar menu) and the banking registrations (Controle Bancário menu).</summary>
Public Class CadastrosFinanceiro
    Inherits Tela

    ''' <summary>A new supplier under the code typed; both search screens find it.</summary>
    <Fact>
    Public Sub Fornecedor()
        Menu(Function(m) m.CadastroManutençãoDeFornecedorToolStripMenuItem)
        ' The cleanup matches by name prefix so it also removes a 'FORNECEDOR J1 B' row left
        ' behind when an earlier run stopped after the rename.
        Conexao.Execute("delete from fornecedor where razao_social like 'FORNECEDOR J1%'")
        Dim f = Forms.frm_cad_forn
        Using New Dialogos
            f.txt_codigo.Text = "909871"
            Sair(f.txt_codigo)
            f.txt_razao_social.Text = "FORNECEDOR J1"
            f.txt_cnpj.Text = "90987000000190"
            f.bt_salvar.PerformClick()
            Const codigo As String = "909871"
            ' The code typed in txt_codigo is stored unchanged as id_fornecedor, so the row is
            ' read back under '909871'.
            Assert.Equal("FORNECEDOR J1", Ler("razao_social", "fornecedor where id_fornecedor = '909871'"))
            Menu(Function(m) m.PesquisaFornecedorToolStripMenuItem)
            Dim q = Forms.frm_pesq_fornecedor
            ' frm_pesq_fornecedor searches by the type picked in cmb_tipo_pesquisa, and its first
            ' grid row holds the code in column 0 and the name in column 1.
            q.cmb_tipo_pesquisa.Text = "CNPJ"
            q.txt_pesquisa.Text = "90987000000190"
            q.bt_pesquisa.PerformClick()
            Assert.Equal({codigo, "FORNECEDOR J1"}, {q.dbg_pesquisa(0, 0).Value, q.dbg_pesquisa(1, 0).Value})
            q.Close()
            ' frm_pesq_forn is a second supplier search, by name. Choosing its row and then
            ' leaving f.txt_codigo loads the supplier back into the registration form, which the
            ' CNPJ assertion checks.
            Dim p = Forms.frm_pesq_forn
            p.Show()
            p.txt_pesquisa.Text = "FORNECEDOR J1"
            Sair(p.txt_pesquisa)
            Escolher(p.dbg_fornecedor, codigo)
            Sair(f.txt_codigo)
            Assert.Equal("90987000000190", f.txt_cnpj.Text)
            f.txt_razao_social.Text = "FORNECEDOR J1 B"
            f.bt_salvar.PerformClick()
            Assert.Equal("FORNECEDOR J1 B", Ler("razao_social", "fornecedor where id_fornecedor = '" & codigo & "'"))
            ' The code is typed again before Excluir. The following assertion expects Ler to give
            ' Nothing once the row is gone.
            f.txt_codigo.Text = codigo
            f.bt_excluir.PerformClick()
            Assert.Null(Ler("1", "fornecedor where id_fornecedor = '" & codigo & "'"))
        End Using
        f.Close()
    End Sub

    ''' <summary>The supplier search by address finds a supplier from the start of its street.</summary>
    <Fact>
    Public Sub Fornecedor_Por_Endereco()
        Menu()
        Conexao.Execute("delete from fornecedor where id_fornecedor = '909872'")
        Conexao.Execute("insert into fornecedor (id_fornecedor, razao_social, endereco) values ('909872', 'FORNECEDOR J2', 'RUA DAS ACACIAS J2, 100')")
        Dim q = Forms.frm_pesq_fornecedor
        q.Show()
        q.cmb_tipo_pesquisa.Text = "Endereco"
        q.txt_pesquisa.Text = "RUA DAS ACACIAS J2"
        q.bt_pesquisa.PerformClick()
        Assert.Equal({"909872", "FORNECEDOR J2"}, {q.dbg_pesquisa(0, 0).Value, q.dbg_pesquisa(1, 0).Value})
        q.Close()
        Conexao.Execute("delete from fornecedor where id_fornecedor = '909872'")
    End Sub

    ''' <summary>
    ''' Bank registration. A description typed in lower case is stored upper case, so 'banco j1'
    ''' leaving txt_descricao_banco is saved as 'BANCO J1'.
    ''' </summary>
    <Fact>
    Public Sub Banco()
        Menu(Function(m) m.BancoToolStripMenuItem)
        Conexao.Execute("delete from banco where id_banco = 'J19'")
        Dim f = Forms.frm_cad_banco
        Using New Dialogos
            f.txt_id_banco.Text = "J19"
            Sair(f.txt_id_banco)
            f.txt_descricao_banco.Text = "banco j1"
            Sair(f.txt_descricao_banco)
            f.txt_carencia.Text = "2"
            f.bt_salvar.PerformClick()
            Assert.Equal("BANCO J1", Ler("descricao_banco", "banco where id_banco = 'J19'"))
            Dim p = Forms.frm_pesq_banco
            p.Show()
            ' The bank search picks its row through the CellContentDoubleClick event. Leaving
            ' txt_id_banco then reloads the bank, and carencia '2' shows the values came from the
            ' saved row.
            Escolher(p.dbg_pesquisa, "J19", "CellContentDoubleClick")
            Sair(f.txt_id_banco)
            Assert.Equal("2", f.txt_carencia.Text)
            f.txt_dias_cartorio.Text = "5"
            f.bt_salvar.PerformClick()
            ' ToString lets the stored dias_cartorio be compared with the text '5'.
            Assert.Equal("5", Ler("dias_cartorio", "banco where id_banco = 'J19'").ToString)
            f.txt_id_banco.Text = "J19"
            f.bt_excluir.PerformClick()
        End Using
        Assert.Null(Ler("1", "banco where id_banco = 'J19'"))
        f.Close()
    End Sub

    ''' <summary>The account is chosen from the screen's own list of accounts; the balance plus the limit is shown.</summary>
    <Fact>
    Public Sub Conta_Corrente()
        Menu()
        ' The account and bank 'J19' are removed first, and the bank is then re-inserted with
        ' description 'BANCO J1', so the bank combo can turn that description into id_banco 'J19'.
        Conexao.Execute("delete from conta_corrente where id_conta = 'J1-987'")
        Conexao.Execute("delete from banco where id_banco = 'J19'")
        Conexao.Execute("insert into banco (id_banco, descricao_banco) values ('J19', 'BANCO J1')")
        ' The form is opened only after the bank row exists.
        Menu(Function(m) m.ContaCorrenteToolStripMenuItem)
        Dim f = Forms.frm_cad_conta_corrente
        Using New Dialogos
            f.cmb_id_conta.Text = "J1-987"
            Sair(f.cmb_id_conta)
            f.txt_nome_titular.Text = "TITULAR J1"
            f.cmb_descricao_banco.Text = "BANCO J1"
            Sair(f.cmb_descricao_banco)
            f.txt_saldo.Text = "100"
            Sair(f.txt_saldo)
            f.txt_limite.Text = "50"
            Sair(f.txt_limite)
            ' Leaving txt_saldo and txt_limite fills the sum with two decimals and a comma: 100 +
            ' 50 gives '150,00'.
            Assert.Equal("150,00", f.txt_saldo_mais_limite.Text)
            f.bt_salvar.PerformClick()
            ' The where clause also tests saldo 100 and limite 50, so the read succeeds only if
            ' the numbers were stored along with bank J19.
            Assert.Equal("J19", Ler("id_banco", "conta_corrente where id_conta = 'J1-987' and saldo = 100 and limite = 50"))
            ' After the save the new account is expected in cmb_id_conta's list. Choosing it and
            ' leaving the combo reloads the holder name.
            Assert.True(f.cmb_id_conta.Items.Contains("J1-987"))
            f.cmb_id_conta.Text = "J1-987"
            Sair(f.cmb_id_conta)
            Assert.Equal("TITULAR J1", f.txt_nome_titular.Text)
            f.txt_limite.Text = "80"
            Sair(f.txt_limite)
            f.bt_salvar.PerformClick()
            ' CDbl makes the check hold whatever numeric type the limite column returns.
            Assert.Equal(80.0, CDbl(Ler("limite", "conta_corrente where id_conta = 'J1-987'")))
            f.cmb_id_conta.Text = "J1-987"
            f.bt_excluir.PerformClick()
        End Using
        Assert.Null(Ler("1", "conta_corrente where id_conta = 'J1-987'"))
        ' The bank this test inserted is removed once the account row is gone.
        Conexao.Execute("delete from banco where id_banco = 'J19'")
        f.Close()
    End Sub

    ''' <summary>Conta de resultado (historico_conta): D or C is required.</summary>
    <Fact>
    Public Sub Historico_De_Conta()
        Menu(Function(m) m.HistóricoDeContaToolStripMenuItem)
        ' The prefix match also clears rows left by an earlier run.
        Conexao.Execute("delete from historico_conta where descricao_historico like 'HISTORICO J1%'")
        Dim f = Forms.frm_cad_historico_conta
        Using d As New Dialogos
            f.txt_descricao_historico.Text = "historico j1"
            Sair(f.txt_descricao_historico)
            ' The first save has no D or C chosen, so the validation text must be among d.Textos.
            f.bt_salvar.PerformClick()
            Assert.Contains("Informe se a conta é Debito ou Crédito.", d.Textos)
            f.cmb_dc.Text = "D"
            f.bt_salvar.PerformClick()
            ' The id is generated on save rather than typed, so it is looked up by the upper-cased
            ' description together with 'D'.
            Dim codigo As String = Ler("id_historico_conta", "historico_conta where descricao_historico = 'HISTORICO J1' and d_c = 'D'")
            Dim p = Forms.frm_pesq_conta_historico
            p.Show()
            Escolher(p.dbg_historico_conta, codigo, "CellContentDoubleClick")
            ' Leaving f.txt_id_historico after the search choice loads the saved history into the
            ' form.
            Sair(f.txt_id_historico)
            Assert.Equal("HISTORICO J1", f.txt_descricao_historico.Text)
            f.cmb_dc.Text = "C"
            f.bt_salvar.PerformClick()
            Assert.Equal("C", Ler("d_c", "historico_conta where id_historico_conta = '" & codigo & "'"))
            f.txt_id_historico.Text = codigo
            f.bt_excluir.PerformClick()
            Assert.Null(Ler("1", "historico_conta where id_historico_conta = '" & codigo & "'"))
        End Using
        f.Close()
    End Sub

    ''' <summary>
    ''' Ledger account tied to a history row. History '909870' is inserted before the form is opened
    ''' from the menu, then picked by its description in cmb_descricao_historico_conta. The saved
    ''' row must carry it as id_historico_conta.
    ''' </summary>
    <Fact>
    Public Sub Conta_Contabil()
        Menu()
        Conexao.Execute("delete from historico_conta where id_historico_conta = '909870'")
        Conexao.Execute("insert into historico_conta (id_historico_conta, descricao_historico, d_c) values ('909870', 'HISTORICO CONTABIL J1', 'D')")
        Conexao.Execute("delete from conta_contabil where descricao_conta_contabil like 'CONTA J1%'")
        Menu(Function(m) m.ContaContábilToolStripMenuItem)
        Dim f = Forms.frm_cad_conta_contabil
        Using New Dialogos
            f.txt_descricao_conta_contabil.Text = "CONTA J1"
            f.cmb_descricao_historico_conta.Text = "HISTORICO CONTABIL J1"
            Sair(f.cmb_descricao_historico_conta)
            f.cmb_conta_de_juro.Text = "Nao"
            f.cmb_sim_nao.Text = "Sim"
            f.bt_salvar.PerformClick()
            ' The id is generated, so it is found by the description plus the history id '909870'.
            Dim codigo As String = Ler("id_conta_contabil", "conta_contabil where descricao_conta_contabil = 'CONTA J1' and id_historico_conta = '909870'")
            Dim p = Forms.frm_pesq_conta_contabil
            p.Show()
            Escolher(p.dbg_conta_contabil, codigo, "CellContentDoubleClick")
            Sair(f.txt_id_conta_contabil)
            Assert.Equal("Sim", f.cmb_sim_nao.Text)
            f.cmb_conta_de_juro.Text = "Sim"
            f.bt_salvar.PerformClick()
            ' conta_de_juro is stored as the combo text itself, 'Sim'.
            Assert.Equal("Sim", Ler("conta_de_juro", "conta_contabil where id_conta_contabil = '" & codigo & "'"))
            f.txt_id_conta_contabil.Text = codigo
            f.bt_excluir.PerformClick()
            Assert.Null(Ler("1", "conta_contabil where id_conta_contabil = '" & codigo & "'"))
        End Using
        ' The fixed history row is removed after the ledger account is deleted.
        Conexao.Execute("delete from historico_conta where id_historico_conta = '909870'")
        f.Close()
    End Sub
End Class
