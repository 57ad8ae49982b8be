''' <summary>
''' Opens the deleted-vouchers report. This form only adds key handling (Enter as Tab, F4 to
''' generate, Esc to close) and shows frm_rel_vales_excluidos_mostra as an MDI child of frm_menu,
''' with no filter checked or defaulted here.
''' </summary>
Public Class frm_rel_vales_excluidos

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_rel_vales_excluidos_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_rel_vales_excluidos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        Rotina_Gerar()
    End Sub

    Private Sub Rotina_Gerar()
        ' If the viewer is already open, Show only brings it forward; its Load runs again only
        ' after it has been closed.
        frm_rel_vales_excluidos_mostra.MdiParent = frm_menu
        frm_rel_vales_excluidos_mostra.Show()
    End Sub
End Class
