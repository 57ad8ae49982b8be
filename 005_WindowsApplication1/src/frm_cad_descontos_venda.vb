' Lets the user enter five sale discounts, limits each box to the keystrokes SoNumeros accepts and
' a two-decimal format, and writes them to the venda_a row of the sale whose id is shown on
' frm_cad_vendas. Load, F5 and the clear button reset all five boxes to "0,00". F2 and the save
' button run Rotina_Salvar_Descontos, which checks discounts 01 to 04 against the first empresa
' row before running a parameterized update. Enter acts as Tab, and Escape or the exit button
' close the form without saving.
Imports ADODB
Imports TalroLio
Public Class frm_cad_descontos_venda

    Private Sub txt_desconto_01_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_desconto_01.KeyPress
        ' The key's character code goes through SoNumeros, and a zero result marks the key as
        ' rejected, so setting e.Handled drops it before it reaches the box; the other four boxes
        ' use the same filter.
        Dim teclapres As New Short
        teclapres = Asc(e.KeyChar)
        teclapres = SoNumeros(teclapres)
        If teclapres = 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Reformats the typed value to two decimals in the current culture, for example "5" to "5,00".
    ''' An emptied or non-numeric field falls back to "0,00".
    ''' </summary>
    Private Sub txt_desconto_01_LostFocus(sender As Object, e As EventArgs) Handles txt_desconto_01.LostFocus
        If txt_desconto_01.Text <> "" AndAlso IsNumeric(txt_desconto_01.Text) Then
            ' The implicit string-to-Double conversion follows the current culture, so with a
            ' comma decimal culture "12,5" becomes 12.5 and is shown as "12,50", and "#0.00" keeps
            ' the leading zero, turning ",5" into "0,50".
            Dim mValor As Double = txt_desconto_01.Text
            txt_desconto_01.Text = mValor.ToString("#0.00")
        Else
            txt_desconto_01.Text = "0,00"
        End If
    End Sub

    Private Sub txt_desconto_02_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_desconto_02.KeyPress
        Dim teclapres As New Short
        teclapres = Asc(e.KeyChar)
        teclapres = SoNumeros(teclapres)
        If teclapres = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txt_desconto_02_LostFocus(sender As Object, e As EventArgs) Handles txt_desconto_02.LostFocus
        ' Same normalization as box 01, so every box holds a number CDbl can read when the save
        ' runs.
        If txt_desconto_02.Text <> "" AndAlso IsNumeric(txt_desconto_02.Text) Then
            Dim mValor As Double = txt_desconto_02.Text
            txt_desconto_02.Text = mValor.ToString("#0.00")
        Else
            txt_desconto_02.Text = "0,00"
        End If
    End Sub

    Private Sub txt_desconto_03_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_desconto_03.KeyPress
        Dim teclapres As New Short
        teclapres = Asc(e.KeyChar)
        teclapres = SoNumeros(teclapres)
        If teclapres = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txt_desconto_03_LostFocus(sender As Object, e As EventArgs) Handles txt_desconto_03.LostFocus
        If txt_desconto_03.Text <> "" AndAlso IsNumeric(txt_desconto_03.Text) Then
            Dim mValor As Double = txt_desconto_03.Text
            txt_desconto_03.Text = mValor.ToString("#0.00")
        Else
            txt_desconto_03.Text = "0,00"
        End If
    End Sub

    Private Sub txt_desconto_04_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_desconto_04.KeyPress
        Dim teclapres As New Short
        teclapres = Asc(e.KeyChar)
        teclapres = SoNumeros(teclapres)
        If teclapres = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txt_desconto_04_LostFocus(sender As Object, e As EventArgs) Handles txt_desconto_04.LostFocus
        If txt_desconto_04.Text <> "" AndAlso IsNumeric(txt_desconto_04.Text) Then
            Dim mValor As Double = txt_desconto_04.Text
            txt_desconto_04.Text = mValor.ToString("#0.00")
        Else
            txt_desconto_04.Text = "0,00"
        End If
    End Sub

    Private Sub txt_desconto_05_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_desconto_05.KeyPress
        Dim teclapres As New Short
        teclapres = Asc(e.KeyChar)
        teclapres = SoNumeros(teclapres)
        If teclapres = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txt_desconto_05_LostFocus(sender As Object, e As EventArgs) Handles txt_desconto_05.LostFocus
        If txt_desconto_05.Text <> "" AndAlso IsNumeric(txt_desconto_05.Text) Then
            Dim mValor As Double = txt_desconto_05.Text
            txt_desconto_05.Text = mValor.ToString("#0.00")
        Else
            txt_desconto_05.Text = "0,00"
        End If
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar()
    End Sub

    ''' <summary>
    ''' Writes the same "0,00" literal that the LostFocus fallback uses, so all five boxes start in
    ''' a state that passes the save's CDbl calls.
    ''' </summary>
    Private Sub Rotina_Limpar()
        txt_desconto_01.Text = "0,00"
        txt_desconto_02.Text = "0,00"
        txt_desconto_03.Text = "0,00"
        txt_desconto_04.Text = "0,00"
        txt_desconto_05.Text = "0,00"
    End Sub

    Private Sub frm_cad_descontos_venda_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar()
        ElseIf e.KeyCode = Keys.F2 Then
            ' Moving focus to the save button first raises LostFocus on the box being edited, so
            ' its text is normalized, or set to "0,00" if empty, before the save reads it.
            bt_salvar_descontos.Focus()
            Call Rotina_Salvar_Descontos()
        ElseIf e.KeyCode = Keys.Escape Then
            Close()
        End If

    End Sub

    Private Sub frm_cad_descontos_venda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and replaced by a Tab keystroke, so pressing Enter moves focus to the
        ' next control and also triggers the LostFocus formatting of the box being left.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub


    Private Sub frm_cad_descontos_venda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Rotina_Limpar()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Close()
    End Sub

    Private Sub Rotina_Salvar_Descontos()

        ' Without a sale id on frm_cad_vendas, the routine does nothing: no message, no update,
        ' and the form stays open.
        If frm_cad_vendas.txt_id_venda_pesq.Text <> "" Then
            vPesquisa0 = frm_cad_vendas.txt_id_venda_pesq.Text
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            ' Only the first row of empresa is read; its desconto_01 to desconto_04 fields are the
            ' upper limits for the matching boxes.
            TB.Open("Select * from empresa", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            TB.MoveFirst()

            ' Example: with a limit of 10 and "12,00" typed, CDbl gives 12, which is more than 10,
            ' so the message is shown, focus returns to box 01, the recordset is closed and
            ' nothing is saved; checks stop at the first failing box.
            If CDbl(txt_desconto_01.Text) > TB.Fields("desconto_01").Value Then
                MsgBox("Valor do desconto 01 não permitido.", MsgBoxStyle.Information, "Informação")
                txt_desconto_01.Focus()
                TB.Close()
                Exit Sub
            End If
            If CDbl(txt_desconto_02.Text) > TB.Fields("desconto_02").Value Then
                MsgBox("Valor do desconto 02 não permitido.", MsgBoxStyle.Information, "Informação")
                txt_desconto_02.Focus()
                TB.Close()
                Exit Sub
            End If
            If CDbl(txt_desconto_03.Text) > TB.Fields("desconto_03").Value Then
                MsgBox("Valor do desconto 03 não permitido.", MsgBoxStyle.Information, "Informação")
                txt_desconto_03.Focus()
                TB.Close()
                Exit Sub
            End If
            If CDbl(txt_desconto_04.Text) > TB.Fields("desconto_04").Value Then
                MsgBox("Valor do desconto 04 não permitido.", MsgBoxStyle.Information, "Informação")
                txt_desconto_04.Focus()
                TB.Close()
                Exit Sub
            End If
            ' All four checks passed, so the recordset is closed before the update runs on the
            ' same connection.
            TB.Close()

            ' The placeholders are positional, so the parameters below must be appended in exactly
            ' this order, with the sale id last.
            sql = "update venda_a set " & _
            "desconto_01 = ?, " & _
            "desconto_02 = ?, " & _
            "desconto_03 = ?, " & _
            "desconto_04 = ?, " & _
            "desconto_05 = ? " & _
            "where id_venda = ?"

            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = sql
            ' The comma is swapped for a dot, so "12,50" is sent as the text "12.50", and the
            ' conversion to the column type is left to the database.
            cmd.Parameters.Append(cmd.CreateParameter("desconto_01", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, Replace(txt_desconto_01.Text, ",", ".")))
            cmd.Parameters.Append(cmd.CreateParameter("desconto_02", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, Replace(txt_desconto_02.Text, ",", ".")))
            cmd.Parameters.Append(cmd.CreateParameter("desconto_03", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, Replace(txt_desconto_03.Text, ",", ".")))
            cmd.Parameters.Append(cmd.CreateParameter("desconto_04", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, Replace(txt_desconto_04.Text, ",", ".")))
            cmd.Parameters.Append(cmd.CreateParameter("desconto_05", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, Replace(txt_desconto_05.Text, ",", ".")))
            ' The id is passed as text straight from the sales form, the same value that was
            ' checked for emptiness above.
            cmd.Parameters.Append(cmd.CreateParameter("id_venda", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, frm_cad_vendas.txt_id_venda_pesq.Text))
            cmd.Execute()
            ' The form closes only after Execute returns, so a failing update leaves it open with
            ' the entered values.
            Me.Close()

        End If

    End Sub

    Private Sub bt_salvar_descontos_Click(sender As Object, e As EventArgs) Handles bt_salvar_descontos.Click
        Call Rotina_Salvar_Descontos()
    End Sub

    Private Sub txt_desconto_03_TextChanged(sender As Object, e As EventArgs) Handles txt_desconto_03.TextChanged

    End Sub

    Private Sub txt_desconto_04_TextChanged(sender As Object, e As EventArgs) Handles txt_desconto_04.TextChanged

    End Sub
End Class
