Imports System.Windows.Forms

''' <summary>
''' What the start does under Mono, through the user's real mouse (xdotool on the tests' X display) and the
''' message loop: a double-click on a search grid's row reaches its CellContentDoubleClick, an exception
''' that a handler leaves shows the exception dialog while the program goes on, and a closed search hands the menu back to its screen.
''' </summary>
Public Class Eventos
    Inherits ComprasEstoque

    Private ReadOnly Filtro As New Inicio.Duplo_Clique

    Public Sub New()
        Application.AddMessageFilter(Filtro)
        AddHandler Application.ThreadException, AddressOf Inicio.Erro
        Produto_E_Venda()
        Limpa()
        Executa("insert into empresa (id_empresa, razao_social) values ('121', 'EMPRESA 121'), ('122', 'EMPRESA 122')",
                "insert into usuario (id_usuario, nome, funcionario_ativo) values ('121', 'FUNCIONARIO 121', 'Sim')",
                "insert into forma_pagamento (id_fp, descricao_fp) values ('E12', 'FP E12')", "insert into condicao_pagamento (id_cp, descricao_cp) values ('E12', 'CP E12')",
                "insert into arquiteto (id_arquiteto, nome) values ('992001', 'ARQUITETO E20')")
    End Sub

    Public Overrides Sub Dispose()
        Application.RemoveMessageFilter(Filtro)
        RemoveHandler Application.ThreadException, AddressOf Inicio.Erro
        MyBase.Dispose()
        Limpa()
    End Sub

    Private Shared Sub Limpa()
        Executa("delete from empresa where id_empresa in ('121', '122')", "delete from usuario where id_usuario = '121'", "delete from forma_pagamento where id_fp = 'E12'",
                "delete from condicao_pagamento where id_cp = 'E12'", "delete from nf_compra_a where id_fornecedor = 'J4F1'", "delete from nf_compra_b where id_fornecedor = 'J4F1'",
                "delete from arquiteto where id_arquiteto = '992001'")
    End Sub

    ''' <summary>The menu and its screen at the screen's corner; xdotool clicks the control's point (cliques times, espera ms apart) while the message loop runs, until xdotool is done and feito.</summary>
    Private Shared Sub Clicar(c As Control, p As Drawing.Point, cliques As Integer, feito As Func(Of Boolean), Optional espera As Integer = 80)
        Forms.frm_menu.Location = Drawing.Point.Empty
        c.FindForm.Location = Drawing.Point.Empty
        Application.DoEvents()
        Dim tela = c.PointToScreen(p)
        Dim xdotool = Process.Start("xdotool", $"mousemove --sync {tela.X} {tela.Y} click --repeat {cliques} --delay {espera} 1")
        Dim fim = Now.AddSeconds(10)
        Do Until xdotool.HasExited AndAlso feito() OrElse Now > fim
            Application.DoEvents()
        Loop
    End Sub

    <Fact>
    Public Sub Duplo_Clique_Na_Empresa_A_Devolve_A_Nota_De_Entrada()
        Pelo_Menu(Function(m) m.NotaFiscalDeEntradaToolStripMenuItem)
        Dim f = Forms.frm_cad_nf_entrada
        f.tab_controle.SelectedTab = f.TabPage1
        Deixa(f.txt_n_nota_fiscal, "4412")
        Deixa(f.cmb_fornecedor, "FORNECEDOR J4")
        Deixa(f.txt_cod_prod, "994401")
        Deixa(f.txt_quantidade, "1")
        Deixa(f.txt_vlr_unitario, "3")
        f.Button1.PerformClick()
        Deixa(f.cmb_forma_pagto, "FP E12")
        Deixa(f.cmb_condicao_pagamento, "CP E12")
        f.txt_quantidade_transportadora.Text = "1"
        f.cmb_alimentar_custo.Text = "Nao"
        f.bt_salvar.PerformClick()
        Dim p = Forms.frm_pesq_empresa
        Dim linha = p.dbg_empresa.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value) = "122").Index
        Dim celula = p.dbg_empresa.GetCellDisplayRectangle(1, linha, False)
        Clicar(p.dbg_empresa, New Drawing.Point(celula.X + 10, celula.Y + celula.Height \ 2), 2, Function() p.IsDisposed)
        Assert.True(p.IsDisposed)
        f.bt_salvar.PerformClick()
        Assert.Equal(3.0, CDbl(Ler("valor_total_nota", "nf_compra_a where id_fornecedor = 'J4F1' and numero_nf = '000004412' and id_empresa = '122'")))
        f.Close()
    End Sub

    <Fact>
    Public Sub Duplo_Clique_Escolhe_Uma_Vez_No_Conteudo_Da_Celula()
        Dim erros As New List(Of Exception)
        Dim anota As Threading.ThreadExceptionEventHandler = Sub(s, e) erros.Add(e.Exception)
        RemoveHandler Application.ThreadException, AddressOf Inicio.Erro
        AddHandler Application.ThreadException, anota
        ' The product search picks on its own CellMouseDoubleClick and closes itself.
        Pelo_Menu(Function(m) m.ProdutosToolStripMenuItem)
        Forms.frm_cad_produto.bt_pesquisar.PerformClick()
        Dim p = Forms.frm_pesq_produto
        Deixa(p.txt_pesquisa, "PRODUTO J4")
        Dim celula = p.dbg_produto.GetCellDisplayRectangle(2, 0, False)
        Clicar(p.dbg_produto, New Drawing.Point(celula.X + 10, celula.Y + celula.Height \ 2), 2, Function() p.IsDisposed)
        Assert.Equal("994401", Forms.frm_cad_produto.txt_codigo.Text)
        ' On its current first cell, the second click comes to the editor: the pick all the same.
        Forms.frm_cad_produto.bt_pesquisar.PerformClick()
        p = Forms.frm_pesq_produto
        Deixa(p.txt_pesquisa, "PRODUTO J4")
        celula = p.dbg_produto.GetCellDisplayRectangle(0, 0, False)
        Clicar(p.dbg_produto, New Drawing.Point(celula.X + 10, celula.Y + celula.Height \ 2), 2, Function() p.IsDisposed, 300)
        Assert.True(p.IsDisposed)
        ' The architect's search: its blank new row picks nothing; after a search, its current first cell picks.
        Pelo_Menu(Function(m) m.ArquitetoToolStripMenuItem)
        Forms.frm_cad_arquiteto.bt_pesquisar.PerformClick()
        Dim a = Forms.frm_pesq_arquiteto
        a.cmb_pesquisa.Text = "Codigo"
        a.txt_pesquisa.Text = "992001"
        a.bt_pesquisa.PerformClick()
        Dim duplos = 0
        AddHandler a.dg_pesquisa.CellMouseDoubleClick, Sub() duplos += 1
        celula = a.dg_pesquisa.GetCellDisplayRectangle(1, a.dg_pesquisa.NewRowIndex, False)
        Clicar(a.dg_pesquisa, New Drawing.Point(celula.X + 10, celula.Y + celula.Height \ 2), 2, Function() duplos = 1)
        Assert.False(a.IsDisposed)
        a.bt_pesquisa.PerformClick()
        ' The first click opens the current cell's editor, the second comes to it.
        celula = a.dg_pesquisa.GetCellDisplayRectangle(0, 0, False)
        Clicar(a.dg_pesquisa, New Drawing.Point(celula.X + 10, celula.Y + celula.Height \ 2), 2, Function() a.IsDisposed, 300)
        Assert.Equal("992001", Forms.frm_cad_arquiteto.txt_codigo.Text)
        RemoveHandler Application.ThreadException, anota
        Assert.Empty(erros)
        Forms.frm_cad_arquiteto.Close()
        Forms.frm_cad_produto.Close()
    End Sub

    ''' <summary>The delivery receipt's sale search hands the sale picked to the receipt's box; with a maximized screen opened first, the menu goes back to the receipt, not to the first screen.</summary>
    <Fact>
    Public Sub Pesquisa_De_Venda_Preenche_O_Recibo_E_O_Menu_Volta_A_Ele()
        AddHandler Forms.frm_menu.MdiChildActivate, AddressOf Inicio.Ativada
        Pelo_Menu(Function(m) m.NotaFiscalDeEntradaToolStripMenuItem)
        Pelo_Menu(Function(m) m.ReciboDeEntregaDeMercadoriaToolStripMenuItem)
        Dim r = Forms.frm_rel_recibo_entrega
        r.bt_pesquisa_venda.PerformClick()
        Escolher_Venda("J44000001")
        Dim fim = Now.AddSeconds(3)
        Do Until Forms.frm_menu.ActiveMdiChild Is r OrElse Now > fim ' as the program's message loop: its messages, then Idle
            Application.DoEvents()
            Application.RaiseIdle(EventArgs.Empty)
        Loop
        RemoveHandler Forms.frm_menu.MdiChildActivate, AddressOf Inicio.Ativada
        Assert.Same(r, Forms.frm_menu.ActiveMdiChild)
        Assert.Equal("J44000001", r.txt_id_venda.Text)
    End Sub

    <Fact>
    Public Sub Erro_Num_Clique_Mostra_O_Dialogo_E_O_Programa_Segue()
        Pelo_Menu(Function(m) m.LançamentoDeHorasExtrasToolStripMenuItem)
        Dim f = Forms.frm_cad_horas_extras
        AddHandler f.Label1.Click, Sub() Throw New InvalidCastException("Conversion from string """" to type 'Double' is not valid.")
        Dim mensagem As String = Nothing
        Using relogio As New Timer With {.Interval = 100, .Enabled = True}
            AddHandler relogio.Tick, Sub()
                                         For Each d In Application.OpenForms.OfType(Of ThreadExceptionDialog).Where(Function(x) x.Visible).ToList
                                             mensagem = String.Join("|", d.Controls.OfType(Of Label).Select(Function(l) l.Text))
                                             d.DialogResult = DialogResult.Ignore
                                         Next
                                     End Sub
            Clicar(f.Label1, New Drawing.Point(5, 5), 1, Function() mensagem IsNot Nothing)
        End Using
        Assert.Contains("Conversion from string """" to type 'Double' is not valid.", mensagem)
        Assert.True(f.Visible AndAlso Forms.frm_menu.Visible)
        f.Close()
    End Sub
End Class
