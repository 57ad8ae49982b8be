' Fills the conference grid with reviewed sales from venda_b whose review date falls in the chosen
' range, optionally narrowed to one reviewer, adding each client's name through a second query per
' sale. After filling, a second pass highlights cells and totals column 5 into a label.
' NovoComando builds the parameterized commands that carry typed-in values and looked-up ids.
' Double-clicking the assembly grid asks for a new assembly value and writes it to the matching
' venda_b row.
Imports ADODB

Partial Public Class frm_pesq_gerenciamento_venda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a command on Conexao and appends each value, in order, as a varchar input parameter,
    ''' so the values bind to the ? placeholders by position. The size is at least 1, so an empty
    ''' string still gets a valid length.
    ''' </summary>
    Private Function NovoComando(ByVal sql As String, ByVal ParamArray valores() As String) As Command
        Dim cmd As New Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        For Each v As String In valores
            cmd.Parameters.Append(cmd.CreateParameter(, DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(v)), v))
        Next
        Return cmd
    End Function

    Private Sub bt_pesquisar_conferencia_Click(sender As Object, e As EventArgs) Handles bt_pesquisar_conferencia.Click
        Dim lRows As DataGridViewRow

        dbg_conferencia.Rows.Clear()
        lbl_valor_das_conferencias.Text = "0,00"

        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient

        ' An empty reviewer box drops the reviewer condition and lists every reviewer in the date
        ' range.
        If txt_conferente.Text <> "" Then
            TB.Open(NovoComando("Select * from venda_b " _
                & "where usuario_valor_revisado = ? " _
                & "and data_valor_revisado >= '" & Format(dt_data_inicial.Value, "yyyy-MM-dd") & "' " _
                & "And data_valor_revisado <= '" & Format(dt_data_final.Value, "yyyy-MM-dd") & "' " _
                & "order by id_venda", txt_conferente.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Else
            TB.Open("Select * from venda_b " _
                & "where data_valor_revisado >= '" & Format(dt_data_inicial.Value, "yyyy-MM-dd") & "' " _
                & "And data_valor_revisado <= '" & Format(dt_data_final.Value, "yyyy-MM-dd") & "' " _
                & "order by id_venda", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        End If


        ' RecordCount is read from a client-side cursor. With no matching rows, the loop is
        ' skipped and the grid stays empty.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()


            Do While Not TB.EOF
                lRows = New DataGridViewRow
                On Error Resume Next

                lRows.CreateCells(dbg_conferencia)

                lRows.Cells(0).Value = TB.Fields("usuario_valor_revisado").Value
                lRows.Cells(1).Value = Format(TB.Fields("data_valor_revisado").Value, "dd/MM/yyyy")
                lRows.Cells(2).Value = TB.Fields("id_venda").Value

                TBPesq = New Recordset
                TBPesq.CursorLocation = CursorLocationEnum.adUseClient
                ' The client id is joined with "" to turn it into the string that NovoComando
                ' expects for its parameter.
                TBPesq.Open(NovoComando("Select * from cliente where id_cliente = ?", TB.Fields("id_cliente").Value & ""), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                TBPesq.MoveFirst()

                lRows.Cells(3).Value = TB.Fields("id_cliente").Value & " - " & TBPesq.Fields("razao_social").Value
                TBPesq.Close()
                lRows.Cells(4).Value = TB.Fields("descricao_produto").Value
                ' Divides by 0.975 before display. For example, 97.5 / 0.975 gives 100.
                lRows.Cells(5).Value = Format((TB.Fields("valor_deflacionado").Value / 0.975), "Currency")
                lRows.Cells(6).Value = Format(TB.Fields("valor_promob").Value, "Currency")
                lRows.Cells(7).Value = Format(TB.Fields("valor_revisado").Value, "Currency")
                ' promob minus revisado. For example, 80 - 100 gives -20, which the loop below
                ' paints red.
                lRows.Cells(8).Value = Format((TB.Fields("valor_promob").Value - TB.Fields("valor_revisado").Value), "Currency")
                lRows.Cells(9).Value = Format(TB.Fields("valor_custo").Value, "Currency")

                dbg_conferencia.Rows.Add(lRows)

                TB.MoveNext()
            Loop

        End If
        TB.Close()

        lbl_valor_total.Text = "0,00"
        lbl_valor_deflacionado.Text = "0,00"

        ' Runs after every row has been added, so highlighting and totals see the finished grid.
        Dim x As Integer = dbg_conferencia.RowCount - 1

        For i As Integer = 0 To x

            If dbg_conferencia.Rows(i).Cells(8).Value < 0 Then
                dbg_conferencia.Rows(i).Cells(8).Style.BackColor = Color.Red
                dbg_conferencia.Rows(i).Cells(8).Style.ForeColor = Color.White
            End If

            ' Cell 9 holds the formatted currency text, so the test matches the culture's
            ' zero-currency string or an empty cell.
            If (dbg_conferencia.Rows(i).Cells(9).Value = "R$ 0,00") Or
                (dbg_conferencia.Rows(i).Cells(9).Value = "") Then
                dbg_conferencia.Rows(i).Cells(9).Style.BackColor = Color.Red

            End If

            ' Keeps a running total by parsing the label back to a number on each row. The label
            ' starts at "0,00", which was set before the query.
            lbl_valor_das_conferencias.Text = Format(CDbl(lbl_valor_das_conferencias.Text) + CDbl(dbg_conferencia.Rows(i).Cells(5).Value), "Currency")
        Next

    End Sub

    Private Sub dbg_montagem_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_montagem.CellContentDoubleClick

        ' Column 8 of the selected row is used as id_interno in the update below.
        vPesquisa0 = dbg_montagem.Item(8, dbg_montagem.CurrentRow.Index).Value

        Dim valor As Double
        ' Cancelling the prompt or typing a non-numeric entry leaves without updating.
        If Not Double.TryParse(InputBox("Informe o novo valor de montagem"), valor) Then Exit Sub

        ' Swaps the decimal comma for a dot, so 150,5 is sent as "150.5". A Nothing id is passed
        ' as "".
        NovoComando("update venda_b set valor_para_montador = ? where id_interno = ?", Replace(valor, ",", "."), If(vPesquisa0, "")).Execute()

    End Sub

End Class
