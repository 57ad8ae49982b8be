' Drives the personnel screens of the running program through their controls against the live
' database, around one employee row, id 909870, that Funcionario_De_Teste rebuilds. Each test
' seeds rows with Conexao.Execute, types into controls, leaves boxes with Sair and clicks buttons,
' then reads the stored rows back with Ler. Most tests delete their rows at the end. Screens with
' a menu item are reached through Menu. Screens without one are opened with Abrir as MDI children
' of frm_menu. Messages shown inside a Using Dialogos block are checked through its Textos.
Imports System.Windows.Forms

''' <summary>Departamento Pessoal: users and their permissions, absences, overtime, trips (saída) and the time card.</summary>
Public Class CadastrosPessoal
    Inherits Tela

    ''' <summary>An active employee of these tests, put straight in the table: code 909870.</summary>
    Private Shared Sub Funcionario_De_Teste(ParamArray tabelas() As String)
        Menu()
        ' The tables passed in are cleared before usuario, since Concat puts usuario last.
        ' Deleting before the insert lets a test run again after an earlier run left employee
        ' 909870 behind.
        For Each t In tabelas.Concat({"usuario"})
            Conexao.Execute("delete from " & t & " where id_usuario = '909870'")
        Next
        ' The name FUNCIONARIO J1 is what the tests type into the employee boxes to reach this
        ' row.
        Conexao.Execute("insert into usuario (id_usuario, nome, funcionario_ativo, cargo) values ('909870', 'FUNCIONARIO J1', 'Sim', 'Vendedor')")
    End Sub

    ''' <summary>
    ''' Makes the form an MDI child of the program's main menu form and shows it, for screens the
    ''' tests open directly rather than through a menu item.
    ''' </summary>
    Private Shared Sub Abrir(f As Form)
        f.MdiParent = Forms.frm_menu
        f.Show()
    End Sub

    ''' <summary>A salesman saved with no commission gets the program's warning (answered Yes), his password stored hashed; the user is found (the password box left blank), changed with the password kept and deleted with his permissions.</summary>
    <Fact>
    Public Sub Usuario()
        Menu(Function(m) m.FuncionáriosToolStripMenuItem)
        ' Removes any J1USER left by an earlier run, so that the save below creates the user
        ' afresh.
        Conexao.Execute("delete from usuario where id_usuario = 'J1USER'")
        Dim f = Forms.frm_cad_usuario
        Using d As New Dialogos
            ' The id is typed as j1user, yet every row read below is under J1USER: the screen
            ' stores the code upper-cased.
            f.txt_id_usuario.Text = "j1user"
            Sair(f.txt_id_usuario)
            f.txt_nome.Text = "USUARIO J1"
            f.cmb_funcionario_ativo.Text = "Sim"
            f.cmb_cargo.Text = "Vendedor"
            f.txt_senha.Text = "segredo"
            f.bt_salvar.PerformClick()
            Assert.Contains(d.Textos, Function(t) t.StartsWith("Não foi informado o valor de comissão"))
            ' The stored password must differ from what was typed and still verify through
            ' Senha_Confere, so a plain-text write fails here.
            Dim gravada As String = Ler("senha", "usuario where id_usuario = 'J1USER' and nome = 'USUARIO J1'")
            Assert.NotEqual("segredo", gravada)
            Assert.True(Senha_Confere("segredo", gravada))
            vOnde_Vou = ""
            Dim p = Forms.frm_pesq_usuario
            p.Show()
            p.txt_pesquisa.Text = "USUARIO J1"
            Sair(p.txt_pesquisa)
            ' Double-clicking the J1USER row hands the id back to the register screen, and leaving
            ' txt_id_usuario then loads the record, as the name check shows.
            Escolher(p.dbg_pesquisa, "J1USER", "CellContentDoubleClick")
            Sair(f.txt_id_usuario)
            Assert.Equal("USUARIO J1", f.txt_nome.Text)
            Assert.Equal("", f.txt_senha.Text)
            f.txt_nome.Text = "USUARIO J1 B"
            ' The password box is blank at this save, yet the old hash must still verify
            ' afterwards, so a blank box keeps the stored password.
            f.bt_salvar.PerformClick()
            Assert.Equal("USUARIO J1 B", Ler("nome", "usuario where id_usuario = 'J1USER'"))
            Assert.True(Senha_Confere("segredo", Ler("senha", "usuario where id_usuario = 'J1USER'")))
            f.txt_id_usuario.Text = "J1USER"
            f.bt_excluir.PerformClick()
        End Using
        ' Reading the constant 1 gives Nothing once no row matches; this is how the tests check
        ' that a row is gone.
        Assert.Null(Ler("1", "usuario where id_usuario = 'J1USER'"))
        f.Close()
    End Sub

    ''' <summary>The permissions saved for a user decide which menu items he finds enabled at his login; a user with none saved (ADMIN) is shown with every right.</summary>
    <Fact>
    Public Sub Permissoes()
        Funcionario_De_Teste("permissao")
        Menu(Function(m) m.CadastroDePermissãoToolStripMenuItem)
        Dim f = Forms.frm_cad_permissao
        Using d As New Dialogos
            f.cmb_nome_usuario.Text = "FUNCIONARIO J1"
            ' Leaving the name box loads that user, and the tabs of rights are enabled only then,
            ' as the check shows.
            Sair(f.cmb_nome_usuario)
            Assert.True(f.tab_controle.Enabled)
            ' Ticking the mark-all box and then unticking forma_pagamento gives centro_custo 1 and
            ' forma_pagamento 0 in the table, checked once the screen is closed.
            f.chk_marcar_desmascar.Checked = True
            f.chk_forma_pagamento.Checked = False
            f.bt_salvar.PerformClick()
            Assert.Contains("Permissões gravadas.", d.Textos)
            f.cmb_nome_usuario.Text = "ADMINISTRADOR"
            Sair(f.cmb_nome_usuario)
            Assert.True(f.chk_forma_pagamento.Checked)
        End Using
        f.Close()
        Assert.Equal({"1", "0"}, {Ler("centro_custo", "permissao where id_usuario = '909870'"), Ler("forma_pagamento", "permissao where id_usuario = '909870'")})
        ' vUsuario is set before the new menu form is shown, so the menu enables its items for
        ' 909870. It goes back to ADMIN right after Show, so the global again holds the
        ' administrator while the items set at showing are checked.
        vUsuario = "909870"
        Dim outro As New frm_menu
        outro.Show()
        vUsuario = "ADMIN"
        ' Expected: centro_custo saved as 1 leaves its item enabled, and forma_pagamento saved as
        ' 0 disables it.
        Assert.Equal({True, False}, {outro.CentroDeCustoToolStripMenuItem.Enabled, outro.FormaDePagamentoToolStripMenuItem.Enabled})
        outro.Close()
        Conexao.Execute("delete from permissao where id_usuario = '909870'")
        Conexao.Execute("delete from usuario where id_usuario = '909870'")
    End Sub

    ''' <summary>An absence marks the day of the employee's time card and is found as an open absence.</summary>
    <Fact>
    Public Sub Falta()
        Funcionario_De_Teste("falta_funcionario", "cartaoponto")
        ' The time card row for the day exists before the absence, with faltou Nao. Its codigo is
        ' the day, month and year run together: 11 March 2024 gives 11032024.
        Conexao.Execute("insert into cartaoponto (id_usuario, codigo, faltou) values ('909870', '11032024', 'Nao')")
        Menu(Function(m) m.LançamentoDeFaltasDosFuncionárioToolStripMenuItem)
        Dim f = Forms.frm_cad_falta_funcionario
        f.cmb_mes.Text = "Março"
        f.cmb_ano.Text = "2024"
        f.cmb_nome_usuario.Text = "FUNCIONARIO J1"
        Sair(f.cmb_nome_usuario)
        ' The literal is month first, so #3/11/2024# is 11 March. The save must flip faltou to Sim
        ' on card row 11032024.
        f.dt_falta.Value = #3/11/2024#
        f.txt_motivo.Text = "DOENTE"
        f.bt_salvar.PerformClick()
        Assert.Equal("Sim", Ler("faltou", "cartaoponto where id_usuario = '909870' and codigo = '11032024'"))
        Dim p = Forms.frm_pesq_falta_funcionario
        p.Show()
        p.cmb_nome_usuario.Text = "FUNCIONARIO J1"
        Sair(p.cmb_nome_usuario)
        p.cmb_status.Text = "Aberto"
        p.btn_pesquisar.PerformClick()
        ' Result columns 0 to 2 hold the month, year and name of the open absence.
        Assert.Equal({"Março", "2024", "FUNCIONARIO J1"}, {p.dbg_pesquisa(0, 0).Value, p.dbg_pesquisa(1, 0).Value, p.dbg_pesquisa(2, 0).Value})
        p.Close()
        f.Close()
        Conexao.Execute("delete from falta_funcionario where id_usuario = '909870'")
        Conexao.Execute("delete from cartaoponto where id_usuario = '909870'")
        Conexao.Execute("delete from usuario where id_usuario = '909870'")
    End Sub

    ''' <summary>The absence search without its fields: F4 with no status lists nothing, and a name set back to blank is asked for again.</summary>
    <Fact>
    Public Sub Falta_Pesquisa_Incompleta()
        Funcionario_De_Teste()
        Dim p = Forms.frm_pesq_falta_funcionario
        Abrir(p)
        p.cmb_nome_usuario.Text = "FUNCIONARIO J1"
        Sair(p.cmb_nome_usuario)
        ' F4 with the employee chosen but no status leaves only the grid's new-row placeholder, so
        ' the count of real rows is 0.
        Evento(p, "KeyDown", New KeyEventArgs(Keys.F4))
        Assert.Equal(0, p.dbg_pesquisa.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
        p.cmb_nome_usuario.Text = ""
        Sair(p.cmb_nome_usuario)
        p.cmb_status.Text = "Aberto"
        Using d As New Dialogos
            p.btn_pesquisar.PerformClick()
            Assert.Contains("Verifique se os campos Funcionário e Status estão preenchidos corretamente", d.Textos)
        End Using
        p.Close()
        Conexao.Execute("delete from usuario where id_usuario = '909870'")
    End Sub

    ''' <summary>
    ''' Overtime is refused first for an empty 100% value and then for a missing 50% time. With both
    ''' times set, the row is stored as Aberto and found by the overtime search.
    ''' </summary>
    <Fact>
    Public Sub Horas_Extras()
        Funcionario_De_Teste()
        ' Overtime rows are cleared by employee name, in addition to the reset of the employee
        ' row.
        Conexao.Execute("delete from horas_extras where nome = 'FUNCIONARIO J1'")
        Menu(Function(m) m.LançamentoDeHorasExtrasToolStripMenuItem)
        Dim f = Forms.frm_cad_horas_extras
        Using d As New Dialogos
            f.cmb_mes.Text = "Abril"
            f.cmb_ano.Text = "2024"
            f.cmb_nome_usuario.Text = "FUNCIONARIO J1"
            Sair(f.cmb_nome_usuario)
            f.txt_valor_50.Text = "30"
            Sair(f.txt_valor_50)
            ' With the 100% value empty, the save stops at the greater-than-zero check even though
            ' the 50% value is 30.
            f.txt_valor_100.Text = ""
            Sair(f.txt_valor_100)
            f.btn_salvar.PerformClick()
            Assert.Contains("Informe valor maior que 0,00 ( zero ).", d.Textos)
            f.txt_valor_100.Text = "45"
            Sair(f.txt_valor_100)
            f.btn_salvar.PerformClick()
            Assert.Contains("Informe a hora 50%.", d.Textos)
            ' Only the time of day counts: Today plus 2 hours is stored as hora_50 02:00:00, and
            ' Today plus 1 hour is the 100% time.
            f.dt_hora_50.Value = Today.AddHours(2)
            f.dt_hora_100.Value = Today.AddHours(1)
            f.btn_salvar.PerformClick()
        End Using
        ' One read pins the saved row: name and id, 50% time, values 30 and 45, and status Aberto.
        Assert.Equal(45.0, CDbl(Ler("valor_100", "horas_extras where nome = 'FUNCIONARIO J1' and id_usuario = '909870' and hora_50 = '02:00:00' and valor_50 = 30 and status = 'Aberto'")))
        Dim p = Forms.frm_pesq_horas_extras
        p.Show()
        p.cmb_nome_usuario.Text = "FUNCIONARIO J1"
        p.cmb_status.Text = "Aberto"
        p.bt_pesquisar.PerformClick()
        Assert.Equal({"Abril", "FUNCIONARIO J1"}, {p.dbg_pesquisa(0, 0).Value, p.dbg_pesquisa(2, 0).Value})
        p.Close()
        f.Close()
        Conexao.Execute("delete from horas_extras where nome = 'FUNCIONARIO J1'")
        Conexao.Execute("delete from usuario where id_usuario = '909870'")
    End Sub

    ''' <summary>No menu item opens the trip screen. Its reason needs 30 characters; the trip is found through its search screen and deleted.</summary>
    <Fact>
    Public Sub Saida_De_Funcionario()
        Funcionario_De_Teste("saida_funcionario")
        Dim f = Forms.frm_cad_saida_funcionario
        Abrir(f)
        Using d As New Dialogos
            f.txt_id_usuario.Text = "909870"
            ' Leaving the id box looks the employee up and fills txt_nome with FUNCIONARIO J1.
            Sair(f.txt_id_usuario)
            Assert.Equal("FUNCIONARIO J1", f.txt_nome.Text)
            f.txt_id_atendimento.Text = "1"
            f.cmb_tipo_saida.Text = "Fora Cidade"
            f.txt_valor.Text = "25"
            Sair(f.txt_valor)
            f.cmb_motivo.Text = "Medição"
            f.txt_comentario.Text = "MEDIR COZINHA"
            f.bt_salvar.PerformClick()
            ' MEDIR COZINHA has 13 characters, under the 30 required, so the save is refused. The
            ' next text has 36 characters and is accepted.
            Assert.Contains("Informe o motivo da saida em pelo menos 30 caracteres", d.Textos)
            f.txt_comentario.Text = "MEDIR A COZINHA DO CLIENTE NO CENTRO"
            f.bt_salvar.PerformClick()
            ' Atendimento 1 is stored padded to six digits, 000001, and the trip starts unpaid,
            ' with pago Nao.
            Assert.Equal(25.0, CDbl(Ler("valor", "saida_funcionario where id_usuario = '909870' and pago = 'Nao' and id_atendimento = '000001'")))
            Dim p = Forms.frm_pesq_saida_funcionario
            Abrir(p)
            p.txt_id_usuario.Text = "909870"
            Sair(p.txt_id_usuario)
            ' A single click on the found row loads the trip back into the register screen, and
            ' bt_excluir then removes that trip.
            Escolher(p.dbg_pesquisa, "909870", "CellContentClick")
            Assert.Equal("MEDIR A COZINHA DO CLIENTE NO CENTRO", f.txt_comentario.Text)
            f.bt_excluir.PerformClick()
        End Using
        Assert.Null(Ler("1", "saida_funcionario where id_usuario = '909870'"))
        f.Close()
        Conexao.Execute("delete from usuario where id_usuario = '909870'")
    End Sub

    ''' <summary>No menu item opens the time card: the month is generated for the employee (a leap February has 29 days), found by period and its times changed in the grid; a day worked past its normal hours gets the excess as extra hours.</summary>
    <Fact>
    Public Sub Cartao_Ponto()
        Funcionario_De_Teste("cartaoponto")
        Dim f = Forms.frm_cad_cartao_ponto
        Abrir(f)
        Using New Dialogos
            ' The month is generated for the id range 909870 to 909870, so only this employee gets
            ' rows.
            f.txt_usuario_inicial.Text = "909870"
            f.txt_usuario_final.Text = "909870"
            f.cmb_mes.Text = "Fevereiro"
            f.cmb_ano.Text = "2024"
            f.bt_salvar.PerformClick()
        End Using
        ' February 2024 is a leap month, so one row per day gives 29.
        Assert.Equal(29L, CLng(Ler("count(*)", "cartaoponto where id_usuario = '909870' and mes = 'Fevereiro'")))
        f.cmb_nome_usuario.Text = "FUNCIONARIO J1"
        Sair(f.cmb_nome_usuario)
        f.dt_data_inicial.Value = #2/5/2024#
        f.dt_data_final.Value = #2/6/2024#
        f.bt_pesquisar.PerformClick()
        ' The grid lists the period's days in order: 05/02/2024, then 06/02/2024.
        Assert.Equal({"05/02/2024", "06/02/2024"}, {f.dbg_ponto(0, 0).Value, f.dbg_ponto(0, 1).Value})
        ' A time edited in the grid's entrada01 cell reaches the table when Button1 is clicked.
        f.dbg_ponto.Rows(0).Cells("entrada01").Value = "08:00"
        f.Button1.PerformClick()
        Assert.Equal("08:00", Ler("entrada01", "cartaoponto where id_usuario = '909870' and codigo = '05022024'"))
        ' Worked example: 08:00 to 12:00 is 4 hours and 13:00 to 18:00 is 5, making 9. 5 February
        ' 2024 is a Monday with 08:00 set as hora_total_segunda, so Button2 stores 01:00:00 as
        ' hora_extra.
        Conexao.Execute("update cartaoponto set saida01 = '12:00', entrada02 = '13:00', saida02 = '18:00' where id_usuario = '909870' and codigo = '05022024'")
        Conexao.Execute("update usuario set hora_total_segunda = '08:00' where id_usuario = '909870'")
        f.Button2.PerformClick()
        Assert.Equal("01:00:00", Ler("hora_extra", "cartaoponto where id_usuario = '909870' and codigo = '05022024'"))
        f.Close()
        Conexao.Execute("delete from cartaoponto where id_usuario = '909870'")
        Conexao.Execute("delete from usuario where id_usuario = '909870'")
    End Sub
End Class
