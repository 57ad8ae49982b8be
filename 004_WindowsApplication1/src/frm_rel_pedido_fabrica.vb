' Collects a start and end sale number, padding each to nine digits with leading zeros when its
' field loses focus. The report form is opened by the button or F4, while Escape or the exit
' button closes this form.
Imports System.Data.Odbc
Public Class frm_rel_pedido_fabrica

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        frm_rel_pedido_fabrica_mostra.Show()
    End Sub

    Private Sub frm_rel_pedido_fabrica_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' F4 repeats the bt_gerar action and opens the same display form.
        If e.KeyCode = Keys.F4 Then
            frm_rel_pedido_fabrica_mostra.Show()
        ElseIf e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub

    Private Sub frm_rel_pedido_fabrica_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is swallowed and replaced by a Tab keystroke, so it moves focus to the next
        ' control.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txt_numero_venda_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_numero_venda_inicial.LostFocus
        ' A blank field is skipped so it stays blank rather than becoming nine zeros. For example,
        ' "123" becomes "000000123", and text already nine characters or longer is unchanged.
        If Me.txt_numero_venda_inicial.Text <> "" Then
            Me.txt_numero_venda_inicial.Text = Me.txt_numero_venda_inicial.Text.PadLeft(9, "0"c)
        End If
    End Sub

    Private Sub txt_numero_venda_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_numero_venda_final.LostFocus
        ' This applies the same padding rule as the initial field, so both range limits share one
        ' format.
        If Me.txt_numero_venda_final.Text <> "" Then
            Me.txt_numero_venda_final.Text = Me.txt_numero_venda_final.Text.PadLeft(9, "0"c)
        End If
    End Sub

    Private Sub frm_rel_pedido_fabrica_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
