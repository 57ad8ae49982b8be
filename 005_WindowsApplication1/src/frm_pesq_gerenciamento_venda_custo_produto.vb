' Looks up a sale when the sale id box loses focus and fills the item grid with each item's price
' and its summed additional cost. It zero-pads the typed id, reads the sale header from venda_a to
' show the customer name, then reads its items from venda_b. For each item it opens a third
' recordset on custo_adicional_venda and adds up that item's costs. TB, TBPesq and TBPesq1 are
' reopened on Conexao at each step and closed once read.
Imports ADODB
Public Class frm_pesq_gerenciamento_venda_custo_produto

    Private Sub txt_id_venda_LostFocus(sender As Object, e As EventArgs) Handles txt_id_venda.LostFocus

        If txt_id_venda.Text <> "" Then

            ' Pads to nine characters, so "123" becomes "000000123" before the query and in the
            ' box itself.
            txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0"c)

            Dim cmdVenda As New ADODB.Command()
            cmdVenda.ActiveConnection = Conexao
            cmdVenda.CommandText = "Select * from venda_a where id_venda = ?"
            cmdVenda.Parameters.Append(cmdVenda.CreateParameter("id_venda", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, txt_id_venda.Text.Length, txt_id_venda.Text))

            TB = New ADODB.Recordset
            ' A client-side cursor makes RecordCount report the real row count, which the > 0
            ' checks below rely on.
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open(cmdVenda, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            ' Clearing first means an id with no matching sale leaves the grid empty.
            dbg_itens.Rows.Clear()
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                lbl_nome_cliente.Text = TB.Fields("razao_social").Value

                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = CursorLocationEnum.adUseClient
                TBPesq.Open("Select * from venda_b where id_venda = '" & TB.Fields("id_venda").Value & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                If TBPesq.RecordCount > 0 Then
                    TBPesq.MoveFirst()
                    Do While TBPesq.EOF = False

                        Dim dbRow As New DataGridViewRow()

                        On Error Resume Next

                        dbRow.CreateCells(dbg_itens)
                        dbRow.Cells(0).Value = TBPesq.Fields("id_interno").Value
                        dbRow.Cells(1).Value = TBPesq.Fields("descricao_produto").Value
                        dbRow.Cells(2).Value = Format(TBPesq.Fields("valor_final").Value, "#0.00")

                        TBPesq1 = New ADODB.Recordset
                        TBPesq1.CursorLocation = CursorLocationEnum.adUseClient
                        TBPesq1.Open("Select * from custo_adicional_venda where id_venda = '" & TB.Fields("id_venda").Value & "' and id_interno_venda = '" & TBPesq.Fields("id_interno").Value & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                        ' Reset for each item, then summed over all its cost rows; 2.50 and 1.25
                        ' show as "3.75", and no rows show "0.00".
                        Dim CustoAdic As Double = 0

                        If TBPesq1.RecordCount > 0 Then
                            TBPesq1.MoveFirst()
                            Do While TBPesq1.EOF = False
                                CustoAdic += TBPesq1.Fields("custo_adicional").Value
                                TBPesq1.MoveNext()
                            Loop
                        End If

                        ' Closed on every pass before the next item replaces it with a new
                        ' recordset.
                        TBPesq1.Close()

                        dbRow.Cells(3).Value = Format(CustoAdic, "##0.00")

                        dbg_itens.Rows.Add(dbRow)

                        ' Without this advance the item loop would never reach EOF.
                        TBPesq.MoveNext()

                    Loop
                End If
                TBPesq.Close()
            End If
            TB.Close()

        End If

    End Sub

    Private Sub txt_id_venda_TextChanged(sender As Object, e As EventArgs) Handles txt_id_venda.TextChanged

    End Sub
End Class
