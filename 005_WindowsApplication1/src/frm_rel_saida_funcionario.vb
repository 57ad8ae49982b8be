''' <summary>
''' Collects the filters of the employee exit report and opens frm_rel_saida_funcionario_mostra as
''' an MDI child of frm_menu. The two search buttons name the target box in vOnde_Vou before opening
''' frm_pesq_usuario, and generating clears it after filling blank bounds. Enter acts as Tab, F4
''' generates and Esc closes.
''' </summary>
Public Class frm_rel_saida_funcionario

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_rel_saida_funcionario_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_rel_saida_funcionario_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_saida_funcionario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmb_status.Items.AddRange(New Object() {"Sim", "Nao", "Todos"})
        cmb_status.Text = "Todos"
    End Sub

    ''' <summary>
    ''' frm_pesq_usuario sends the picked user id back to the box named by vOnde_Vou.
    ''' </summary>
    Private Sub bt_pesq_usuario_inicial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesq_usuario_inicial.Click
        ' vOnde_Vou is set before Show so the target box is already known when a user is picked.
        vOnde_Vou = "saida_funcionario_inicial"
        frm_pesq_usuario.MdiParent = frm_menu
        frm_pesq_usuario.Show()
    End Sub

    Private Sub bt_pesq_usuario_final_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesq_usuario_final.Click
        vOnde_Vou = "saida_funcionario_final"
        frm_pesq_usuario.MdiParent = frm_menu
        frm_pesq_usuario.Show()
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        Rotina_Gerar()
    End Sub

    Private Sub Rotina_Gerar()
        ' Blank range bounds take the full range, as in the other report filters.
        If txt_id_usuario_inicial.Text = "" Then txt_id_usuario_inicial.Text = "0"
        If txt_id_usuario_final.Text = "" Then txt_id_usuario_final.Text = "ZZ"
        If txt_id_atendimento_inicial.Text = "" Then txt_id_atendimento_inicial.Text = "000000000"
        If txt_id_atendimento_final.Text = "" Then txt_id_atendimento_final.Text = "999999999"
        ' With vOnde_Vou blank, no box is named for a later pick from frm_pesq_usuario to fill.
        vOnde_Vou = ""
        frm_rel_saida_funcionario_mostra.MdiParent = frm_menu
        frm_rel_saida_funcionario_mostra.Show()
    End Sub
End Class
