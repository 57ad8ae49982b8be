''' <summary>
''' Lists the open ("Aberto") receivable entries of ct_rec whose due date and client code fall
''' inside the chosen ranges, and lets the user settle one entry at a time from the grid. A search
''' normalises the client bounds, then Carregar_Grid fills the grid through a positional
''' parameterised query. A click on column 7 marks that title and parcel as "Pago" with the chosen
''' payment date, then repeats the search so the settled row leaves the list. F4 searches, F5
''' clears, Escape closes, and Enter acts as Tab.
''' </summary>
Public Class frm_cad_baixa_varios_titulos_cr

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub txt_cliente_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_cliente_inicial.LostFocus
        If txt_cliente_inicial.Text <> "" Then
            ' Padding lets codes compare correctly as text in the query, so "42" becomes "000042".
            ' PadLeft never shortens longer input.
            txt_cliente_inicial.Text = txt_cliente_inicial.Text.PadLeft(6, "0")
        End If
    End Sub

    Private Sub txt_cliente_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_cliente_final.LostFocus
        If txt_cliente_final.Text <> "" Then
            txt_cliente_final.Text = txt_cliente_final.Text.PadLeft(6, "0")
        End If
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        Rotina_Pesquisar()
    End Sub

    Private Sub Rotina_Pesquisar()
        ' A blank lower bound becomes "000000" and a blank upper bound becomes "999999", so an
        ' empty filter covers every six-digit client code.
        If txt_cliente_inicial.Text = "" Then
            txt_cliente_inicial.Text = "000000"
        Else
            txt_cliente_inicial.Text = txt_cliente_inicial.Text.PadLeft(6, "0")
        End If
        If txt_cliente_final.Text = "" Then
            txt_cliente_final.Text = "999999"
        Else
            txt_cliente_final.Text = txt_cliente_final.Text.PadLeft(6, "0")
        End If
        Carregar_Grid()
    End Sub

    Private Function Parametro(ByVal cmd As ADODB.Command, ByVal valor As String) As ADODB.Parameter
        ' The size is the text length plus one, so "000042" gets 7 and an empty string gets 1.
        ' ADODB matches unnamed parameters to the ? marks in the order they are appended.
        Return cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(valor) + 1, valor)
    End Function

    Private Sub Carregar_Grid()
        TB = New ADODB.Recordset : TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        ' Both ranges are inclusive. Dates are sent as yyyy-MM-dd text, so comparing them as
        ' strings gives the same order as comparing them by date.
        cmd.CommandText = "Select * from ct_rec where data_vencimento >= ? and data_vencimento <= ? and id_cliente >= ? and id_cliente <= ? and status = 'Aberto'"
        cmd.Parameters.Append(Parametro(cmd, Format(dt_data_inicial.Value, "yyyy-MM-dd")))
        cmd.Parameters.Append(Parametro(cmd, Format(dt_data_final.Value, "yyyy-MM-dd")))
        cmd.Parameters.Append(Parametro(cmd, txt_cliente_inicial.Text))
        cmd.Parameters.Append(Parametro(cmd, txt_cliente_final.Text))
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            dbg_cp.Rows.Clear()
            Do While Not TB.EOF
                Dim row As New DataGridViewRow()
                row.CreateCells(dbg_cp)
                row.Cells(0).Value = TB.Fields("id_titulo").Value
                row.Cells(1).Value = TB.Fields("id_parcela").Value
                row.Cells(2).Value = TB.Fields("id_cliente").Value
                row.Cells(3).Value = TB.Fields("razao_social").Value
                ' The amount is shown with two decimals, so 1234.5 appears as "1234.50". Column 7
                ' is left empty because it is the settle cell.
                row.Cells(4).Value = Format(TB.Fields("valor_total").Value, "####0.00")
                row.Cells(5).Value = TB.Fields("data_vencimento").Value
                row.Cells(6).Value = TB.Fields("status").Value
                dbg_cp.Rows.Add(row)
                TB.MoveNext()
            Loop
        Else
            Rotina_Limpar()
        End If
        TB.Close()
    End Sub

    Private Sub frm_cad_baixa_varios_titulos_cr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Rotina_Pesquisar()
        Else
            If e.KeyCode = Keys.F5 Then
                Rotina_Limpar()
            Else
                If e.KeyCode = Keys.Escape Then
                    Me.Close()
                End If
            End If
        End If
    End Sub

    Private Sub frm_cad_baixa_varios_titulos_cr_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then : e.Handled = True : SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_baixa_varios_titulos_cr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dbg_cp.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        ' Setting widths up to Columns(7) means the grid must already have at least eight designer
        ' columns.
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
        ' Header clicks have RowIndex -1. Only a click on the Baixa cell (column 7) of a data row
        ' settles that row's title and parcel.
        If e.RowIndex < 0 OrElse dbg_cp.CurrentRow Is Nothing Then Exit Sub
        If e.ColumnIndex <> 7 Then Exit Sub
        ' The key values are taken from the current row, which the guard above requires to be a
        ' data row.
        vPesquisa0 = dbg_cp.CurrentRow.Cells(0).Value
        vPesquisa1 = dbg_cp.CurrentRow.Cells(1).Value
        sql = "update ct_rec set status = 'Pago', data_pagamento = ? where id_titulo = ? and id_parcela = ?"
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        ' Parameters go in the same order as the ? marks: the payment date, then the title, then
        ' the parcel.
        cmd.Parameters.Append(Parametro(cmd, Format(dt_data_pagamento.Value, "yyyy-MM-dd")))
        cmd.Parameters.Append(Parametro(cmd, vPesquisa0))
        cmd.Parameters.Append(Parametro(cmd, vPesquisa1))
        cmd.Execute()
        ' After the update the entry's status is "Pago", so the reload drops it. If that was the
        ' last open entry, the reload clears the client filters too.
        Rotina_Pesquisar()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub

    Private Sub Rotina_Limpar()
        txt_cliente_inicial.Text = ""
        txt_cliente_final.Text = ""
        ' The date pickers keep their values, so only the client range and the grid are reset.
        dbg_cp.Rows.Clear()
    End Sub

End Class
