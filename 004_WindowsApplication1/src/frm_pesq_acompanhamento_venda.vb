''' <summary>
''' Lists sales follow-up records whose launch date falls within the two pickers' range, showing
''' each stage's planned and actual dates side by side in a grid. The filter button reads the whole
''' acompanhamento table through the shared TB recordset and Conexao connection and keeps only
''' matching rows. A second pass then paints each actual-date cell red when it is on or after its
''' planned date, using DataMaiorOuIgual to compare the dd/MM/yyyy texts written into the cells.
''' </summary>
Public Class frm_pesq_acompanhamento_venda

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_acompanhamento_venda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        dbg_acompanhamento.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow

        ' Widths assume the grid's designer columns number at least eighteen, indexes 0 to 17;
        ' column 2 is wider because it holds the client id and name together.
        dbg_acompanhamento.Columns(0).Width = 66
        dbg_acompanhamento.Columns(1).Width = 66
        dbg_acompanhamento.Columns(2).Width = 180
        dbg_acompanhamento.Columns(3).Width = 66
        dbg_acompanhamento.Columns(4).Width = 66
        dbg_acompanhamento.Columns(5).Width = 66
        dbg_acompanhamento.Columns(6).Width = 66
        dbg_acompanhamento.Columns(7).Width = 66
        dbg_acompanhamento.Columns(8).Width = 66
        dbg_acompanhamento.Columns(9).Width = 66
        dbg_acompanhamento.Columns(10).Width = 66
        dbg_acompanhamento.Columns(11).Width = 66
        dbg_acompanhamento.Columns(12).Width = 66
        dbg_acompanhamento.Columns(13).Width = 66
        dbg_acompanhamento.Columns(14).Width = 66
        dbg_acompanhamento.Columns(15).Width = 66
        dbg_acompanhamento.Columns(16).Width = 66
        dbg_acompanhamento.Columns(17).Width = 66
    End Sub

    ''' <summary>
    ''' Both arguments are read as grid cell text in dd/MM/yyyy form, the format the filter writes,
    ''' so the same date equal on both sides also returns True.
    ''' </summary>
    Private Function DataMaiorOuIgual(ByVal valor1 As Object, ByVal valor2 As Object) As Boolean
        Dim data1, data2 As Date
        If Date.TryParseExact(CStr(valor1), "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, data1) AndAlso Date.TryParseExact(CStr(valor2), "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, data2) Then
            Return data1 >= data2
        End If
        ' Reached when either value is not a dd/MM/yyyy date, such as an empty cell. The pair
        ' is then not counted as late.
        Return False
    End Function

    Private Sub bt_filtrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_filtrar.Click
        ' Clearing first keeps repeated filtering from stacking the previous results under the new
        ' ones.
        dbg_acompanhamento.Rows.Clear()

        Dim LinhaTabela As DataGridViewRow
        ' TB is reassigned on every click and closed at the end of this method, so each filter run
        ' opens a fresh recordset.
        TB = New ADODB.Recordset
        ' A client cursor gives the real RecordCount that is tested below.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from acompanhamento", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' With no records the loop and the colouring pass are skipped, and only the close below
        ' runs.
        If TB.RecordCount > 0 Then
            Do While Not TB.EOF
                ' The range test happens here in code rather than in the query, with both bounds
                ' inclusive; the picker values are turned into yyyy/MM/dd text before being
                ' compared with the stored launch date.
                If TB.Fields("data_lancamento").Value >= Format(dt_data_inicial.Value, "yyyy/MM/dd") And TB.Fields("data_lancamento").Value <= Format(dt_data_final.Value, "yyyy/MM/dd") Then
                    LinhaTabela = New DataGridViewRow()
                    ' From here to the end of the method a runtime error moves on to the next
                    ' statement, so a field that cannot be read or formatted leaves that cell
                    ' unset and the row is still added.
                    On Error Resume Next
                    LinhaTabela.CreateCells(dbg_acompanhamento)
                    LinhaTabela.Cells(0).Value = TB.Fields("id_venda").Value
                    LinhaTabela.Cells(1).Value = Format(TB.Fields("data_lancamento").Value, "dd/MM/yyyy")
                    ' The client cell joins id and name with a hyphen, so a row for client 7 named
                    ' X shows "7-X".
                    LinhaTabela.Cells(2).Value = TB.Fields("id_cliente").Value & "-" & TB.Fields("nome_cliente").Value
                    LinhaTabela.Cells(3).Value = Format(TB.Fields("entrega_inicial_prev").Value, "dd/MM/yyyy")
                    LinhaTabela.Cells(4).Value = Format(TB.Fields("conferencia_medida_prev").Value, "dd/MM/yyyy")
                    LinhaTabela.Cells(5).Value = Format(TB.Fields("conferencia_medida_real").Value, "dd/MM/yyyy")
                    LinhaTabela.Cells(6).Value = Format(TB.Fields("liberacao_financeira_prev").Value, "dd/MM/yyyy")
                    LinhaTabela.Cells(7).Value = Format(TB.Fields("liberacao_financeira_real").Value, "dd/MM/yyyy")
                    LinhaTabela.Cells(8).Value = Format(TB.Fields("revisao_projeto_prev").Value, "dd/MM/yyyy")
                    LinhaTabela.Cells(9).Value = Format(TB.Fields("revisao_projeto_real").Value, "dd/MM/yyyy")
                    LinhaTabela.Cells(10).Value = Format(TB.Fields("implantacao_pedido_prev").Value, "dd/MM/yyyy")
                    LinhaTabela.Cells(11).Value = Format(TB.Fields("implantacao_pedido_real").Value, "dd/MM/yyyy")
                    LinhaTabela.Cells(12).Value = Format(TB.Fields("chegada_mercadoria_prev").Value, "dd/MM/yyyy")
                    LinhaTabela.Cells(13).Value = Format(TB.Fields("chegada_mercadoria_real").Value, "dd/MM/yyyy")
                    LinhaTabela.Cells(14).Value = Format(TB.Fields("programacao_entrega_prev").Value, "dd/MM/yyyy")
                    LinhaTabela.Cells(15).Value = Format(TB.Fields("programacao_entrega_real").Value, "dd/MM/yyyy")
                    LinhaTabela.Cells(16).Value = Format(TB.Fields("programacao_montagem_prev").Value, "dd/MM/yyyy")
                    LinhaTabela.Cells(17).Value = Format(TB.Fields("programacao_montagem_real").Value, "dd/MM/yyyy")
                    dbg_acompanhamento.Rows.Add(LinhaTabela)
                End If

                TB.MoveNext()
            Loop

            ' Runs only after every row is in the grid. The paired columns are planned then
            ' actual: 4 and 5, 6 and 7, up to 16 and 17. Only the actual cell is coloured. Column
            ' 3 has no actual partner and is never checked.
            For Each linha As DataGridViewRow In dbg_acompanhamento.Rows
                On Error Resume Next
                If DataMaiorOuIgual(linha.Cells(5).Value, linha.Cells(4).Value) Then
                    linha.Cells(5).Style.BackColor = Color.Red
                End If

                If DataMaiorOuIgual(linha.Cells(7).Value, linha.Cells(6).Value) Then
                    linha.Cells(7).Style.BackColor = Color.Red
                End If

                If DataMaiorOuIgual(linha.Cells(9).Value, linha.Cells(8).Value) Then
                    linha.Cells(9).Style.BackColor = Color.Red
                End If

                If DataMaiorOuIgual(linha.Cells(11).Value, linha.Cells(10).Value) Then
                    linha.Cells(11).Style.BackColor = Color.Red
                End If

                If DataMaiorOuIgual(linha.Cells(13).Value, linha.Cells(12).Value) Then
                    linha.Cells(13).Style.BackColor = Color.Red
                End If

                If DataMaiorOuIgual(linha.Cells(15).Value, linha.Cells(14).Value) Then
                    linha.Cells(15).Style.BackColor = Color.Red
                End If

                If DataMaiorOuIgual(linha.Cells(17).Value, linha.Cells(16).Value) Then
                    linha.Cells(17).Style.BackColor = Color.Red
                End If
            Next

        End If

        ' Runs whether or not any records were found, releasing the recordset opened above.
        TB.Close()

    End Sub
End Class
