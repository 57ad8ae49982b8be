''' <summary>
''' A report filter form that collects start and end bounds for cost center, user, fp and cp ranges,
''' then opens frm_rel_orcamento_completo_mostra. Code fields are zero-padded to six characters when
''' they lose focus. Generating the report fills any blank bound with the widest default before the
''' next form opens. The generate button and F4 both run the same routine. Enter acts as Tab, Escape
''' closes the form, and the paired lookup buttons open search forms inside frm_menu.
''' </summary>
Public Class frm_rel_orcamento_feito

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub txt_ccusto_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ccusto_inicial.LostFocus
        If txt_ccusto_inicial.Text <> "" Then
            ' PadLeft only adds zeros on the left, so "42" becomes "000042", and text already six
            ' or more characters long is unchanged. An empty box is skipped so it stays blank and
            ' later gets the default bound.
            txt_ccusto_inicial.Text = txt_ccusto_inicial.Text.PadLeft(6, "0"c)
        End If
    End Sub

    Private Sub txt_ccusto_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ccusto_final.LostFocus
        If txt_ccusto_final.Text <> "" Then
            txt_ccusto_final.Text = txt_ccusto_final.Text.PadLeft(6, "0"c)
        End If
    End Sub

    Private Sub txt_id_fp_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_fp_inicial.LostFocus
        If txt_id_fp_inicial.Text <> "" Then
            txt_id_fp_inicial.Text = txt_id_fp_inicial.Text.PadLeft(6, "0"c)
        End If
    End Sub

    Private Sub txt_id_fp_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_fp_final.LostFocus
        If txt_id_fp_final.Text <> "" Then
            txt_id_fp_final.Text = txt_id_fp_final.Text.PadLeft(6, "0"c)
        End If
    End Sub

    Private Sub txt_id_cp_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_cp_inicial.LostFocus
        If txt_id_cp_inicial.Text <> "" Then
            txt_id_cp_inicial.Text = txt_id_cp_inicial.Text.PadLeft(6, "0"c)
        End If
    End Sub

    Private Sub txt_id_cp_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_cp_final.LostFocus
        If txt_id_cp_final.Text <> "" Then
            txt_id_cp_final.Text = txt_id_cp_final.Text.PadLeft(6, "0"c)
        End If
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        ' The button and the F4 key both call this routine, so both paths apply the same defaults.
        Call Rotina_Gerar()
    End Sub

    Private Sub Rotina_Gerar()
        ' Each blank bound is written back into its text box, so the user sees the values actually
        ' used. For example, a start of "000120" with an empty end becomes the range "000120" to
        ' "999999".
        If txt_ccusto_inicial.Text = "" Then
            txt_ccusto_inicial.Text = "000000"
        End If

        If txt_ccusto_final.Text = "" Then
            txt_ccusto_final.Text = "999999"
        End If

        ' The user bounds are not padded on LostFocus, and their defaults "0" and "ZZ" are kept as
        ' plain text.
        If txt_id_usuario_inicial.Text = "" Then
            txt_id_usuario_inicial.Text = "0"
        End If

        If txt_id_usuario_final.Text = "" Then
            txt_id_usuario_final.Text = "ZZ"
        End If

        If txt_id_fp_inicial.Text = "" Then
            txt_id_fp_inicial.Text = "000000"
        End If

        If txt_id_fp_final.Text = "" Then
            txt_id_fp_final.Text = "999999"
        End If

        If txt_id_cp_inicial.Text = "" Then
            txt_id_cp_inicial.Text = "000000"
        End If

        If txt_id_cp_final.Text = "" Then
            txt_id_cp_final.Text = "999999"
        End If

        ' This runs only after all eight fields are filled, so no bound is empty when the form
        ' opens.
        frm_rel_orcamento_completo_mostra.Show()
    End Sub

    Private Sub frm_rel_vendas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' F4 does the same as bt_gerar, and Escape does the same as bt_sair.
        If e.KeyCode = Keys.F4 Then
            Call Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_rel_vendas_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter arrives as character 13. Setting Handled stops the default handling, and the sent
        ' Tab moves focus to the next control in tab order.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_vendas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' MdiParent is set before Show so the search form opens inside frm_menu. Button1 and
        ' Button2 open the same form, and each later pair of buttons also shares one search form.
        frm_pesq_ccusto.MdiParent = frm_menu
        frm_pesq_ccusto.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        frm_pesq_ccusto.MdiParent = frm_menu
        frm_pesq_ccusto.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        frm_pesq_usuario.MdiParent = frm_menu
        frm_pesq_usuario.Show()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        frm_pesq_usuario.MdiParent = frm_menu
        frm_pesq_usuario.Show()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        frm_pesq_fp.MdiParent = frm_menu
        frm_pesq_fp.Show()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        frm_pesq_fp.MdiParent = frm_menu
        frm_pesq_fp.Show()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        frm_pesq_cp.MdiParent = frm_menu
        frm_pesq_cp.Show()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        frm_pesq_cp.MdiParent = frm_menu
        frm_pesq_cp.Show()
    End Sub
End Class
