''' <summary>
''' On load, writes the current user into the name label and fills dbg_pesquisa with that user's
''' open quotes: venda_a rows with orc_val 'orc' and a non-blank id_venda. Each row shows the sale
''' id, the company name and the total as currency. TBPesq is opened, read to the end and closed
''' within the load handler, and Button1 only closes the form.
''' </summary>
Public Class frm_pesq_pedidos_pendentes

    Private Sub frm_pesq_pedidos_pendentes_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        lbl_nome_vendedor.Text = vUsuario

        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from venda_a where id_venda <> ' ' and orc_val = 'orc' and id_usuario = ?"
        ' vUsuario is bound as a parameter rather than joined into the SQL text, and the same
        ' value fills the label, so the shown name always matches the filter.
        cmd.Parameters.Append(cmd.CreateParameter("id_usuario", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, vUsuario))
        TBPesq.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The client-side cursor makes RecordCount usable here; with no matches the grid stays
        ' empty and the recordset is still closed below.
        If TBPesq.RecordCount > 0 Then

            TBPesq.MoveFirst()

            Do While Not TBPesq.EOF
                With dbg_pesquisa

                    Dim row As New DataGridViewRow
                    ' CreateCells sizes the row to the grid's columns, so the indexes 0 to 2
                    ' assume the grid has at least three columns.
                    row.CreateCells(dbg_pesquisa)

                    row.Cells(0).Value = TBPesq.Fields!id_venda.Value
                    row.Cells(1).Value = TBPesq.Fields!razao_social.Value
                    ' "currency" follows the current culture, so 1234.5 shows with that culture's
                    ' symbol, separators and two decimals.
                    row.Cells(2).Value = Format(TBPesq.Fields!total_geral.Value, "currency")
                    .Rows.Add(row)
                End With
                TBPesq.MoveNext()
            Loop
        End If
        TBPesq.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
