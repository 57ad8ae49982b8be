''' <summary>
''' Pads the id_venda and equipe range fields with leading zeros as they lose focus: id_venda to 9
''' digits, equipe to 6. Enter moves focus like Tab, F4 runs bt_gerar and Escape closes the form.
''' Generating closes any visible frm_rel_ordem_montagem_mostra before showing it again.
''' </summary>
Public Class frm_rel_ordem_montagem

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub


    Private Sub txt_id_venda_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_venda_inicial.LostFocus
        If txt_id_venda_inicial.Text <> "" Then
            ' A blank field is left blank rather than turned into zeros; "42" becomes "000000042",
            ' and text already 9 or more characters long stays unchanged.
            txt_id_venda_inicial.Text = txt_id_venda_inicial.Text.PadLeft(9, "0")
        End If
    End Sub

    Private Sub txt_id_venda_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_venda_final.LostFocus
        If txt_id_venda_final.Text <> "" Then
            txt_id_venda_final.Text = txt_id_venda_final.Text.PadLeft(9, "0")
        End If
    End Sub

    Private Sub frm_rel_ordem_montagem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            ' PerformClick runs the same handler as a mouse click, so F4 and the button behave
            ' identically.
            bt_gerar.PerformClick()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_rel_ordem_montagem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' Marking Enter handled stops the focused control from also acting on it before
            ' SendKeys moves focus onward.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        ' Closing a visible instance first means a repeated click reopens the form instead of
        ' leaving the open window as it was.
        If frm_rel_ordem_montagem_mostra.Visible Then
            frm_rel_ordem_montagem_mostra.Close()
        End If
        frm_rel_ordem_montagem_mostra.Show()
    End Sub

    Private Sub txt_equipe_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_equipe_inicial.LostFocus
        If txt_equipe_inicial.Text <> "" Then
            ' "7" becomes "000007".
            txt_equipe_inicial.Text = txt_equipe_inicial.Text.PadLeft(6, "0")
        End If
    End Sub

    Private Sub txt_equipe_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_equipe_final.LostFocus
        If txt_equipe_final.Text <> "" Then
            txt_equipe_final.Text = txt_equipe_final.Text.PadLeft(6, "0")
        End If
    End Sub
End Class
