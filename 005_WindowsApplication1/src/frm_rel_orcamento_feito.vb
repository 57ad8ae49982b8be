''' <summary>
''' Collects a user-id range and a company-code range, then opens frm_rel_orcamento_completo_mostra
''' inside frm_menu. Generation starts from bt_gerar or F4, and Escape or bt_sair closes the form.
''' Just before the report form opens, any blank range box is filled with a default. Company codes
''' are left-padded to three digits when their boxes lose focus. The lookup buttons show search
''' forms under the same menu parent.
''' </summary>
Public Class frm_rel_orcamento_feito

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_gerar_Click(sender As Object, e As EventArgs) Handles bt_gerar.Click
        Rotina_Gerar()
    End Sub
    ''' <summary>
    ''' Defaults turn a blank bound into an open range: user ids run from "0" to "ZZ" and companies
    ''' from "001" to "999". They are written into the text boxes themselves, so they stay visible
    ''' after generating, and nothing is passed to the report form as an argument.
    ''' </summary>
    Private Sub Rotina_Gerar()
        If txt_id_usuario_inicial.Text = "" Then txt_id_usuario_inicial.Text = "0"
        If txt_id_usuario_final.Text = "" Then txt_id_usuario_final.Text = "ZZ"
        If TXT_EMPRESA_INICIAL.Text = "" Then TXT_EMPRESA_INICIAL.Text = "001"
        If TXT_EMPRESA_FINAL.Text = "" Then TXT_EMPRESA_FINAL.Text = "999"

        ' MdiParent is set before Show so the report opens inside the menu window.
        frm_rel_orcamento_completo_mostra.MdiParent = frm_menu
        frm_rel_orcamento_completo_mostra.Show()

    End Sub

    Private Sub frm_rel_vendas_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown


        ' F4 runs the same routine as bt_gerar, so blank fields get the same defaults either way.
        If e.KeyCode = Keys.F4 Then
            'teclou F4, vai gerar
            Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            'teclou ESC, fecha
            Me.Close()
        End If
    End Sub

    Private Sub frm_rel_vendas_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Marking Enter handled and sending Tab makes it move focus to the
        ' next field in tab order.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_vendas_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Buttons 1, 2 and 5 to 8 have no Handles clause, unlike Button3 and Button4.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        frm_pesq_ccusto.MdiParent = frm_menu
        frm_pesq_ccusto.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        frm_pesq_ccusto.MdiParent = frm_menu
        frm_pesq_ccusto.Show()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        frm_pesq_usuario.MdiParent = frm_menu
        frm_pesq_usuario.Show()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        frm_pesq_usuario.MdiParent = frm_menu
        frm_pesq_usuario.Show()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs)
        frm_pesq_fp.MdiParent = frm_menu
        frm_pesq_fp.Show()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs)
        frm_pesq_fp.MdiParent = frm_menu
        frm_pesq_fp.Show()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs)
        frm_pesq_cp.MdiParent = frm_menu
        frm_pesq_cp.Show()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs)
        frm_pesq_cp.MdiParent = frm_menu
        frm_pesq_cp.Show()
    End Sub

    ''' <summary>
    ''' Padding matches the three-digit defaults, so "7" becomes "007", while "1234" stays as it is
    ''' because PadLeft never truncates. A blank box is left blank so Rotina_Gerar can supply its
    ''' default.
    ''' </summary>
    Private Sub TXT_EMPRESA_INICIAL_LostFocus(sender As Object, e As EventArgs) Handles TXT_EMPRESA_INICIAL.LostFocus
        If TXT_EMPRESA_INICIAL.Text <> "" Then
            'se não está em branco, então padleft neste campo, "0", 3.

            TXT_EMPRESA_INICIAL.Text = TXT_EMPRESA_INICIAL.Text.PadLeft(3, "0"c)


        End If
    End Sub
    Private Sub TXT_EMPRESA_INICIAL_TextChanged(sender As Object, e As EventArgs) Handles TXT_EMPRESA_INICIAL.TextChanged

    End Sub

    ''' <summary>
    ''' The upper bound is padded the same way, so "45" becomes "045".
    ''' </summary>
    Private Sub TXT_EMPRESA_FINAL_LostFocus(sender As Object, e As EventArgs) Handles TXT_EMPRESA_FINAL.LostFocus
        If TXT_EMPRESA_FINAL.Text <> "" Then
            'se não está em branco, então padleft neste campo, "0", 3.

            TXT_EMPRESA_FINAL.Text = TXT_EMPRESA_FINAL.Text.PadLeft(3, "0"c)


        End If
    End Sub

    Private Sub TXT_EMPRESA_FINAL_TextChanged(sender As Object, e As EventArgs) Handles TXT_EMPRESA_FINAL.TextChanged

    End Sub
End Class
