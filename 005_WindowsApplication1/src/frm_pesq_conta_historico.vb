' Loads every historico_conta record into the grid when the form opens. Double-clicking a row
' copies its id into txt_id_historico on frm_cad_historico_conta, focuses that box and closes this
' form.
Imports ADODB

Public Class frm_pesq_conta_historico

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_conta_historico_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frm_pesq_conta_historico_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.dbg_historico_conta.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        ' These widths assume the three columns filled by Carregar_Grid, in order: id,
        ' description, d_c.
        Me.dbg_historico_conta.Columns(0).Width = 60
        Me.dbg_historico_conta.Columns(1).Width = 373
        Me.dbg_historico_conta.Columns(2).Width = 98

        Carregar_Grid()
    End Sub

    Private Sub Carregar_Grid()
        ' Clearing first keeps a reload from duplicating rows.
        dbg_historico_conta.Rows.Clear()
        Dim linha As DataGridViewRow

        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount reliable; server cursors can report -1, which
        ' would skip the loop.
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from historico_conta", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' On an empty table the grid stays empty and the recordset is still closed.
        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            Do While TB.EOF <> True

                linha = New DataGridViewRow
                linha.CreateCells(Me.dbg_historico_conta)
                linha.Cells(0).Value = TB.Fields("id_historico_conta").Value
                linha.Cells(1).Value = TB.Fields("descricao_historico").Value
                linha.Cells(2).Value = TB.Fields("d_c").Value

                dbg_historico_conta.Rows.Add(linha)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub dbg_historico_conta_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_historico_conta.CellContentDoubleClick
        ' Header-row clicks give RowIndex -1, so they are ignored.
        If e.RowIndex < 0 Then Exit Sub
        vPesquisa0 = CStr(Me.dbg_historico_conta.Item(0, e.RowIndex).Value)
        frm_cad_historico_conta.txt_id_historico.Text = vPesquisa0
        frm_cad_historico_conta.txt_id_historico.Focus()
        Me.Close()
    End Sub
End Class
