''' <summary>
''' Gathers filter values for a report and opens the report view form. Sale-ID boxes are zero-padded
''' to nine digits when they lose focus. F4 and the Gerar button each dispose the view, set it as an
''' MDI child of frm_menu and show it, but only Gerar then closes this form. Enter acts as Tab to
''' move between fields, and Escape or Sair close the form.
''' </summary>
Public Class frm_rel_ordem_montagem
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub


    Private Sub txt_id_venda_inicial_LostFocus(sender As Object, e As EventArgs) Handles txt_id_venda_inicial.LostFocus

        If (txt_id_venda_inicial.Text <> "") Then

            ' Pads to nine characters, so 123 becomes 000000123. Text that is already nine or more
            ' characters long stays as it is, and an empty box stays empty because of the check
            ' above.
            txt_id_venda_inicial.Text = txt_id_venda_inicial.Text.PadLeft(9, "0"c)
        End If

    End Sub

    Private Sub txt_id_venda_final_LostFocus(sender As Object, e As EventArgs) Handles txt_id_venda_final.LostFocus

        If (txt_id_venda_final.Text <> "") Then

            txt_id_venda_final.Text = txt_id_venda_final.Text.PadLeft(9, "0"c)
        End If

    End Sub

    Private Sub frm_rel_ordem_montagem_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F4 Then

            ' F4 opens the report but leaves this form open, while the Gerar button also closes
            ' it. An open view is disposed first, so a new one loads the current filters.
            My.Forms.frm_rel_ordem_montagem_mostra.Dispose()
            ' MdiParent is set before Show so the view opens inside frm_menu. After the Dispose
            ' above, My.Forms hands back a new instance.
            My.Forms.frm_rel_ordem_montagem_mostra.MdiParent = My.Forms.frm_menu
            My.Forms.frm_rel_ordem_montagem_mostra.Show()


        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()

        End If
    End Sub

    Private Sub frm_rel_ordem_montagem_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress

        If e.KeyChar() = Convert.ToChar(Keys.Enter) Then
            e.Handled = True                ' Aqui informa-se que o caracter pressionado foi manipulado
            SendKeys.Send("{TAB}")            ' Aqui sera executado o TAB 
        End If

    End Sub

    Private Sub bt_gerar_Click(sender As Object, e As EventArgs) Handles bt_gerar.Click
        My.Forms.frm_rel_ordem_montagem_mostra.Dispose()
        My.Forms.frm_rel_ordem_montagem_mostra.MdiParent = My.Forms.frm_menu
        My.Forms.frm_rel_ordem_montagem_mostra.Show()

        ' The view is shown before this form closes, and its MDI parent is frm_menu, not this
        ' form.
        Me.Close()
    End Sub

    Private Sub txt_equipe_inicial_LostFocus(sender As Object, e As EventArgs) Handles txt_equipe_inicial.LostFocus

    End Sub

    Private Sub txt_equipe_final_LostFocus(sender As Object, e As EventArgs) Handles txt_equipe_final.LostFocus

    End Sub

    Private Sub txt_equipe_inicial_TextChanged(sender As Object, e As EventArgs) Handles txt_equipe_inicial.TextChanged

    End Sub

    Private Sub frm_rel_ordem_montagem_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
