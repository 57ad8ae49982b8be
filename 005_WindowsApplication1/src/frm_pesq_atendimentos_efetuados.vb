Public Class frm_pesq_atendimentos_efetuados
    Private Sub frm_pesq_atendimentos_efetuados_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        ' Widths are set by index, so the grid must already have at least six columns, in the same
        ' order as the cells filled below.
        dbg_pesquisa.Columns(0).Width = 70
        dbg_pesquisa.Columns(1).Width = 80
        dbg_pesquisa.Columns(2).Width = 70
        dbg_pesquisa.Columns(3).Width = 220
        dbg_pesquisa.Columns(4).Width = 85
        dbg_pesquisa.Columns(5).Width = 66
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount return the real number of records, which the
        ' check further down relies on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' When the employee form has an id filled in, only that employee's records are loaded;
        ' otherwise every record is loaded. Both lists are ordered by status.
        If frm_pesq_producao_funcionario.txt_id_funcionario.Text <> "" Then
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "select * from atendimento where id_usuario = ? ORDER BY STATUS"
            cmd.Parameters.Append(cmd.CreateParameter("id_usuario", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, frm_pesq_producao_funcionario.txt_id_funcionario.Text))
            TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            TB.Open("Select * from atendimento order by status", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End If
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            vSoma_Total = 0.0
            vContador = 0
            Do While Not TB.EOF
                ' With On Error Resume Next, a failing statement is skipped. Clearing Err at the
                ' start of each record stops an earlier record's error from dropping this one.
                On Error Resume Next
                Err.Clear()

                ' The date range is applied here, not in the query, so every record for the
                ' employee (or all records) is read; both ends are inclusive. A record whose date
                ' or values cannot be read is left out.
                If CDate(TB.Fields("data_emissao").Value).Date >= frm_pesq_producao_funcionario.dt_data_inicial.Value.Date And CDate(TB.Fields("data_emissao").Value).Date <= frm_pesq_producao_funcionario.dt_data_final.Value.Date Then
                    ' If CDate fails inside the If condition, Resume Next still enters the block,
                    ' so the error is checked again here.
                    If Err.Number = 0 Then
                        Dim row = New DataGridViewRow()
                        row.CreateCells(dbg_pesquisa)
                        row.Cells(0).Value = TB.Fields("id_atendimento").Value
                        row.Cells(1).Value = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
                        row.Cells(2).Value = TB.Fields("id_cliente").Value
                        row.Cells(3).Value = TB.Fields("nome_cliente").Value
                        ' Two decimals are always shown, so 1234.5 becomes "1234.50" and 0.5
                        ' becomes "0.50".
                        row.Cells(4).Value = Format(TB.Fields("perspectiva_investimento").Value, "#0.00")
                        row.Cells(5).Value = TB.Fields("status").Value
                        ' The row is added only if all six fields were read and formatted without
                        ' error.
                        If Err.Number = 0 Then dbg_pesquisa.Rows.Add(row)
                    End If
                End If
                ' This runs for every record, kept or rejected, so the loop always advances.
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub dbg_pesquisa_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentClick

    End Sub
End Class
