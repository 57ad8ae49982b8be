''' <summary>
''' Collects a sale number range for a factory order report and opens the display form before
''' closing itself. Enter acts as Tab and Escape closes. F4 shows the display form without closing
''' this one. Both number boxes are zero-padded to nine characters on losing focus.
''' </summary>
Public Class frm_rel_pedido_fabrica

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_gerar_Click(sender As Object, e As EventArgs) Handles bt_gerar.Click
        ' The menu form is set as MDI parent before Show, so the display form opens inside it.
        frm_rel_pedido_fabrica_mostra.MdiParent = frm_menu
        frm_rel_pedido_fabrica_mostra.Show()
        Me.Close()
    End Sub

    Private Sub frm_rel_pedido_fabrica_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F4 Then
            frm_rel_pedido_fabrica_mostra.Show()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub frm_rel_pedido_fabrica_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress

        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' Marking the key handled stops the default Enter behaviour, and the Tab sent next
            ' moves focus on.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub txt_numero_venda_inicial_LostFocus(sender As Object, e As EventArgs) Handles txt_numero_venda_inicial.LostFocus

        If txt_numero_venda_inicial.Text <> "" Then
            ' "123" becomes "000000123", longer text is unchanged, and an empty box stays empty.
            txt_numero_venda_inicial.Text = txt_numero_venda_inicial.Text.PadLeft(9, "0"c)
        End If

    End Sub

    Private Sub txt_numero_venda_final_LostFocus(sender As Object, e As EventArgs) Handles txt_numero_venda_final.LostFocus
        If txt_numero_venda_final.Text <> "" Then
            ' Same nine-character padding as the initial number.
            txt_numero_venda_final.Text = txt_numero_venda_final.Text.PadLeft(9, "0"c)
        End If
    End Sub

    Private Sub frm_rel_pedido_fabrica_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
