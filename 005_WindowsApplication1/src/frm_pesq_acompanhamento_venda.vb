''' <summary>
''' Lists the sales follow-up records whose launch date falls between two picked dates, showing
''' planned and actual dates for each stage. Loading the form styles the grid and sets its column
''' widths. The filter button clears the grid, opens the acompanhamento table into TB over Conexao,
''' adds a row for each record in range, and then paints late actual dates red. DataCelula turns a
''' cell's text back into a date for that check, so the text format written into cells and the
''' format it parses must stay the same.
''' </summary>
Public Class frm_pesq_acompanhamento_venda

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_acompanhamento_venda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Shades every other row gray so the long rows of dates are easier to follow across.
        dbg_acompanhamento.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        ' Column 2 holds the client id and name joined together, so it alone is set wider; column
        ' 18, filled with id_codigo, is not sized here.
        dbg_acompanhamento.Columns(0).Width = 50
        dbg_acompanhamento.Columns(1).Width = 50
        dbg_acompanhamento.Columns(2).Width = 150
        dbg_acompanhamento.Columns(3).Width = 50
        dbg_acompanhamento.Columns(4).Width = 50
        dbg_acompanhamento.Columns(5).Width = 50
        dbg_acompanhamento.Columns(6).Width = 50
        dbg_acompanhamento.Columns(7).Width = 50
        dbg_acompanhamento.Columns(8).Width = 50
        dbg_acompanhamento.Columns(9).Width = 50
        dbg_acompanhamento.Columns(10).Width = 50
        dbg_acompanhamento.Columns(11).Width = 50
        dbg_acompanhamento.Columns(12).Width = 50
        dbg_acompanhamento.Columns(13).Width = 50
        dbg_acompanhamento.Columns(14).Width = 50
        dbg_acompanhamento.Columns(15).Width = 50
        dbg_acompanhamento.Columns(16).Width = 50
        dbg_acompanhamento.Columns(17).Width = 50


    End Sub

    Private Sub bt_filtrar_Click(sender As Object, e As EventArgs) Handles bt_filtrar.Click
        Dim col As DataGridViewRow
        ' Clearing first means pressing the filter button again replaces the list instead of
        ' appending duplicate rows.
        dbg_acompanhamento.Rows.Clear()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount return the real number of records, which the
        ' check below relies on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The whole table is read, and the date range is applied record by record in the loop.
        TB.Open("Select * from acompanhamento", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1)

        If TB.RecordCount > 0 Then
            Do While TB.EOF = False
                ' Both bounds are inclusive, so records dated on the first or the last picked day
                ' are kept.
                If TB.Fields("data_lancamento").Value >= Format(dt_data_inicial.Value, "yyyy/MM/dd") And TB.Fields("data_lancamento").Value <= Format(dt_data_final.Value, "yyyy/MM/dd") Then

                    col = New DataGridViewRow()
                    ' From here on, a statement that fails is skipped and the next one runs, so
                    ' one unreadable field leaves its cell unfilled without stopping the row from
                    ' being added.
                    On Error Resume Next
                    ' The cells are built from the grid's own columns, so the grid needs at least
                    ' 19 columns for index 18 below.
                    col.CreateCells(dbg_acompanhamento)
                    col.Cells(0).Value = TB.Fields("id_venda").Value
                    ' Dates are written as dd/MM/yyyy text, the same pattern DataCelula parses
                    ' when the late check runs.
                    col.Cells(1).Value = Format(TB.Fields("data_lancamento").Value, "dd/MM/yyyy")
                    col.Cells(2).Value = TB.Fields("id_cliente").Value & "-" & TB.Fields("nome_cliente").Value
                    col.Cells(3).Value = Format(TB.Fields("entrega_inicial_prev").Value, "dd/MM/yyyy")
                    col.Cells(4).Value = Format(TB.Fields("conferencia_medida_prev").Value, "dd/MM/yyyy")
                    col.Cells(5).Value = Format(TB.Fields("conferencia_medida_real").Value, "dd/MM/yyyy")
                    col.Cells(6).Value = Format(TB.Fields("liberacao_financeira_prev").Value, "dd/MM/yyyy")
                    col.Cells(7).Value = Format(TB.Fields("liberacao_financeira_real").Value, "dd/MM/yyyy")
                    col.Cells(8).Value = Format(TB.Fields("revisao_projeto_prev").Value, "dd/MM/yyyy")
                    col.Cells(9).Value = Format(TB.Fields("revisao_projeto_real").Value, "dd/MM/yyyy")
                    col.Cells(10).Value = Format(TB.Fields("implantacao_pedido_prev").Value, "dd/MM/yyyy")
                    col.Cells(11).Value = Format(TB.Fields("implantacao_projeto_real").Value, "dd/MM/yyyy")
                    col.Cells(12).Value = Format(TB.Fields("chegada_mercadoria_prev").Value, "dd/MM/yyyy")
                    col.Cells(13).Value = Format(TB.Fields("chegada_mercadoria_real").Value, "dd/MM/yyyy")
                    col.Cells(14).Value = Format(TB.Fields("programacao_entrega_prev").Value, "dd/MM/yyyy")
                    col.Cells(15).Value = Format(TB.Fields("programacao_entrega_real").Value, "dd/MM/yyyy")
                    col.Cells(16).Value = Format(TB.Fields("programacao_montagem_prev").Value, "dd/MM/yyyy")
                    col.Cells(17).Value = Format(TB.Fields("programacao_montagem_real").Value, "dd/MM/yyyy")
                    col.Cells(18).Value = TB.Fields("id_codigo").Value

                    dbg_acompanhamento.Rows.Add(col)
                End If
                ' The move sits outside the date test, so records outside the range still advance
                ' the loop instead of repeating forever.
                TB.MoveNext()
            Loop


            ' Each actual cell (odd index 5 to 17) is compared as a date with the planned cell before
            ' it. It turns red when it is greater than or equal, so a tie also counts as late. An
            ' empty planned cell is not compared, so its actual cell is not counted as late.
            For Each item As DataGridViewRow In dbg_acompanhamento.Rows
                On Error Resume Next
                ' An empty actual cell parses to the earliest possible date, so it is never
                ' greater than a real planned date. For example, planned 10/05/2024 with an empty
                ' actual stays white, while planned 10/05/2024 with actual 10/05/2024 turns red.
                If item.Cells(4).Value <> "" AndAlso DataCelula(item.Cells(5).Value) >= DataCelula(item.Cells(4).Value) Then
                    item.Cells(5).Style.BackColor = Color.Red
                End If
                If item.Cells(6).Value <> "" AndAlso DataCelula(item.Cells(7).Value) >= DataCelula(item.Cells(6).Value) Then
                    item.Cells(7).Style.BackColor = Color.Red
                End If
                If item.Cells(8).Value <> "" AndAlso DataCelula(item.Cells(9).Value) >= DataCelula(item.Cells(8).Value) Then
                    item.Cells(9).Style.BackColor = Color.Red
                End If
                If item.Cells(10).Value <> "" AndAlso DataCelula(item.Cells(11).Value) >= DataCelula(item.Cells(10).Value) Then
                    item.Cells(11).Style.BackColor = Color.Red
                End If
                If item.Cells(12).Value <> "" AndAlso DataCelula(item.Cells(13).Value) >= DataCelula(item.Cells(12).Value) Then
                    item.Cells(13).Style.BackColor = Color.Red
                End If
                If item.Cells(14).Value <> "" AndAlso DataCelula(item.Cells(15).Value) >= DataCelula(item.Cells(14).Value) Then
                    item.Cells(15).Style.BackColor = Color.Red
                End If
                If item.Cells(16).Value <> "" AndAlso DataCelula(item.Cells(17).Value) >= DataCelula(item.Cells(16).Value) Then
                    item.Cells(17).Style.BackColor = Color.Red
                End If
            Next
        End If
        ' The recordset is closed after both passes, and the grid keeps the values that were
        ' copied into its cells.
        TB.Close()

    End Sub

    Private Function DataCelula(valor As Object) As Date
        Dim data As Date
        ' If the text does not match dd/MM/yyyy, for example if it is empty or Nothing, data keeps
        ' its default value, 01/01/0001, and that default is returned instead of an error.
        Date.TryParseExact(Convert.ToString(valor), "dd/MM/yyyy", Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.None, data)
        Return data
    End Function
End Class
