' Tests for the client screens of the Contas à Receber menu: registration, status, credit,
' collections and search. Each test starts from Tela's fresh state, opens its screen through Menu,
' puts its rows in by SQL, drives the screen with Sair, Escolher and button clicks, checks the
' database with Ler and deletes what it created. Most tests share client 909870 from
' Cliente_De_Teste. Menu is called before any SQL, because when the menu is not open it closes the
' connection and logs in again.
Imports System.Windows.Forms

''' <summary>Contas à Receber menu: the client registration and the screens that work on a client (status, credit, collections, search).</summary>
Public Class CadastrosClientes
    Inherits Tela

    ''' <summary>A client of these tests, put straight in the table: code 909870, CPF 90987000000.</summary>
    Private Shared Sub Cliente_De_Teste()
        ' Menu comes first: when it has to log in it closes Conexao, and the statements below need
        ' the connection the login opens.
        Menu()
        Conexao.Execute("delete from cliente where id_cliente = '909870'")
        Conexao.Execute("insert into cliente (id_cliente, razao_social, cnpj, cidade, status_cliente) values ('909870', 'CLIENTE J1 TESTE', '90987000000', 'SANTOS', 'Ativo')")
    End Sub

    ''' <summary>A new client takes the next code; one under 18 or without a CPF is refused with the program's message. Leaving the country box keeps the state.</summary>
    <Fact>
    Public Sub Cliente()
        Menu(Function(m) m.CadastroManutençãoDeClienteToolStripMenuItem)
        Conexao.Execute("delete from cliente where razao_social like 'CLIENTE J1 NOVO%'")
        Dim f = Forms.frm_cad_cliente
        Using d As New Dialogos
            f.txt_razao_social.Text = "CLIENTE J1 NOVO"
            f.txt_email.Text = "j1@cliente.example"
            ' Seventeen years ago makes the client a minor, so the save is refused; the next save,
            ' with a valid birth date but no CPF, is refused for the CPF.
            f.dt_data_nascimento.Value = Today.AddYears(-17)
            f.txt_cnpj.Text = "90987000001"
            f.bt_salvar.PerformClick()
            Assert.Contains("Cliente menor de idade. Informe uma data correta.", d.Textos)
            f.dt_data_nascimento.Value = #5/10/1980#
            f.txt_cnpj.Text = ""
            f.bt_salvar.PerformClick()
            Assert.Contains("Obrigatório informar o cpf do cliente.", d.Textos)
            f.txt_cnpj.Text = "90987000001"
            f.bt_salvar.PerformClick()
            Dim codigo As String = Ler("id_cliente", "cliente where razao_social = 'CLIENTE J1 NOVO' and data_nascimento = '1980-05-10'")
            Dim p = Forms.frm_pesq_cliente_cadastro
            vNome_Formulario = ""
            p.Show()
            p.txt_pesquisa.Text = "CLIENTE J1 NOVO"
            ' Leaving the search box runs the search, and Escolher double-clicks the cell holding
            ' the new code.
            Sair(p.txt_pesquisa)
            Escolher(p.dbg_cliente, codigo, "CellContentDoubleClick")
            ' Leaving the code box loads the chosen client into the registration screen, as the
            ' CPF shown proves.
            Sair(f.txt_id_cliente)
            Assert.Equal("90987000001", f.txt_cnpj.Text)
            f.cmb_uf.Text = "RJ"
            ' The state is set and the country box left; the state must still read "RJ"
            ' afterwards.
            Sair(f.cmb_pais)
            Assert.Equal("RJ", f.cmb_uf.Text)
            f.txt_razao_social.Text = "CLIENTE J1 NOVO B"
            f.bt_salvar.PerformClick()
            Assert.Equal("CLIENTE J1 NOVO B", Ler("razao_social", "cliente where id_cliente = '" & codigo & "'"))
            f.txt_id_cliente.Text = codigo
            f.bt_excluir.PerformClick()
            ' Ler gives Nothing when no row matches, so Null proves the client was deleted.
            Assert.Null(Ler("1", "cliente where id_cliente = '" & codigo & "'"))
        End Using
        f.Close()
    End Sub

    ''' <summary>Another workstation's new client is being written (its insert not yet committed) while this one saves a new client: each keeps a code of its own.</summary>
    <Fact>
    Public Sub Clientes_Novos_De_Duas_Estacoes_Tem_Codigos_Diferentes()
        Menu(Function(m) m.CadastroManutençãoDeClienteToolStripMenuItem)
        Conexao.Execute("delete from cliente where razao_social like 'CLIENTE J1 ESTACAO%'")
        Dim outra As New ADODB.Connection
        ' A second connection plays the other workstation: in an open transaction it inserts the
        ' next code, max plus one padded to six digits, and leaves it uncommitted.
        outra.Open(Conexao.ConnectionString)
        outra.Execute("start transaction")
        outra.Execute("insert into cliente (id_cliente, razao_social, cnpj) select lpad(coalesce(max(id_cliente), 0) + 1, 6, '0'), 'CLIENTE J1 ESTACAO B', '90987000003' from cliente")
        ' The commit runs on another thread after one second, while the save below runs on the
        ' test thread.
        Dim commit = Threading.Tasks.Task.Run(Sub()
                                                  Threading.Thread.Sleep(1000)
                                                  outra.Execute("commit")
                                              End Sub)
        Dim f = Forms.frm_cad_cliente
        Using d As New Dialogos
            f.txt_razao_social.Text = "CLIENTE J1 ESTACAO A"
            f.txt_email.Text = "j1@cliente.example"
            f.dt_data_nascimento.Value = #5/10/1980#
            f.txt_cnpj.Text = "90987000002"
            f.bt_salvar.PerformClick()
        End Using
        ' The commit must finish before that connection is closed and the codes are counted.
        commit.Wait()
        outra.Close()
        ' Two distinct codes for the two names mean the saves did not share a code.
        Assert.Equal(2, CInt(Ler("count(distinct id_cliente)", "cliente where razao_social like 'CLIENTE J1 ESTACAO%'")))
        Conexao.Execute("delete from cliente where razao_social like 'CLIENTE J1 ESTACAO%'")
        f.Close()
    End Sub

    <Fact>
    Public Sub Status_Do_Cliente()
        Cliente_De_Teste()
        Menu(Function(m) m.AlterarStatusDoClienteToolStripMenuItem)
        Dim f = Forms.frm_cad_status_cliente
        f.cmb_razao_social.Text = "CLIENTE J1 TESTE"
        ' Leaving the name combo loads the client, whose status starts as "Ativo".
        Sair(f.cmb_razao_social)
        Assert.Equal("Ativo", f.cmb_status.Text)
        f.cmb_status.Text = "Inativo"
        f.txt_limite.Text = "1500"
        ' The limit box is left before saving, and the check looks for status and limit 1500 in
        ' the same row.
        Sair(f.txt_limite)
        f.bt_salvar.PerformClick()
        Assert.Equal("Inativo", Ler("status_cliente", "cliente where id_cliente = '909870' and limite_cobranca = 1500"))
        f.Close()
        Conexao.Execute("delete from cliente where id_cliente = '909870'")
    End Sub

    ''' <summary>Days typed for the automatic block and then unmarked leave the save to the chosen client: his status is saved.</summary>
    <Fact>
    Public Sub Status_Do_Cliente_Sem_Bloqueio_Automatico_Grava_O_Cliente()
        Cliente_De_Teste()
        Menu(Function(m) m.AlterarStatusDoClienteToolStripMenuItem)
        Dim f = Forms.frm_cad_status_cliente
        ' The box is checked, days typed, then unchecked before the client is chosen, so the save
        ' must go through as a plain status change.
        f.chk_bloqueio_automatico.Checked = True
        f.txt_quantos_dias.Text = "10"
        f.chk_bloqueio_automatico.Checked = False
        f.cmb_razao_social.Text = "CLIENTE J1 TESTE"
        Sair(f.cmb_razao_social)
        f.cmb_status.Text = "Inativo"
        f.bt_salvar.PerformClick()
        Assert.Equal("Inativo", Ler("status_cliente", "cliente where id_cliente = '909870'"))
        f.Close()
        Conexao.Execute("delete from cliente where id_cliente = '909870'")
    End Sub

    ''' <summary>The credit goes to the receivables as a negative open title "C" + the day's date, parcel CRE.</summary>
    <Fact>
    Public Sub Credito_Do_Cliente()
        Cliente_De_Teste()
        Conexao.Execute("delete from ct_rec where id_cliente = '909870'")
        Menu(Function(m) m.CadastroCréditoClienteToolStripMenuItem)
        Dim f = Forms.frm_cad_credito_cliente
        f.cmb_razao_cliente.Text = "CLIENTE J1 TESTE"
        Sair(f.cmb_razao_cliente)
        f.txt_valor.Text = "50"
        f.bt_salvar.PerformClick()
        ' Credit 50 becomes a title of -50; its id is "C" followed by today's date as two-digit
        ' day, two-digit month and four-digit year.
        Assert.Equal(-50.0, CDbl(Ler("valor_total", "ct_rec where id_cliente = '909870' and id_parcela = 'CRE' and status = 'Aberto' and id_titulo = 'C" & Now.ToString("ddMMyyyy") & "'")))
        f.Close()
        Conexao.Execute("delete from ct_rec where id_cliente = '909870'")
        Conexao.Execute("delete from cliente where id_cliente = '909870'")
    End Sub

    ''' <summary>A client chosen and then replaced by a name that no client has: the save asks for a valid client and writes no credit to the first one.</summary>
    <Fact>
    Public Sub Credito_Para_Nome_Que_Nao_Existe_Nao_Vai_Ao_Cliente_Anterior()
        Cliente_De_Teste()
        Conexao.Execute("delete from ct_rec where id_cliente = '909870'")
        Menu(Function(m) m.CadastroCréditoClienteToolStripMenuItem)
        Dim f = Forms.frm_cad_credito_cliente
        f.cmb_razao_cliente.Text = "CLIENTE J1 TESTE"
        ' The real client is chosen first, outside d, so that only the messages of the unknown
        ' name are gathered.
        Sair(f.cmb_razao_cliente)
        Using d As New Dialogos
            f.cmb_razao_cliente.Text = "CLIENTE J1 OUTRO"
            Sair(f.cmb_razao_cliente)
            f.txt_valor.Text = "50"
            f.bt_salvar.PerformClick()
            Assert.Contains("Informe um nome de cliente válido.", d.Textos)
            f.Close()
        End Using
        ' No row for 909870 means the unknown name did not send the credit to the client chosen
        ' before.
        Assert.Null(Ler("1", "ct_rec where id_cliente = '909870'"))
        Conexao.Execute("delete from ct_rec where id_cliente = '909870'")
        Conexao.Execute("delete from cliente where id_cliente = '909870'")
    End Sub

    ''' <summary>Choosing the client shows its open titles and past collections; the new collection is saved.</summary>
    <Fact>
    Public Sub Cobranca()
        Cliente_De_Teste()
        Conexao.Execute("delete from ct_rec where id_cliente = '909870'")
        Conexao.Execute("delete from cobranca_cliente where id_cliente = '909870'")
        ' One open title of 80 for the client, which the screen should list and show as the debt
        ' "80,00".
        Conexao.Execute("insert into ct_rec (id_titulo, id_parcela, id_cliente, status, data_vencimento, valor_total) values ('J1T', '001', '909870', 'Aberto', '2030-01-10', 80)")
        Menu(Function(m) m.CobrançasEfetuadasToolStripMenuItem)
        Dim f = Forms.frm_cad_cobranca_cliente
        f.cmb_id_cliente.Text = "CLIENTE J1 TESTE"
        Sair(f.cmb_id_cliente)
        Assert.Equal({"909870", "80,00"}, {f.txt_codigo.Text, f.txt_valor_divida.Text})
        ' The grid indexer takes column then row: (0, 0) is the first cell of the first row.
        Assert.Equal("J1T", f.dbg_titulos(0, 0).Value)
        f.txt_observacao.Text = "PROMETEU PAGAR"
        f.bt_salvar.PerformClick()
        Assert.Equal("PROMETEU PAGAR", Ler("observacao", "cobranca_cliente where id_cliente = '909870'"))
        ' Choosing the client again reloads the screen, so the collection just saved appears in
        ' column 1 of the first row.
        f.cmb_id_cliente.Text = "CLIENTE J1 TESTE"
        Sair(f.cmb_id_cliente)
        Assert.Equal("PROMETEU PAGAR", f.dbg_cobrancas(1, 0).Value)
        f.Close()
        Conexao.Execute("delete from cobranca_cliente where id_cliente = '909870'")
        Conexao.Execute("delete from ct_rec where id_cliente = '909870'")
        Conexao.Execute("delete from cliente where id_cliente = '909870'")
    End Sub

    <Fact>
    Public Sub Pesquisa_Cliente()
        Cliente_De_Teste()
        Menu(Function(m) m.PesquisaClienteToolStripMenuItem)
        Dim f = Forms.frm_pesq_cliente
        f.cmb_tipo_pesquisa.Text = "CNPJ"
        f.txt_pesquisa.Text = "90987000000"
        f.bt_pesquisa.PerformClick()
        ' Columns 0 and 1 of the first row hold the code and the name of the client found by its
        ' CPF.
        Assert.Equal({"909870", "CLIENTE J1 TESTE"}, {f.dbg_pesquisa(0, 0).Value, f.dbg_pesquisa(1, 0).Value})
        f.Close()
        Conexao.Execute("delete from cliente where id_cliente = '909870'")
    End Sub

    ''' <summary>A search type typed into the combo that is none of its items runs no query and lists nothing.</summary>
    <Fact>
    Public Sub Pesquisa_Cliente_Por_Tipo_Que_Nao_Existe()
        Cliente_De_Teste()
        Menu(Function(m) m.PesquisaClienteToolStripMenuItem)
        Dim f = Forms.frm_pesq_cliente
        f.cmb_tipo_pesquisa.Text = "Telefone"
        f.txt_pesquisa.Text = "90987000000"
        f.bt_pesquisa.PerformClick()
        ' The grid's new-row placeholder is not counted, so zero means no client was listed.
        Assert.Equal(0, f.dbg_pesquisa.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        f.Close()
        Conexao.Execute("delete from cliente where id_cliente = '909870'")
    End Sub
End Class
