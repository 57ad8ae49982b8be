''' <summary>
''' Lists open payable installments from ct_pag, filtered by a due-date range and a supplier code
''' range, and lets the user act on one grid row. Rotina_Pesquisar fills the grid from the shared
''' recordset TB over the shared Conexao. A grid click either runs a parameterized update that marks
''' the row paid and then searches again, or copies the row's three keys into the shared vPesquisa0
''' to vPesquisa2 and passes them to frm_cad_ct_pagar. Rotina_Limpar resets the supplier range and
''' the grid, and F4, F5 and Escape run search, clear and close from the keyboard.
''' </summary>
Public Class frm_cad_baixa_varios_titulos_cp

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub txt_cliente_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_cliente_inicial.LostFocus
        If txt_cliente_inicial.Text <> "" Then
            ' Pads the code with leading zeros to six characters, so "42" becomes "000042" and
            ' matches the width of the "000000" and "999999" defaults; a code that is already six
            ' or more characters long is left as it is.
            txt_cliente_inicial.Text = txt_cliente_inicial.Text.PadLeft(6, "0")
        End If
    End Sub

    Private Sub txt_cliente_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_cliente_final.LostFocus
        If txt_cliente_final.Text <> "" Then
            ' Uses the same six-character zero padding as the initial supplier field.
            txt_cliente_final.Text = txt_cliente_final.Text.PadLeft(6, "0")
        End If
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click

        ' When the shared vConexao_Ativa holds "obp", End ends the whole application instead of
        ' searching.
        If vConexao_Ativa = "obp" Then
            End
        End If

        Rotina_Pesquisar()
    End Sub

    Private Sub Rotina_Pesquisar()

        ' An empty bound widens to the full six-digit range, and the default is written back into
        ' the text box so the user can see the range that was searched.
        If txt_cliente_inicial.Text = "" Then
            txt_cliente_inicial.Text = "000000"
        End If
        If txt_cliente_final.Text = "" Then
            txt_cliente_final.Text = "999999"
        End If

        ' TB is a shared recordset; each search replaces it, and it is closed at the end of this
        ' method.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from ct_pag where data_vencimento >= ? and data_vencimento <= ? and id_fornecedor >= ? and id_fornecedor <= ? and status = 'Aberto'"
        ' Both dates are sent as ten-character yyyy-MM-dd text, and both bounds are inclusive, so
        ' installments due on either end date are listed.
        cmd.Parameters.Append(cmd.CreateParameter("data_inicial", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 10, Format(dt_data_inicial.Value, "yyyy-MM-dd")))
        cmd.Parameters.Append(cmd.CreateParameter("data_final", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 10, Format(dt_data_final.Value, "yyyy-MM-dd")))
        cmd.Parameters.Append(cmd.CreateParameter("fornecedor_inicial", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txt_cliente_inicial.Text))
        cmd.Parameters.Append(cmd.CreateParameter("fornecedor_final", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txt_cliente_final.Text))
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' RecordCount is reliable here because the cursor is client-side. With no matching rows
        ' the grid is left empty.
        dbg_cp.Rows.Clear()
        If TB.RecordCount > 0 Then

            While TB.EOF = False

                Dim linha As DataGridViewRow
                linha = New DataGridViewRow
                linha.CreateCells(dbg_cp)

                ' Only columns 0 to 6 are filled here; column 7 stays empty and serves as the cell
                ' that CellClick acts on.
                linha.Cells(0).Value = TB.Fields("id_titulo").Value
                linha.Cells(1).Value = TB.Fields("id_parcela").Value
                linha.Cells(2).Value = TB.Fields("id_fornecedor").Value
                linha.Cells(3).Value = TB.Fields("razao_social").Value
                ' The amount is shown with two decimals and no thousands separator, so 1234.5
                ' shows as 1234.50, with the decimal mark of the current culture.
                linha.Cells(4).Value = Format(TB.Fields("valor_total").Value, "####0.00")
                linha.Cells(5).Value = TB.Fields("data_vencimento").Value
                linha.Cells(6).Value = TB.Fields("status").Value
                dbg_cp.Rows.Add(linha)
                ' Without MoveNext the loop would never reach EOF.
                TB.MoveNext()
            End While
        End If

        TB.Close()

    End Sub

    Private Sub frm_cad_baixa_varios_titulos_cp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F4 searches, F5 clears and Escape closes the form, matching the buttons.
        If e.KeyCode = Keys.F4 Then
            Rotina_Pesquisar()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_baixa_varios_titulos_cp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is consumed and sent on as Tab, which moves focus to the next control; the form
        ' only sees keys typed into its controls if KeyPreview is on.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_baixa_varios_titulos_cp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.dbg_cp.AlternatingRowsDefaultCellStyle.BackColor = Drawing.Color.LightYellow

        ' These are fixed widths for eight columns; column 7 must exist because CellClick depends
        ' on it.
        dbg_cp.Columns(0).Width = 80
        dbg_cp.Columns(1).Width = 50
        dbg_cp.Columns(2).Width = 60
        dbg_cp.Columns(3).Width = 280
        dbg_cp.Columns(4).Width = 80
        dbg_cp.Columns(5).Width = 80
        dbg_cp.Columns(6).Width = 60
        dbg_cp.Columns(7).Width = 60
    End Sub

    Private Sub dbg_cp_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_cp.CellClick
        ' A click on the column header has RowIndex -1 and is ignored.
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        ' With the box unchecked, a click on the Baixa cell (column 7) marks the installment paid
        ' at once. All three keys together pick out one installment.
        If chk_exportar.Checked = False Then
            If e.ColumnIndex <> 7 Then Exit Sub
            ' The keys are read from CurrentRow, which the click has just moved to the clicked
            ' row.
            vPesquisa0 = dbg_cp.CurrentRow.Cells(0).Value
            vPesquisa1 = dbg_cp.CurrentRow.Cells(1).Value
            vPesquisa2 = dbg_cp.CurrentRow.Cells(2).Value

            sql = "update ct_pag set status = 'Pago', data_pagamento = ? where id_titulo = ? and id_parcela = ? and" & _
            " id_fornecedor = ?"
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = sql
            cmd.Parameters.Append(cmd.CreateParameter("data_pagamento", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 10, Format(dt_data_pagamento.Value, "yyyy-MM-dd")))
            cmd.Parameters.Append(cmd.CreateParameter("id_titulo", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, vPesquisa0))
            cmd.Parameters.Append(cmd.CreateParameter("id_parcela", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, vPesquisa1))
            cmd.Parameters.Append(cmd.CreateParameter("id_fornecedor", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, vPesquisa2))
            cmd.Execute()

            ' Because the search fetches only 'Aberto' rows, the installment just paid drops out
            ' of the refreshed grid.
            Rotina_Pesquisar()
        Else
            vPesquisa0 = dbg_cp.CurrentRow.Cells(0).Value
            vPesquisa1 = dbg_cp.CurrentRow.Cells(1).Value
            vPesquisa2 = dbg_cp.CurrentRow.Cells(2).Value
            ' With the box checked, no update is run; the other form is shown first, then its key
            ' fields are filled, and focus is left on its supplier field.
            frm_cad_ct_pagar.Show()

            frm_cad_ct_pagar.txt_id_titulo.Text = vPesquisa0
            frm_cad_ct_pagar.txt_id_parcela.Text = vPesquisa1
            frm_cad_ct_pagar.txt_id_fornecedor.Text = vPesquisa2

            frm_cad_ct_pagar.txt_id_fornecedor.Focus()

        End If


    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub

    Private Sub Rotina_Limpar()
        ' Only the supplier range and the grid are cleared; the date pickers keep their values,
        ' and focus returns to the start date.
        txt_cliente_inicial.Text = ""
        txt_cliente_final.Text = ""
        dt_data_inicial.Focus()
        dbg_cp.Rows.Clear()
    End Sub

End Class
