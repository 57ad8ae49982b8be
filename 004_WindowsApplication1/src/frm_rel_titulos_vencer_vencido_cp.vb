' Collects filter ranges for a report of accounts-payable titles that are due or overdue, and
' opens the report form once the required filters are filled in. On load, the two supplier combo
' boxes are filled from the fornecedor table. F4 or the generate button runs Rotina_Gerar, which
' validates the filters before showing the report form. Escape or the exit button closes the form,
' and cost-center codes are zero-padded when their boxes lose focus.
Imports ADODB
Public Class frm_rel_titulos_vencer_vencido_cp

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_rel_titulo_vencer_vencido_cr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' F4 runs the same routine as the generate button.
        If e.KeyCode = Keys.F4 Then
            Call Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_rel_titulos_vencer_vencido_cp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Marking Enter as handled and sending Tab moves focus to the next control instead of
        ' submitting.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_titulo_vencer_vencido_cr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Carregar_Fornecedor()
    End Sub

    Private Sub Carregar_Fornecedor()
        TB = New ADODB.Recordset
        ' A client-side cursor keeps RecordCount accurate, and the empty-table check below relies
        ' on it.
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from fornecedor order by razao_social", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                ' Both combo boxes get the same list of supplier names, in razao_social order.
                cmb_fornecedor_inicial.Items.Add(TB.Fields("razao_social").Value)
                cmb_fornecedor_final.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub Rotina_Gerar()
        ' A blank company range widens to "000" through "999", so company is the only filter that
        ' may be left empty.
        If TXT_EMPRESA_INICIAL.Text = "" Then TXT_EMPRESA_INICIAL.Text = "000"
        If TXT_EMPRESA_FINAL.Text = "" Then TXT_EMPRESA_FINAL.Text = "999"
        ' The checks run in this order, so only the first blank field is reported and focused, and
        ' the report opens only when none are blank.
        If cmb_fornecedor_inicial.Text = "" Then
            MsgBox("Escolha o fornecedor inicial.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Erro.")
            cmb_fornecedor_inicial.Focus()
        ElseIf cmb_fornecedor_final.Text = "" Then
            MsgBox("Escolha o fornecedor final.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Erro.")
            cmb_fornecedor_final.Focus()
        ElseIf txt_ccusto_inicial.Text = "" Then
            MsgBox("Escolha o centro de custo inicial.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Erro.")
            txt_ccusto_inicial.Focus()
        ElseIf txt_ccusto_final.Text = "" Then
            MsgBox("Escolha o centro de custo final.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Erro.")
            txt_ccusto_final.Focus()
        ElseIf cmb_status.Text = "" Then
            MsgBox("Escolha o status do título.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Erro.")
            cmb_status.Focus()
        Else
            frm_rel_titulos_vencer_vencido_cp_mostra.Show()
        End If
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        Call Rotina_Gerar()
    End Sub

    Private Sub txt_ccusto_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ccusto_inicial.LostFocus
        If txt_ccusto_inicial.Text <> "" Then
            ' Pads the code to six digits, so "42" becomes "000042"; text of six or more
            ' characters stays unchanged.
            txt_ccusto_inicial.Text = txt_ccusto_inicial.Text.PadLeft(6, "0")
        End If
    End Sub

    Private Sub txt_ccusto_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ccusto_final.LostFocus
        If txt_ccusto_final.Text <> "" Then
            txt_ccusto_final.Text = txt_ccusto_final.Text.PadLeft(6, "0")
        End If
    End Sub
End Class
