''' <summary>
''' Lists service records (atendimento) from the database in a grid, using the employee id and date
''' range typed on frm_pesq_producao_funcionario as filters. The employee filter is applied in the
''' SQL query, while the date range is checked in code row by row. When the user double-clicks a
''' row, its id is passed to frm_cad_atendimento through the shared vPesquisa0 variable.
''' </summary>
Public Class frm_pesq_atendimentos_efetuados

    Private Sub frm_pesq_atendimentos_efetuados_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        dbg_pesquisa.Columns(0).Width = 60
        dbg_pesquisa.Columns(1).Width = 70
        dbg_pesquisa.Columns(2).Width = 60
        dbg_pesquisa.Columns(3).Width = 220
        dbg_pesquisa.Columns(4).Width = 85
        dbg_pesquisa.Columns(5).Width = 60

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        If frm_pesq_producao_funcionario.txt_id_funcionario.Text <> "" Then
            ' Backslashes and single quotes in the id are doubled so that the text stays inside
            ' the quoted SQL literal.
            TB.Open("select * from atendimento where id_usuario = '" & Replace(Replace(frm_pesq_producao_funcionario.txt_id_funcionario.Text, "\", "\\"), "'", "''") & "' ORDER BY STATUS", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            TB.Open("Select * from atendimento order by status", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End If
        ' With a client-side cursor, RecordCount holds the real row count, so an empty result
        ' skips the loop.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            vSoma_Total = 0
            vContador = 0
            While Not TB.EOF
                On Error Resume Next
                ' The error is cleared for each record so that the Err checks below only see this
                ' record's failures.
                Err.Clear()
                ' The date range is inclusive and ignores time of day. If CDate fails, Resume Next
                ' continues inside this If, and the Err check on the next line then drops that
                ' record.
                If CDate(TB("data_emissao").Value).Date >= frm_pesq_producao_funcionario.dt_data_inicial.Value.Date And CDate(TB("data_emissao").Value).Date <= frm_pesq_producao_funcionario.dt_data_final.Value.Date Then
                    If Err.Number = 0 Then
                        Dim Row As New DataGridViewRow
                        Row.CreateCells(dbg_pesquisa)
                        Row.Cells(0).Value = TB("id_atendimento").Value
                        Row.Cells(1).Value = Format(TB("data_emissao").Value, "dd/MM/yyyy")
                        Row.Cells(2).Value = TB("id_cliente").Value
                        Row.Cells(3).Value = TB("nome_cliente").Value
                        Row.Cells(4).Value = Format(TB("perspectiva_investimento").Value, "#0.00")
                        Row.Cells(5).Value = TB("status").Value
                        ' A failure while filling any cell keeps the partial row out of the grid.
                        If Err.Number = 0 Then dbg_pesquisa.Rows.Add(Row)
                    End If
                End If
                TB.MoveNext()
            End While
        End If
        TB.Close()

    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub dbg_pesquisa_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentClick

    End Sub

    Private Sub dbg_pesquisa_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentDoubleClick
        ' Resume Next also covers the case where CurrentRow is Nothing.
        On Error Resume Next
        vPesquisa0 = dbg_pesquisa.Item(0, dbg_pesquisa.CurrentRow.Index).Value
        Me.Close()
        ' The id is written only after the form is shown and focused, so the field receives it
        ' last.
        frm_cad_atendimento.Show()
        frm_cad_atendimento.txt_id_atendimento.Focus()
        frm_cad_atendimento.txt_id_atendimento.Text = vPesquisa0
    End Sub
End Class
