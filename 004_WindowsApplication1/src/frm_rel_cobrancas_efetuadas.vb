''' <summary>
''' Takes a starting and ending client code and opens the display form for the report of collections
''' carried out. Each code box is zero-padded to six digits when it loses focus. F4 and the generate
''' button both open the display form, while Escape and the exit button close this form.
''' </summary>
Public Class frm_rel_cobrancas_efetuadas

    Private Sub txt_cliente_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_cliente_inicial.LostFocus

        If Not txt_cliente_inicial.Text = "" Then
            ' For example, "42" becomes "000042". An empty box stays empty, and input of six or
            ' more characters is left unchanged.
            txt_cliente_inicial.Text = txt_cliente_inicial.Text.PadLeft(6, "0")
        End If

    End Sub

    Private Sub txt_cliente_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_cliente_final.LostFocus

        If Not txt_cliente_final.Text = "" Then
            txt_cliente_final.Text = txt_cliente_final.Text.PadLeft(6, "0")
        End If

    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        frm_rel_cobrancas_efetuada_mostra.Show()
    End Sub

    Private Sub frm_rel_cobrancas_efetuadas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then

            ' Same action as the generate button.
            frm_rel_cobrancas_efetuada_mostra.Show()

        ElseIf e.KeyCode = Keys.Escape Then

            Me.Close()

        End If
    End Sub
    'Enter passa para tab
    Private Sub frm_rel_cobrancas_efetuadas_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            ' Marks the Enter keystroke as handled so it is not processed further, then sends a
            ' Tab to move focus to the next control.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
End Class
