''' <summary>
''' Edits five sale discount percentages, limits them against company-wide caps, and writes them to
''' the sale whose id is shown on frm_cad_vendas. Each text box filters keystrokes on KeyPress and
''' rewrites its text to two decimals on LostFocus, so saving always reads normalized text.
''' Rotina_Limpar resets all five fields on load, on F5 and from the clear button.
''' Rotina_Salvar_Descontos is reached from the save button or F2, and it uses the shared Conexao
''' connection, TB recordset and sql variable.
''' </summary>
Public Class frm_cad_descontos_venda

    ''' <summary>
    ''' The key is suppressed whenever SoNumeros returns 0 for its character code; any other result
    ''' lets the keystroke through unchanged.
    ''' </summary>
    Private Sub txt_desconto_01_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_desconto_01.KeyPress
        Dim Ky As Short

        Ky = Asc(e.KeyChar)

        Ky = SoNumeros(Ky)

        If Ky = 0 Then e.Handled = True

    End Sub

    ''' <summary>
    ''' Blank or non-numeric text becomes "0,00", so the CDbl calls in the save routine never see an
    ''' empty field. Valid text is converted through the current culture and rewritten with two
    ''' decimals. Under a comma-decimal culture, "12,5" becomes 12.5 and then "12,50".
    ''' </summary>
    Private Sub txt_desconto_01_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_desconto_01.LostFocus
        If txt_desconto_01.Text = "" OrElse Not IsNumeric(txt_desconto_01.Text) Then
            txt_desconto_01.Text = "0,00"
        Else
            Dim vTemp As Double = txt_desconto_01.Text
            txt_desconto_01.Text = vTemp.ToString("#0.00")
        End If

    End Sub

    Private Sub txt_desconto_02_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_desconto_02.KeyPress
        Dim Ky As Short

        Ky = Asc(e.KeyChar)

        Ky = SoNumeros(Ky)

        If Ky = 0 Then e.Handled = True

    End Sub

    Private Sub txt_desconto_02_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_desconto_02.LostFocus
        If txt_desconto_02.Text = "" OrElse Not IsNumeric(txt_desconto_02.Text) Then
            txt_desconto_02.Text = "0,00"
        Else
            Dim vTemp As Double = txt_desconto_02.Text
            txt_desconto_02.Text = vTemp.ToString("#0.00")
        End If

    End Sub

    Private Sub txt_desconto_03_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_desconto_03.KeyPress
        Dim Ky As Short

        Ky = Asc(e.KeyChar)

        Ky = SoNumeros(Ky)

        If Ky = 0 Then e.Handled = True

    End Sub

    Private Sub txt_desconto_03_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_desconto_03.LostFocus
        If txt_desconto_03.Text = "" OrElse Not IsNumeric(txt_desconto_03.Text) Then
            txt_desconto_03.Text = "0,00"
        Else
            Dim vTemp As Double = txt_desconto_03.Text
            txt_desconto_03.Text = vTemp.ToString("#0.00")
        End If

    End Sub

    Private Sub txt_desconto_04_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_desconto_04.KeyPress
        Dim Ky As Short

        Ky = Asc(e.KeyChar)

        Ky = SoNumeros(Ky)

        If Ky = 0 Then e.Handled = True

    End Sub

    Private Sub txt_desconto_04_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_desconto_04.LostFocus
        If txt_desconto_04.Text = "" OrElse Not IsNumeric(txt_desconto_04.Text) Then
            txt_desconto_04.Text = "0,00"
        Else
            Dim vTemp As Double = txt_desconto_04.Text
            txt_desconto_04.Text = vTemp.ToString("#0.00")
        End If

    End Sub

    Private Sub txt_desconto_05_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_desconto_05.KeyPress
        Dim Ky As Short

        Ky = Asc(e.KeyChar)

        Ky = SoNumeros(Ky)

        If Ky = 0 Then e.Handled = True

    End Sub

    Private Sub txt_desconto_05_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_desconto_05.LostFocus
        If txt_desconto_05.Text = "" OrElse Not IsNumeric(txt_desconto_05.Text) Then
            txt_desconto_05.Text = "0,00"
        Else
            Dim vTemp As Double = txt_desconto_05.Text
            txt_desconto_05.Text = vTemp.ToString("#0.00")
        End If

    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar()
    End Sub
    ''' <summary>
    ''' Puts "0,00" in all five fields, the same value LostFocus uses for invalid input.
    ''' </summary>
    Private Sub Rotina_Limpar()

        txt_desconto_01.Text = "0,00"
        txt_desconto_02.Text = "0,00"
        txt_desconto_03.Text = "0,00"
        txt_desconto_04.Text = "0,00"
        txt_desconto_05.Text = "0,00"

    End Sub
    Private Sub frm_cad_descontos_venda_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar()
        ElseIf e.KeyCode = Keys.F2 Then
            ' Moving focus to the button makes the text box being edited lose focus first. Its
            ' LostFocus handler then normalizes that text before the save reads it.
            bt_salvar_descontos.Focus()
            Call Rotina_Salvar_Descontos()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Enter is swallowed and replaced by a Tab keystroke, so Enter steps through the fields
    ''' instead of acting as a default button.
    ''' </summary>
    Private Sub frm_cad_descontos_venda_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub frm_cad_descontos_venda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Rotina_Limpar()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Does nothing when the sale id on frm_cad_vendas is blank, and the form stays open. Otherwise
    ''' it checks the limits, runs the update and closes the form.
    ''' </summary>
    Private Sub Rotina_Salvar_Descontos()

        If Not frm_cad_vendas.txt_id_venda_pesq.Text = "" Then
            vPesquisa0 = frm_cad_vendas.txt_id_venda_pesq.Text
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Only the first row of empresa is read for the caps, so that table needs at least one
            ' row, or MoveFirst fails.
            TB.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            TB.MoveFirst()

            ' Each check stops at the first field over its cap: it shows a message, focuses that
            ' field, and closes the recordset before leaving. For example, a cap of 10 and an
            ' entry of "12,50" stops here, and nothing is written. The checks cover desconto_01 to
            ' desconto_04.
            If CDbl(txt_desconto_01.Text) > TB("desconto_01").Value Then
                MsgBox("Valor do desconto 01 não permitido.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Informação")
                txt_desconto_01.Focus()
                TB.Close()
                Exit Sub
            End If

            If CDbl(txt_desconto_02.Text) > TB("desconto_02").Value Then
                MsgBox("Valor do desconto 02 não permitido.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Informação")
                txt_desconto_02.Focus()
                TB.Close()
                Exit Sub
            End If

            If CDbl(txt_desconto_03.Text) > TB("desconto_03").Value Then
                MsgBox("Valor do desconto 03 não permitido.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Informação")
                txt_desconto_03.Focus()
                TB.Close()
                Exit Sub
            End If

            If CDbl(txt_desconto_04.Text) > TB("desconto_04").Value Then
                MsgBox("Valor do desconto 04 não permitido.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Informação")
                txt_desconto_04.Focus()
                TB.Close()
                Exit Sub
            End If

            ' The recordset is closed on the success path too, before the shared connection runs
            ' the update.
            TB.Close()

            ' The placeholders are positional, so the parameters below must be appended in this
            ' exact order, with the id last.
            sql = "update venda_a set desconto_01 = ?, desconto_02 = ?, desconto_03 = ?, desconto_04 = ?, desconto_05 = ? where id_venda = ?"

            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = sql
            ' Values are sent as text with the comma swapped for a dot, so "12,50" is stored as
            ' "12.50" whatever the client's culture is.
            cmd.Parameters.Append(cmd.CreateParameter("desconto_01", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Replace(txt_desconto_01.Text, ",", ".")))
            cmd.Parameters.Append(cmd.CreateParameter("desconto_02", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Replace(txt_desconto_02.Text, ",", ".")))
            cmd.Parameters.Append(cmd.CreateParameter("desconto_03", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Replace(txt_desconto_03.Text, ",", ".")))
            cmd.Parameters.Append(cmd.CreateParameter("desconto_04", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Replace(txt_desconto_04.Text, ",", ".")))
            cmd.Parameters.Append(cmd.CreateParameter("desconto_05", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Replace(txt_desconto_05.Text, ",", ".")))
            ' The id is read again from the sales form, not taken from vPesquisa0, and it is sent
            ' as a string just as it appears there.
            cmd.Parameters.Append(cmd.CreateParameter("id_venda", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, frm_cad_vendas.txt_id_venda_pesq.Text))
            cmd.Execute()

            ' The form closes only after Execute returns. If Execute throws, the form stays open
            ' with the entered values.
            Me.Close()


        End If


    End Sub

    Private Sub bt_salvar_descontos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar_descontos.Click
        Call Rotina_Salvar_Descontos()
    End Sub

    ''' <summary>
    ''' These handlers have no body, so changing the text of fields 03 and 04 has no effect beyond
    ''' the control itself.
    ''' </summary>
    Private Sub txt_desconto_03_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_desconto_03.TextChanged

    End Sub

    Private Sub txt_desconto_04_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_desconto_04.TextChanged

    End Sub
End Class
