' Tests for the visit registration, its history and checklist, the visits management screen,
' technical-assistance orders and passing the seller's turn, each driven as a user would through
' the menu and screens. Every test seeds its rows by SQL, types into boxes with Digitar so the
' leave handlers run, clicks buttons with PerformClick and reads the database back to check the
' result. The rows used here (user J2A, client 990202, visits of J2A, orders of 990202, company
' 992) are the ones named in the constructor's delete list and seed inserts. Messages the screens
' show are gathered by a Dialogos instance and checked by their text.
Imports System.Windows.Forms

''' <summary>Customer service from the menu's "Atendimento" (frm_cad_atendimento), its search, history and checklists; technical assistance.</summary>
Public Class Atendimento
    Inherits VendasTela

    ''' <summary>
    ''' The base constructor is given the deletes that clear every row these tests can leave behind,
    ''' then the inserts of user J2A and client 990202 that the visits and orders below depend on.
    ''' </summary>
    Public Sub New()
        ' History and tracking rows are deleted before atendimento because they find their visits
        ' through a subquery on atendimento; if the visits went first, that subquery would match
        ' nothing and those rows would stay. The separate delete for 990299 also reaches that
        ' visit's history once no atendimento row links it to J2A.
        MyBase.New({"delete from usuario where id_usuario = 'J2A'", "delete from cliente where id_cliente = '990202'",
                     "delete from historico_atendimento where id_atendimento in (select id_atendimento from atendimento where id_usuario = 'J2A')",
                     "delete from historico_atendimento where id_atendimento = '990299'",
                     "delete from rastreio_atendimento where id_atendimento in (select id_atendimento from atendimento where id_usuario = 'J2A')",
                     "delete from atendimento where id_usuario = 'J2A'", "delete from ordem_servico where id_cliente = '990202'", "delete from empresa where id_empresa = '992'"},
                   "insert into usuario (id_usuario, nome, cargo_ocupacao) values ('J2A', 'ATENDENTE J2', 'Vendedor')",
                   "insert into cliente (id_cliente, razao_social, status_cliente, endereco, numero, bairro, telefone_1, e_mail) values ('990202', 'CLIENTE ATENDIDO J2', 'Ativo', 'RUA J2', '7', 'CENTRO', '1133334444', 'j2@teste.example')")
    End Sub

    ''' <summary>A visit: refused without the e-mail, saved with its history; found by the search screen and loaded back, changed, then marked lost.</summary>
    <Fact>
    Public Sub Atendimento_Grava_Acha_Altera_E_Perde()
        Using d As New Dialogos
            Forms.frm_menu.Show()
            Forms.frm_menu.AtendimentoToolStripMenuItem.PerformClick()
            Dim f = Forms.frm_cad_atendimento
            ' Digitar leaves each combo with Tab, so the client's leave handling runs and fills
            ' the address: street "RUA J2" and number "7" become "RUA J2 - n.7".
            Digitar(f.cmb_usuario, "ATENDENTE J2")
            Digitar(f.cmb_nome_cliente, "CLIENTE ATENDIDO J2")
            Assert.Equal("RUA J2 - n.7", f.txt_endereco.Text)
            f.cmb_como_conheceu.Text = "Outdoor"
            f.txt_descricao_ambiente.Text = "COZINHA"
            Digitar(f.cmb_perspectiva, "1,,5")
            Assert.Equal("0,00", f.cmb_perspectiva.Text)
            Digitar(f.cmb_perspectiva, "15000")
            ' With the e-mail empty the first save is refused with "Informe o email do cliente.";
            ' the second save, after the address is filled, goes through.
            f.txt_email.Text = ""
            f.txt_celular_01.Text = "11999990000"
            f.bt_salvar.PerformClick()
            Assert.Contains("Informe o email do cliente.", d.Textos)
            f.txt_email.Text = "j2@teste.example"
            f.bt_salvar.PerformClick()
            ' The id is not known in advance, so it is found by the user, the open status and the
            ' 15000 typed above.
            Dim id As String = Valor("select id_atendimento v from atendimento where id_usuario = 'J2A' and status = 'Aberto' and perspectiva_investimento = 15000")
            Assert.Equal("Início atendimento.", Valor("select comentario v from historico_atendimento where id_atendimento = '" & id & "'"))
            ' The save leaves frm_cad_atendimento_mostra open; it is closed before the search
            ' starts.
            Forms.frm_cad_atendimento_mostra.Close()

            f.bt_pesquisar.PerformClick()
            Dim p = Forms.frm_cad_atendimento_pesq
            p.txt_pesquisa.Text = "CLIENTE ATENDIDO J2"
            p.bt_pesquisar.PerformClick()
            Assert.Equal(id, p.dbg_atendimento.Rows(0).Cells(0).Value)
            ' The row is made current before the double-click is raised, as a real click would do,
            ' and the event carries column 0 and row 0 with a left double-click.
            p.dbg_atendimento.CurrentCell = p.dbg_atendimento.Rows(0).Cells(0)
            Evento(p.dbg_atendimento, "CellMouseDoubleClick", New DataGridViewCellMouseEventArgs(0, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)))
            ' Tabbing out of the id box runs its leave handling, which loads the chosen visit so
            ' its description can be checked.
            f.SelectNextControl(f.txt_id_atendimento, True, True, True, True)
            Assert.Equal("COZINHA", f.txt_descricao_ambiente.Text)
            f.txt_descricao_ambiente.Text = "COZINHA E DORMITORIO"
            f.bt_salvar.PerformClick()
            Forms.frm_cad_atendimento_mostra.Close()
            ' The same id now holds the new description, so the second save changed the visit
            ' instead of adding one.
            Assert.Equal("COZINHA E DORMITORIO", Valor("select descricao v from atendimento where id_atendimento = '" & id & "'"))

            ' The id is typed again and the box left, so the visit is loaded before it is marked
            ' lost with the reason "PRECO".
            Digitar(f.txt_id_atendimento, id)
            f.txt_motivo_fechamento.Text = "PRECO"
            f.bt_perdido.PerformClick()
            f.Close()
            Forms.frm_menu.Close()
            Assert.Equal("Perdido", Valor("select status v from atendimento where id_atendimento = '" & id & "'"))
        End Using
    End Sub

    ''' <summary>A visit's history: a call-back not after today is refused, a later one saved with its comment; the kitchen checklist opens for printing.</summary>
    <Fact>
    Public Sub Historico_Do_Atendimento_E_Checklist()
        ' The visit and its first history row are put straight into the tables; the hour 14:30:00
        ' is stored with seconds and shown in the grid as "14:30".
        Conexao.Execute("insert into atendimento (id_atendimento, id_usuario, nome_cliente, status) values ('990299', 'J2A', 'CLIENTE ATENDIDO J2', 'Aberto')")
        Conexao.Execute("insert into historico_atendimento (id_atendimento, data_lancamento, comentario, hora) values ('990299', '2031-01-02', 'Início atendimento.', '14:30:00')")
        Using d As New Dialogos
            Forms.frm_menu.Show()
            Forms.frm_menu.AtendimentoToolStripMenuItem.PerformClick()
            Dim f = Forms.frm_cad_atendimento
            ' Leaving the id box loads visit 990299, so the follow-up button opens the history of
            ' that visit.
            Digitar(f.txt_id_atendimento, "990299")
            f.bt_acompanhamento.PerformClick()
            Dim h = Forms.frm_pesq_hist_atendimento
            ' Cell 1 of the first row holds the comment and cell 4 the hour.
            Assert.Equal("Início atendimento.", h.dtg_historico.Rows(0).Cells(1).Value)
            Assert.Equal("14:30", h.dtg_historico.Rows(0).Cells(4).Value)
            h.rtb_comentario.Text = "LIGAR PARA MARCAR MEDICAO"
            ' Today is not later than today, so this save is refused; three days ahead is accepted
            ' and hides the history screen.
            h.dt_ligar_novamente_em.Value = Today
            h.bt_salvar.PerformClick()
            Assert.Contains("Informe uma data posterior a de hoje para incluir", d.Textos)
            h.dt_ligar_novamente_em.Value = Today.AddDays(3)
            h.bt_salvar.PerformClick()
            Assert.False(h.Visible)
            ' The kitchen option chooses which checklist bt_icl opens.
            f.opt_cozinha.Checked = True
            f.bt_icl.PerformClick()
            Assert.True(Forms.frm_cad_atendimento_checklist_cozinha.Visible)
            Forms.frm_cad_atendimento_checklist_cozinha.Close()
            f.Close()
            Forms.frm_menu.Close()
        End Using
        ' The call-back date goes to the visit's ligar_em, and the new history row is recorded
        ' under ADMIN, not under the visit's user J2A.
        Assert.Equal(Today.AddDays(3), Valor("select ligar_em v from atendimento where id_atendimento = '990299'"))
        Assert.Equal("ADMIN", Valor("select id_usuario v from historico_atendimento where comentario = 'LIGAR PARA MARCAR MEDICAO' and id_atendimento = '990299'"))
    End Sub

    ''' <summary>The visits management screen: a user's open visit totalled; a search of hers that finds nothing shows zero, and a name that no user has clears the user.</summary>
    <Fact>
    Public Sub Gerenciamento_Zera_Os_Totais_E_Esquece_O_Usuario_Desconhecido()
        ' One open visit of J2A, dated today, with 1500 of expected investment, so the user's
        ' search totals 1500.
        Conexao.Execute("insert into atendimento (id_atendimento, id_usuario, nome_cliente, status, data_emissao, perspectiva_investimento, id_empresa, tipo_contato) values ('990298', 'J2A', 'CLIENTE ATENDIDO J2', 'Aberto', curdate(), 1500, '992', 'ate')")
        Using d As New Dialogos
            Dim g = Forms.frm_pesq_gerenciamento_atendimento
            g.Show()
            ' Choosing the user by name lets the search total that user's visits: 1500 is shown as
            ' "1500,00".
            Digitar(g.cmb_usuario, "ATENDENTE J2")
            g.bt_pesquisar.PerformClick()
            Assert.Equal("1500,00", g.txt_perspectiva_investimento.Text)
            ' With status Perdido the only visit, which is open, no longer matches, and the total
            ' falls to "0,00" instead of keeping the last one.
            g.cmb_status.Text = "Perdido"
            g.bt_pesquisar.PerformClick()
            Assert.Equal("0,00", g.txt_perspectiva_investimento.Text)
            ' A name that no user has shows "Registro não encontrado." and clears the user's id
            ' box.
            Digitar(g.cmb_usuario, "ATENDENTE SEM CADASTRO J2")
            Assert.Contains("Registro não encontrado.", d.Textos)
            Assert.Equal("", g.txt_usuario.Text)
            g.Close()
        End Using
    End Sub

    ''' <summary>A technical-assistance order from the menu: refused without a client, numbered from the menu company's counter and saved; found by the search tab, loaded, changed and deleted.</summary>
    <Fact>
    Public Sub Assistencia_Tecnica_Grava_Acha_Altera_E_Exclui()
        ' The order number is taken from the company set for the menu, here 992, whose counter
        ' prox_os is seeded on the next line.
        vId_Empresa_Menu = "992"
        ' prox_os 990001 becomes order number "000990001": the counter padded with zeros on the
        ' left to nine characters.
        Conexao.Execute("insert into empresa (id_empresa, razao_social, prox_os) values ('992', 'EMPRESA J2', '990001')")
        Using d As New Dialogos
            Forms.frm_menu.Show()
            Forms.frm_menu.ConfigurarVendaToolStripMenuItem.PerformClick()
            Dim f = Forms.frm_cad_astec
            ' Button13 saves the order; with no client chosen it is refused with "Informe o
            ' cliente.".
            f.Button13.PerformClick()
            Assert.Contains("Informe o cliente.", d.Textos)
            Digitar(f.cmb_cliente_os, "CLIENTE ATENDIDO J2")
            f.cmb_status_os.Text = "Aberto"
            f.txt_defeito_os.Text = "PORTA DESALINHADA"
            f.Button13.PerformClick()
            Assert.Equal("000990001", f.txt_id_os.Text)
            ' One concatenated value checks at once that the order holds client 990202, the defect
            ' typed and company 992.
            Assert.Equal("990202/PORTA DESALINHADA/992", Valor("select concat(id_cliente, '/', defeito, '/', id_empresa) v from ordem_servico where id_ordem = '000990001'"))
            f.Button15.PerformClick()
            ' Tab index 1 is the search; the dates today to today and the status Aberto cover the
            ' order just saved, and Button1 runs the search.
            f.grp_ordens_montagem.SelectedIndex = 1
            f.txt_nome_inicial.Text = "CLIENTE ATENDIDO J2"
            f.dt_data_inicial.Value = Today
            f.dt_data_final.Value = Today
            f.cmb_tipo_pesquisa.Text = "Aberto"
            f.Button1.PerformClick()
            Assert.Equal("000990001", f.dbg_pesq_os.Rows(0).Cells(0).Value)
            f.dbg_pesq_os.CurrentCell = f.dbg_pesq_os.Rows(0).Cells(0)
            ' The double-click on cell (0, 0) loads the found order back into the form, as its
            ' defect shows.
            Evento(f.dbg_pesq_os, "CellContentDoubleClick", New DataGridViewCellEventArgs(0, 0))
            Assert.Equal("PORTA DESALINHADA", f.txt_defeito_os.Text)
            f.cmb_status_os.Text = "Terminado"
            ' Saving again with Terminado changes the same order number, not a new one.
            f.Button13.PerformClick()
            Assert.Equal("Terminado", Valor("select status v from ordem_servico where id_ordem = '000990001'"))
            f.Button16.PerformClick()
            f.Close()
            Forms.frm_menu.Close()
        End Using
        ' Button16 removed the order, so client 990202 has no orders left.
        Assert.Equal(0, Valor("select count(*) v from ordem_servico where id_cliente = '990202'"))
    End Sub

    ''' <summary>"Avançar minha vez" takes the hashed password of the seller whose turn it is: a wrong one is refused, the right one passes the turn to the next seller.</summary>
    <Fact>
    Public Sub Avancar_A_Vez_Confere_A_Senha_Cifrada()
        ' Leftover sellers from an earlier run are removed before they are created again.
        Conexao.Execute("delete from usuario where id_usuario in ('0G1A', '0G1B')")
        ' 0G1A has the turn and a password stored through Senha_Cifrada of "a1"; 0G1B, without a
        ' password and out of turn, is the next seller to receive it.
        Conexao.Execute("insert into usuario (id_usuario, nome, senha, cargo, funcionario_ativo, na_vez) values ('0G1A', 'VENDEDOR G1A', '" & Senha_Cifrada("a1") & "', 'Vendedor', 'Sim', 'Sim'), ('0G1B', 'VENDEDOR G1B', '', 'Vendedor', 'Sim', 'Nao')")
        vNA_VEZ = "Sim"
        Using d As New Dialogos
            Forms.frm_menu.Show()
            Forms.frm_menu.AtendimentoToolStripMenuItem.PerformClick()
            Dim f = Forms.frm_cad_atendimento
            Assert.Equal("0G1A", f.lbl_id_usuario.Text)
            ' "a2" is refused with "Senha inválida"; "a1" passes the turn.
            f.txt_senha.Text = "a2"
            f.bt_pular_vez.PerformClick()
            Assert.Contains("Senha inválida", d.Textos)
            f.txt_senha.Text = "a1"
            f.bt_pular_vez.PerformClick()
            f.Close()
            Forms.frm_menu.Close()
        End Using
        ' The turn moved: 0G1A now has "Nao" and 0G1B "Sim".
        Assert.Equal({"Nao", "Sim"}, {Valor("select na_vez v from usuario where id_usuario = '0G1A'"), Valor("select na_vez v from usuario where id_usuario = '0G1B'")})
        Conexao.Execute("delete from usuario where id_usuario in ('0G1A', '0G1B')")
    End Sub
End Class
