''' <summary>
''' Marks a cheque as cleared. The user picks a checking account id, and a lookup shows its holder
''' name. The user then types a cheque number, which is zero-padded when its box loses focus. Saving
''' needs the holder label to be filled, which only a successful lookup does; it then finds the
''' cheque's movement row for that account and changes cheque_compensado from 'Nao' to 'Sim'. F2
''' saves, F5 clears, Esc closes, and Enter moves to the next control.
''' </summary>
Public Class frm_cad_cheque_compesado

    Private Sub frm_cad_cheque_compesado_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown


        If (e.KeyCode = Keys.F2) Then

            ' The padding handler runs first because F2 can be pressed while the cheque box still
            ' has focus, and then the number would not yet be padded for the save.
            Call txt_id_titulo_LostFocus(txt_id_titulo, System.EventArgs.Empty)
            Call Rotina_Salvar()

        ElseIf (e.KeyCode = Keys.F5) Then

            limpar_form()

        ElseIf (e.KeyCode = Keys.Escape) Then

            Me.Close()

        End If


    End Sub

    Private Sub frm_cad_cheque_compesado_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress

        ' Enter arrives as character code 13, which equals Keys.Enter. Marking it handled and
        ' sending TAB makes Enter move to the next control.
        If Convert.ToInt32(e.KeyChar) = Keys.Enter Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub frm_cad_cheque_compesado_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call limpar_form()
        Call Carregar_Conta()

    End Sub

    ''' <summary>
    ''' Clearing the holder label also resets the save guard, so the account must be looked up again
    ''' before saving.
    ''' </summary>
    Private Sub limpar_form()

        txt_id_titulo.Text = ""
        cmb_conta_corrente.Text = ""
        lbl_conta_corrente.Text = ""

        cmb_conta_corrente.Focus()

    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click

        limpar_form()

    End Sub

    Private Sub Carregar_Conta()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Account ids are appended without clearing the list first, so the list is filled once, at
        ' load.
        TB.Open("Select * from conta_corrente order by id_conta", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            Do While TB.EOF = False

                cmb_conta_corrente.Items.Add(TB.Fields("id_conta").Value)

                TB.MoveNext()

            Loop

        End If

        TB.Close()

    End Sub

    Private Sub cmb_conta_corrente_LostFocus(sender As Object, e As EventArgs) Handles cmb_conta_corrente.LostFocus

        If cmb_conta_corrente.Text <> "" Then

            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from conta_corrente where id_conta = ?"
            cmd.Parameters.Append(cmd.CreateParameter("id_conta", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, cmb_conta_corrente.Text))

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then

                TB.MoveFirst()

                ' The holder name also proves the account exists, and Rotina_Salvar relies on
                ' that.
                lbl_conta_corrente.Text = TB.Fields("nome_titular").Value

            Else

                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação")
                ' Clearing the label when no account is found keeps saving blocked until a valid
                ' account is chosen.
                lbl_conta_corrente.Text = ""
                cmb_conta_corrente.Focus()

            End If

            TB.Close()

        End If

    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click

        Call Rotina_Salvar()

    End Sub

    Private Sub Rotina_Salvar()

        ' An empty label means no account lookup has succeeded since the last clear.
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

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        ' Both the cheque number and the account must match, so the same number on another account
        ' is a different cheque.
        cmd.CommandText = "Select * from movimento_conta_corrente where numero_cheque = ? and id_conta_corrente = ?"
        cmd.Parameters.Append(cmd.CreateParameter("numero_cheque", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txt_id_titulo.Text))
        cmd.Parameters.Append(cmd.CreateParameter("id_conta_corrente", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, cmb_conta_corrente.Text))

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then

            ' Only the first matching row's flag is checked, but the update sets every row with
            ' that number and account to 'Sim'.
            If TB.Fields("cheque_compensado").Value = "Nao" Then

                sql = "update movimento_conta_corrente set cheque_compensado = 'Sim' where numero_cheque = ? and id_conta_corrente = ?"

                Dim cmdUpdate As New ADODB.Command
                cmdUpdate.ActiveConnection = Conexao
                cmdUpdate.CommandText = sql
                cmdUpdate.Parameters.Append(cmdUpdate.CreateParameter("numero_cheque", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txt_id_titulo.Text))
                cmdUpdate.Parameters.Append(cmdUpdate.CreateParameter("id_conta_corrente", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, cmb_conta_corrente.Text))
                cmdUpdate.Execute()

            Else

                MsgBox("Este cheque já foi compensado.", MsgBoxStyle.Information, "Informação.")
                cmb_conta_corrente.Focus()


            End If

        Else

            MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
            cmb_conta_corrente.Focus()


        End If

        ' The form is cleared on every outcome, and focus returns to the account box for the next
        ' cheque.
        TB.Close()
        limpar_form()
        cmb_conta_corrente.Focus()


    End Sub

    Private Sub txt_id_titulo_LostFocus(sender As Object, e As EventArgs) Handles txt_id_titulo.LostFocus

        If txt_id_titulo.Text <> "" Then

            ' Pads to nine characters with leading zeros, so 123 becomes 000000123. Text of nine
            ' or more characters is unchanged, so running the padding twice has no further effect.
            txt_id_titulo.Text = txt_id_titulo.Text.PadLeft(9, ChrW(48))

        End If

    End Sub

    Private Sub txt_id_titulo_TextChanged(sender As Object, e As EventArgs) Handles txt_id_titulo.TextChanged

    End Sub
End Class
