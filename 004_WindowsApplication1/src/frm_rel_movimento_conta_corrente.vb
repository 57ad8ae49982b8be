' Sets up and launches an account-movement report. On load it clears the account combo and its
' label, then fills the combo with every id_conta from conta_corrente in ascending order. When the
' combo loses focus with text in it, a parameterized lookup shows the holder's name, or warns and
' returns focus. The generate button reopens the report form, which reads this form's combo and
' date pickers directly. Both queries reuse the TB recordset and the Conexao connection.
Imports ADODB
Public Class frm_rel_movimento_conta_corrente

    Private Sub frm_rel_movimento_conta_corrente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is marked handled and replaced by a Tab, so pressing Enter moves focus to the next
        ' control instead of acting on the current one.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_movimento_conta_corrente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        limpar_form()
        Carregar_Conta()
    End Sub

    Private Sub limpar_form()
        cmb_conta_corrente.Text = ""
        lbl_conta_corrente.Text = ""
    End Sub

    Private Sub Carregar_Conta()
        TB = New Recordset
        ' A client-side cursor makes RecordCount return the real row count, which the check below
        ' depends on.
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from conta_corrente order by id_conta", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' An empty table skips the loop and leaves the combo with no items.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While TB.EOF = False
                cmb_conta_corrente.Items.Add(TB.Fields("id_conta").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub cmb_conta_corrente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_conta_corrente.LostFocus
        If cmb_conta_corrente.Text <> "" Then
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from conta_corrente where id_conta = ?"
            ' The parameter size is the length of the typed text, so "123" gives a varchar of size
            ' 3.
            cmd.Parameters.Append(cmd.CreateParameter("id_conta", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Len(cmb_conta_corrente.Text), cmb_conta_corrente.Text))
            TB.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                lbl_conta_corrente.Text = TB.Fields("nome_titular").Value
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
                lbl_conta_corrente.Text = ""
                cmb_conta_corrente.Focus()
            End If
            TB.Close()
        End If
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        ' Closing an open viewer before Show makes its Load handler run again, so the report
        ' filter is rebuilt from the current selections.
        If frm_rel_movimento_conta_corrente_mostra.Visible Then
            frm_rel_movimento_conta_corrente_mostra.Close()
        End If
        frm_rel_movimento_conta_corrente_mostra.Show()
    End Sub
End Class
