''' <summary>
''' Lists the sales rows whose id_venda equals vPesquisa0 in a grid: on load it sizes the four
''' columns, runs a parameterized query through Conexao into the recordset TB, adds one grid row per
''' record and then closes TB, while the exit button closes the form.
''' </summary>
Public Class frm_pesq_ambiente_condominio
    Private Sub frm_pesq_ambiente_condominio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dbg_ambiente_condominio.AlternatingRowsDefaultCellStyle.BackColor() = Color.LightGray
        dbg_ambiente_condominio.Columns.Item(0).Width = 80
        dbg_ambiente_condominio.Columns.Item(1).Width = 200
        dbg_ambiente_condominio.Columns.Item(2).Width = 90
        dbg_ambiente_condominio.Columns.Item(3).Width = 400


        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount below report the real number of rows rather than
        ' -1.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from venda_b where id_venda = ?"
        ' Appending an empty string turns a Nothing vPesquisa0 into an empty string, and Math.Max
        ' keeps the declared length at least 1, so Nothing gives size 1 with an empty value.
        cmd.Parameters.Append(cmd.CreateParameter("id_venda", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vPesquisa0 & "")), vPesquisa0 & ""))
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While Not TB.EOF
                Dim Rows As New DataGridViewRow
                Rows.CreateCells(dbg_ambiente_condominio)
                Rows.Cells(0).Value = TB.Fields("id_venda").Value
                Rows.Cells(1).Value = TB.Fields("descricao_produto").Value
                ' Shows the total with two decimals, so 12.5 becomes 12.50, using the current
                ' culture's decimal separator.
                Rows.Cells(2).Value = Format(TB.Fields("valor_total").Value, "0.00")
                Rows.Cells(3).Value = TB.Fields("complemento").Value
                dbg_ambiente_condominio.Rows.Add(Rows)
                TB.MoveNext()
            Loop
        End If
        ' An empty result skips the loop and comes straight here, so TB is closed in both cases.
        TB.Close()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
