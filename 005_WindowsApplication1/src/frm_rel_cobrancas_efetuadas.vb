''' <summary>
''' Collects a client code range for a report of collections made and opens the report display form.
''' Client code boxes are zero-padded to six characters when they lose focus, and Enter acts like
''' Tab to move between fields. F4 or the generate button shows frm_rel_cobrancas_efetuada_mostra
''' inside frm_menu, and Escape or the exit button closes the form. Each lookup button first stores
''' a field name in the shared vNome_Formulario and then shows the client search form.
''' </summary>
Public Class frm_rel_cobrancas_efetuadas
    Private Sub txt_cliente_inicial_LostFocus(sender As Object, e As EventArgs) Handles txt_cliente_inicial.LostFocus
        If Not txt_cliente_inicial.Text = "" Then
            ' For example, "42" becomes "000042"; text of six or more characters is unchanged.
            txt_cliente_inicial.Text = txt_cliente_inicial.Text.PadLeft(6, "0"c)
        End If
    End Sub

    Private Sub txt_cliente_final_LostFocus(sender As Object, e As EventArgs) Handles txt_cliente_final.LostFocus
        If Not txt_cliente_final.Text = "" Then
            txt_cliente_final.Text = txt_cliente_final.Text.PadLeft(6, "0"c)
        End If
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Close()
    End Sub

    Private Sub bt_gerar_Click(sender As Object, e As EventArgs) Handles bt_gerar.Click
        frm_rel_cobrancas_efetuada_mostra.MdiParent = frm_menu
        frm_rel_cobrancas_efetuada_mostra.Show()
    End Sub

    Private Sub frm_rel_cobrancas_efetuadas_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            ' Same steps as bt_gerar_Click, so F4 acts as its shortcut.
            frm_rel_cobrancas_efetuada_mostra.MdiParent = frm_menu
            frm_rel_cobrancas_efetuada_mostra.Show()
        ElseIf e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub

    Private Sub frm_rel_cobrancas_efetuadas_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter arrives as character 13; marking it handled stops that character before Tab is
        ' sent in its place.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Set before Show so that vNome_Formulario already names the initial field when the search
        ' form opens.
        vNome_Formulario = "frm_rel_cobrancas_efetuadas_inicial"
        frm_pesq_cliente_cadastro.MdiParent = frm_menu
        frm_pesq_cliente_cadastro.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Names the final field instead, mirroring Button1_Click.
        vNome_Formulario = "frm_rel_cobrancas_efetuadas_final"
        frm_pesq_cliente_cadastro.MdiParent = frm_menu
        frm_pesq_cliente_cadastro.Show()
    End Sub
End Class
