''' <summary>
''' Reprints one purchase order. The number typed here is zero-padded to nine digits and stored in
''' vPesquisa2, then frm_rel_ordem_compra_mostra opens as an MDI child of frm_menu; a blank number
''' shows an error instead. Enter acts as Tab, F4 generates and Esc closes.
''' </summary>
Public Class frm_rel_reimprimir_ordem_compra

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_rel_reimprimir_ordem_compra_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_rel_reimprimir_ordem_compra_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txt_id_ordem_compra_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_ordem_compra.LostFocus
        If txt_id_ordem_compra.Text <> "" Then
            ' PadLeft only adds zeros, so 123 becomes 000000123, while a longer text is kept
            ' whole.
            txt_id_ordem_compra.Text = txt_id_ordem_compra.Text.PadLeft(9, "0"c)
        End If
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        Rotina_Gerar()
    End Sub

    Private Sub Rotina_Gerar()
        If txt_id_ordem_compra.Text <> "" Then
            ' frm_rel_ordem_compra_mostra reads the order number from vPesquisa2.
            vPesquisa2 = txt_id_ordem_compra.Text.PadLeft(9, "0"c)
            frm_rel_ordem_compra_mostra.MdiParent = frm_menu
            frm_rel_ordem_compra_mostra.Show()
        Else
            MsgBox("Informe o número da ordem de compra.", MsgBoxStyle.Critical, "Erro.")
            txt_id_ordem_compra.Focus()
        End If
    End Sub
End Class
