''' <summary>
''' Records returned cheques against a customer's CNPJ or CPF and lists the ones already stored for
''' that document. Keyboard shortcuts and buttons both call Rotina_Salvar and Rotina_Limpar, so both
''' paths behave the same. Leaving the CNPJ box with text runs Carregar_Grid, which queries
''' cheques_devolvidos through Conexao and fills the grid one row per record. Rotina_Salvar checks
''' the three inputs in order, inserts one row through a parameterised command, then resets the
''' inputs and empties the grid.
''' </summary>
Public Class frm_cad_cheque_devolvido

    ''' <summary>
    ''' F2 saves, F5 clears and Escape closes, the same actions as the buttons.
    ''' </summary>
    Private Sub frm_cad_cheque_devolvido_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_cheque_devolvido_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and replaced by a Tab keystroke, so Enter moves focus to the next
        ' control.
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_cheque_devolvido_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Rotina_Limpar()

        ' The widths index columns 0 to 3, so the grid needs at least four columns, in the order
        ' that Carregar_Grid fills its cells.
        dbg_cheque_devolvido.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        dbg_cheque_devolvido.Columns(0).Width = 120
        dbg_cheque_devolvido.Columns(1).Width = 80
        dbg_cheque_devolvido.Columns(2).Width = 80
        dbg_cheque_devolvido.Columns(3).Width = 380

        ' This runs after Rotina_Limpar, so the first query uses an empty CNPJ.
        Call Carregar_Grid()

    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar()
    End Sub
    ''' <summary>
    ''' Resets the inputs to their defaults, with the value box at "0,00". It also empties the grid
    ''' and puts focus back on the CNPJ box.
    ''' </summary>
    Private Sub Rotina_Limpar()
        txt_cnpj.Text = ""
        txt_valor.Text = "0,00"
        txt_observacao.Text = ""

        dbg_cheque_devolvido.Rows.Clear()

        txt_cnpj.Focus()
    End Sub

    Private Sub txt_valor_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor.KeyPress
        Dim tecla As Short
        ' The key is turned into its character code and passed through SoNumeros. A result of 0
        ' rejects the key, and Handled keeps it out of the box.
        tecla = Asc(e.KeyChar)
        tecla = SoNumeros(tecla)
        If tecla = 0 Then
            e.Handled = True
        End If

    End Sub

    Private Sub txt_valor_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor.LostFocus
        ' On leaving the box the value is rounded to two decimals. For example, "12,5" becomes
        ' "12,50" under a comma decimal separator, while an empty box goes back to "0,00".
        If txt_valor.Text <> "" Then
            Dim varvalor As Double
            varvalor = CDbl(txt_valor.Text)
            txt_valor.Text = varvalor.ToString("#0.00")
        Else
            txt_valor.Text = "0,00"
        End If
    End Sub

    Private Sub Carregar_Grid()
        Dim data As DataGridViewRow
        dbg_cheque_devolvido.Rows.Clear()

        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount reliable, and the check below depends on it.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from cheques_devolvidos where cnpj = ?"
        ' Len is 0 for an empty CNPJ, so Math.Max keeps the declared parameter size at 1 or more.
        cmd.Parameters.Append(cmd.CreateParameter("cnpj", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txt_cnpj.Text)), txt_cnpj.Text))

        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            ' Each record becomes one grid row, with valor shown to two decimals and data as
            ' day/month/year.
            Do While Not TB.EOF = True
                data = New DataGridViewRow
                data.CreateCells(dbg_cheque_devolvido)

                data.Cells(0).Value = TB.Fields("cnpj").Value
                data.Cells(1).Value = Format(TB.Fields("valor").Value, "###0.00")
                data.Cells(2).Value = Format(TB.Fields("data").Value, "dd/MM/yyyy")
                data.Cells(3).Value = TB.Fields("observacao").Value

                dbg_cheque_devolvido.Rows.Add(data)
                TB.MoveNext()
            Loop
        End If
        ' TB is closed after every load and created again on the next call.
        TB.Close()
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Call Rotina_Salvar()
    End Sub
    Private Sub Rotina_Salvar()
        ' The checks stop at the first missing input, showing a message and focusing that field.
        ' OrElse keeps CDbl from running on an empty value box.
        If txt_cnpj.Text = "" Then
            MsgBox("Informe o C.N.P.J. ou C.P.F. do cliente.", MsgBoxStyle.Information, "Informação.")
            txt_cnpj.Focus()
            Exit Sub
        ElseIf txt_valor.Text = "" OrElse CDbl(txt_valor.Text) = CDbl("0") Then
            MsgBox("Informe o valor do cheque a ser lançado.", MsgBoxStyle.Information, "Informação.")
            txt_valor.Focus()
            Exit Sub
        ElseIf txt_observacao.Text = "" Then
            MsgBox("Informe uma observação do cheque.", MsgBoxStyle.Information, "Informação.")
            txt_observacao.Focus()
            Exit Sub
        End If

        ' The comma separator becomes a dot, so "12,50" is stored as "12.50". The date is sent as
        ' text in year/month/day order, and all four values are bound as varchar parameters.
        Dim valorCheque As String = Replace(txt_valor.Text, ",", ".")
        Dim dataCheque As String = Format(dt_data.Value, "yyyy/MM/dd")

        sql = "insert into cheques_devolvidos(cnpj,valor,data,observacao) values (?, ?, ?, ?)"
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        cmd.Parameters.Append(cmd.CreateParameter("cnpj", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txt_cnpj.Text)), txt_cnpj.Text))
        cmd.Parameters.Append(cmd.CreateParameter("valor", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valorCheque)), valorCheque))
        cmd.Parameters.Append(cmd.CreateParameter("data", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(dataCheque)), dataCheque))
        cmd.Parameters.Append(cmd.CreateParameter("observacao", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txt_observacao.Text)), txt_observacao.Text))
        cmd.Execute()

        ' Clearing after the insert also empties the grid, so the saved row only shows once the
        ' CNPJ is entered again.
        Call Rotina_Limpar()

    End Sub

    Private Sub txt_cnpj_LostFocus(sender As Object, e As EventArgs) Handles txt_cnpj.LostFocus
        ' Only a non-empty CNPJ triggers a reload, so tabbing through an empty box leaves the grid
        ' as it is.
        If txt_cnpj.Text <> "" Then
            Carregar_Grid()
        End If

    End Sub

    Private Sub txt_cnpj_TextChanged(sender As Object, e As EventArgs) Handles txt_cnpj.TextChanged

    End Sub

    End Class
