''' <summary>
''' Marks a cheque as cleared for a chosen checking account. The account combo is filled from
''' conta_corrente on load, and leaving it looks up the holder's name into lbl_conta_corrente. The
''' cheque number is left-padded to six digits when its box loses focus. Saving finds the matching
''' movimento_conta_corrente row and changes cheque_compensado from 'Nao' to 'Sim'. Every query
''' reuses the shared TB recordset, which each routine opens and closes itself.
''' </summary>
Public Class frm_cad_cheque_compesado

    Private Sub frm_cad_cheque_compesado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            ' Pressing F2 does not move focus, so the padding handler is called directly first;
            ' otherwise "45" would be searched as typed instead of as "000045".
            Call txt_id_titulo_LostFocus(txt_id_titulo, System.EventArgs.Empty)
            Call Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F5 Then
            Call limpar_form()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_cheque_compesado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            ' Turning Enter into Tab moves focus to the next control, so the LostFocus lookups and
            ' padding run as the user advances.
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_cheque_compesado_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call limpar_form()
        Call Carregar_Conta()
    End Sub
    Private Sub limpar_form()
        txt_id_titulo.Text = ""
        cmb_conta_corrente.Text = ""
        lbl_conta_corrente.Text = ""
        cmb_conta_corrente.Focus()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Call limpar_form()

    End Sub

    ''' <summary>
    ''' Appends one adVarChar input parameter per value, in order, to match the ? placeholders. The
    ''' size is the value's length, but at least 1, so an empty value still gets a valid size.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto_sql As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto_sql
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(valor.Length, 1), valor))
        Next
        Return cmd
    End Function

    Private Sub Carregar_Conta()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from conta_corrente order by id_conta", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' RecordCount is reliable here because the cursor is client-side.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                cmb_conta_corrente.Items.Add(TB.Fields("id_conta").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub cmb_conta_corrente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_conta_corrente.LostFocus
        If cmb_conta_corrente.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from conta_corrente where id_conta = ?", cmb_conta_corrente.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' The holder name in this label is what Rotina_Salvar checks, so an account counts
                ' as chosen only after this lookup succeeds.
                lbl_conta_corrente.Text = TB.Fields("nome_titular").Value
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação")
                lbl_conta_corrente.Text = ""
                cmb_conta_corrente.Focus()
            End If
            TB.Close()

        End If
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Call Rotina_Salvar()
    End Sub
    Private Sub Rotina_Salvar()
        ' An empty label means the last account lookup failed or never ran, whatever text the
        ' combo holds.
        If lbl_conta_corrente.Text = "" Then
            MsgBox("Informe o Id da conta corrente.", MsgBoxStyle.Information, "Informação.")
            cmb_conta_corrente.Focus()
            Exit Sub
        End If
        If txt_id_titulo.Text = "" Then
            MsgBox("Informe o numero do cheque.", MsgBoxStyle.Information, "Informação.")
            txt_id_titulo.Focus()
            Exit Sub
        End If
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from movimento_conta_corrente where numero_cheque = ? and id_conta_corrente = ?", txt_id_titulo.Text, cmb_conta_corrente.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            ' Only the exact value 'Nao' triggers the update; any other value is reported as
            ' already cleared.
            If TB.Fields("cheque_compensado").Value = "Nao" Then
                sql = "update movimento_conta_corrente set cheque_compensado = 'Sim' where numero_cheque = ? and id_conta_corrente = ?"
                ' The update is run as a separate parameterized command, and it changes every row
                ' with this cheque number and account.
                Criar_Comando(sql, txt_id_titulo.Text, cmb_conta_corrente.Text).Execute()
            Else
                MsgBox("Este cheque já foi compensado.", MsgBoxStyle.Information, "Informação.")
                cmb_conta_corrente.Focus()
            End If
        Else
            MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
            cmb_conta_corrente.Focus()

        End If
        TB.Close()
        ' The form is cleared after every attempt, including not-found and already-cleared cases.
        Call limpar_form()
        cmb_conta_corrente.Focus()
    End Sub

    Private Sub txt_id_titulo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_titulo.LostFocus
        If txt_id_titulo.Text <> "" Then
            ' "123" becomes "000123"; input of six or more characters is left unchanged.
            txt_id_titulo.Text = txt_id_titulo.Text.PadLeft(6, "0"c)
        End If
    End Sub
End Class
