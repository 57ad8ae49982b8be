''' <summary>
''' Collects the filters of the sales reports and opens the viewer of the grouping chosen in
''' cmb_relatorio. Code boxes are zero-padded when they lose focus, blank bounds get full-range
''' defaults on generation, and the chosen viewer form is shown as an MDI child of frm_menu. Enter
''' acts as Tab, F4 generates and Esc closes; the viewers read the filters from this form's default
''' instance, so it must stay open while they load.
''' </summary>
Public Class frm_rel_vendas

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_rel_vendas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F4 Then
            Call Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_rel_vendas_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Keys.Enter has the same value as Keys.Return, so this matches the Enter handling of the
        ' other filter forms.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_vendas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmb_relatorio.Items.AddRange(New Object() {"Centro de Custo", "Pedido Completo", "Condição de Pagamento", "Data", "Família", "Forma de Pagamento", "Resumo", "Vendedor", "Venda Bruta por Período"})
        ' Counting from 0 for Centro de Custo, index 3 is Data, so the date report is preselected.
        cmb_relatorio.SelectedIndex = 3
    End Sub

    ''' <summary>
    ''' Codes are padded like the stored ones: six digits, the company three.
    ''' </summary>
    Private Sub Codigo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ccusto_inicial.LostFocus, txt_ccusto_final.LostFocus, txt_id_fp_inicial.LostFocus, txt_id_fp_final.LostFocus, txt_id_cp_inicial.LostFocus, txt_id_cp_final.LostFocus, txt_familia_inicial.LostFocus, txt_familia_final.LostFocus
        ' sender is Object, so .Text is resolved at run time; a typed 7 becomes 000007, and text
        ' already six or more characters long is kept.
        If sender.Text <> "" Then sender.Text = sender.Text.PadLeft(6, "0"c)
    End Sub

    Private Sub Empresa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_EMPRESA_INICIAL.LostFocus, TXT_EMPRESA_FINAL.LostFocus
        ' A typed 5 becomes 005.
        If sender.Text <> "" Then sender.Text = sender.Text.PadLeft(3, "0"c)
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        Call Rotina_Gerar()
    End Sub

    ''' <summary>
    ''' Each blank range bound gets its full-range default, then the viewer of the chosen grouping
    ''' opens; the viewers read these boxes from this form's default instance.
    ''' </summary>
    Private Sub Rotina_Gerar()
        ' An untouched range thus spans every stored code, e.g. family 000000 to 999999 and
        ' company 000 to 999.
        If txt_ccusto_inicial.Text = "" Then txt_ccusto_inicial.Text = "000000"
        If txt_ccusto_final.Text = "" Then txt_ccusto_final.Text = "999999"
        If txt_id_usuario_inicial.Text = "" Then txt_id_usuario_inicial.Text = "0"
        If txt_id_usuario_final.Text = "" Then txt_id_usuario_final.Text = "ZZ"
        If txt_id_fp_inicial.Text = "" Then txt_id_fp_inicial.Text = "000000"
        If txt_id_fp_final.Text = "" Then txt_id_fp_final.Text = "999999"
        If txt_id_cp_inicial.Text = "" Then txt_id_cp_inicial.Text = "000000"
        If txt_id_cp_final.Text = "" Then txt_id_cp_final.Text = "999999"
        If txt_familia_inicial.Text = "" Then txt_familia_inicial.Text = "000000"
        If txt_familia_final.Text = "" Then txt_familia_final.Text = "999999"
        If TXT_EMPRESA_INICIAL.Text = "" Then TXT_EMPRESA_INICIAL.Text = "000"
        If TXT_EMPRESA_FINAL.Text = "" Then TXT_EMPRESA_FINAL.Text = "999"

        Dim relatorio As Form
        ' The text, not the index, picks the viewer; Data, and any text outside the list, falls to
        ' Case Else, the date report.
        Select Case cmb_relatorio.Text
            Case "Centro de Custo" : relatorio = frm_rel_vendas_por_ccusto_mostra
            Case "Pedido Completo" : relatorio = frm_rel_vendas_por_completo
            Case "Condição de Pagamento" : relatorio = frm_rel_vendas_por_cp_mostra
            Case "Família" : relatorio = frm_rel_vendas_por_familia_mostra
            Case "Forma de Pagamento" : relatorio = frm_rel_vendas_por_fp
            Case "Resumo" : relatorio = frm_rel_vendas_por_resumo_mostra
            Case "Vendedor" : relatorio = frm_rel_vendas_por_vendedor_mostra
            Case "Venda Bruta por Período" : relatorio = frm_rel_bruto_periodo_mostra
            Case Else : relatorio = frm_rel_vendas_por_data_mostra
        End Select
        ' Each case names a form's default instance, so an already open viewer is only brought
        ' forward, and its Load, which applies the filters, does not run again.
        relatorio.MdiParent = frm_menu
        relatorio.Show()
    End Sub
End Class
