Imports System.Windows.Forms

''' <summary>Customer service from the menu's "Atendimento" (frm_cad_atendimento), its search, history and checklists.</summary>
Public Class Atendimento
    Implements IDisposable

    Private ReadOnly Forms As WindowsApplication1.My.MyProject.MyForms = WindowsApplication1.My.MyProject.Forms

    Public Sub New()
        Assert.True(Conectar())
        vUsuario = "ADMIN"
        Limpar()
        Conexao.Execute("insert into usuario (id_usuario, nome, cargo_ocupacao) values ('J2A', 'ATENDENTE J2', 'Vendedor')")
        Conexao.Execute("insert into cliente (id_cliente, razao_social, status_cliente, endereco, numero, bairro, telefone_1, e_mail) values ('990202', 'CLIENTE ATENDIDO J2', 'Ativo', 'RUA J2', '7', 'CENTRO', '1133334444', 'j2@teste.example')")
    End Sub

    Private Sub Limpar()
        For Each s In {"usuario where id_usuario = 'J2A'", "cliente where id_cliente = '990202'", "historico_atendimento where id_atendimento in (select id_atendimento from atendimento where id_usuario = 'J2A')",
                       "rastreio_atendimento where id_atendimento in (select id_atendimento from atendimento where id_usuario = 'J2A')", "atendimento where id_usuario = 'J2A'"}
            Conexao.Execute("delete from " & s)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Limpar()
    End Sub

    ''' <summary>Types into a box and leaves it, as the user does.</summary>
    Private Shared Sub Digitar(c As Control, texto As String)
        c.Focus()
        c.Text = texto
        c.FindForm.SelectNextControl(c, True, True, True, True)
    End Sub

    ''' <summary>Raises a control's event that only the mouse raises, e.g. a grid's double-click.</summary>
    Private Shared Sub Disparar(c As Object, metodo As String, e As EventArgs)
        c.GetType.GetMethod(metodo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {e.GetType}, Nothing).Invoke(c, {e})
    End Sub

    Private Function Valor(sql As String) As Object
        TB = New ADODB.Recordset
        TB.Open(sql, Conexao, 2, 3)
        Valor = If(TB.EOF, Nothing, TB.Fields("v").Value)
        TB.Close()
    End Function

    ''' <summary>A visit: refused without the e-mail, saved with its history; found by the search screen and loaded back, changed, then marked lost.</summary>
    <Fact>
    Public Sub Atendimento_Grava_Acha_Altera_E_Perde()
        Using d As New Dialogos
            Forms.frm_menu.Show()
            Forms.frm_menu.AtendimentoToolStripMenuItem.PerformClick()
            Dim f = Forms.frm_cad_atendimento
            Digitar(f.cmb_usuario, "ATENDENTE J2")
            Digitar(f.cmb_nome_cliente, "CLIENTE ATENDIDO J2")
            Assert.Equal("RUA J2 - n.7", f.txt_endereco.Text)
            f.cmb_como_conheceu.Text = "Outdoor"
            f.txt_descricao_ambiente.Text = "COZINHA"
            Digitar(f.cmb_perspectiva, "15000")
            f.txt_email.Text = ""
            f.txt_celular_01.Text = "11999990000"
            f.bt_salvar.PerformClick()
            Assert.Contains("Informe o email do cliente.", d.Textos)
            f.txt_email.Text = "j2@teste.example"
            f.bt_salvar.PerformClick()
            Dim id As String = Valor("select id_atendimento v from atendimento where id_usuario = 'J2A' and status = 'Aberto' and perspectiva_investimento = 15000")
            Assert.Equal("Início atendimento.", Valor("select comentario v from historico_atendimento where id_atendimento = '" & id & "'"))
            Forms.frm_cad_atendimento_mostra.Close()

            f.bt_pesquisar.PerformClick()
            Dim p = Forms.frm_cad_atendimento_pesq
            p.txt_pesquisa.Text = "CLIENTE ATENDIDO J2"
            p.bt_pesquisar.PerformClick()
            Assert.Equal(id, p.dbg_atendimento.Rows(0).Cells(0).Value)
            p.dbg_atendimento.CurrentCell = p.dbg_atendimento.Rows(0).Cells(0)
            Disparar(p.dbg_atendimento, "OnCellMouseDoubleClick", New DataGridViewCellMouseEventArgs(0, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)))
            f.SelectNextControl(f.txt_id_atendimento, True, True, True, True)
            Assert.Equal("COZINHA", f.txt_descricao_ambiente.Text)
            f.txt_descricao_ambiente.Text = "COZINHA E DORMITORIO"
            f.bt_salvar.PerformClick()
            Forms.frm_cad_atendimento_mostra.Close()
            Assert.Equal("COZINHA E DORMITORIO", Valor("select descricao v from atendimento where id_atendimento = '" & id & "'"))

            Digitar(f.txt_id_atendimento, id)
            f.txt_motivo_fechamento.Text = "PRECO"
            f.bt_perdido.PerformClick()
            f.Close()
            Forms.frm_menu.Close()
            Assert.Equal("Perdido", Valor("select status v from atendimento where id_atendimento = '" & id & "'"))
        End Using
    End Sub
End Class
