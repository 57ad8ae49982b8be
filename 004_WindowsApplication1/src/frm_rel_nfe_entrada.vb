''' <summary>
''' Lets the user pick a range of suppliers and then opens frm_rel_nfe_entrada_mostra to show the
''' report. On load, both combo boxes are filled with every supplier's razao_social in alphabetical
''' order. F4 or bt_gerar runs Rotina_Gerar, which requires text in both combos before it opens the
''' viewer. Escape or bt_sair closes the form. The viewer reads this form's date pickers and combo
''' texts through its default instance, so those controls must still hold the chosen values when the
''' viewer loads.
''' </summary>
Public Class frm_rel_nfe_entrada

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

    Private Sub frm_rel_nfe_entrada_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.F4 Then
            Call Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub Rotina_Gerar()

        ' Only empty text is rejected, so a typed name that is not in the list still passes and
        ' becomes a range bound.
        If cmb_fornecedor_inicial.Text <> "" Then
            If cmb_fornecedor_final.Text <> "" Then
                ' Closing a visible viewer disposes it, so Show creates a fresh default instance
                ' whose Load handler rebuilds the filter from the current values.
                If frm_rel_nfe_entrada_mostra.Visible Then frm_rel_nfe_entrada_mostra.Close()
                frm_rel_nfe_entrada_mostra.Show()
            Else
                MsgBox("Informe o fornecedor final.", MsgBoxStyle.Information, "Informação.")
                cmb_fornecedor_final.Focus()
            End If
        Else
            MsgBox("Informe o fornecedor inicial.", MsgBoxStyle.Information, "Informação.")
            cmb_fornecedor_inicial.Focus()
        End If

    End Sub

    Private Sub frm_rel_nfe_entrada_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress

        ' Enter acts like Tab and moves focus to the next control; marking the key handled stops
        ' its default processing.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub frm_rel_nfe_entrada_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call Carregar_Fornecedor()

    End Sub
    Private Sub Carregar_Fornecedor()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from fornecedor order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_fornecedor_inicial.Items.Add(TB.Fields("razao_social").Value())
                cmb_fornecedor_final.Items.Add(TB.Fields("razao_social").Value())
                TB.MoveNext()
            Loop
        End If
        TB.Close()

    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click

        Call Rotina_Gerar()

    End Sub
End Class
