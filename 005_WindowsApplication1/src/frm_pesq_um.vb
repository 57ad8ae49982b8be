' Lists every row of the um table, with its id and description, in a grid. Double-clicking a row
' sends that id into frm_cad_um's code box, focuses the box and closes this form. Escape or the
' exit button close the form without choosing.
Imports ADODB
Public Class frm_pesq_um

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

    Private Sub frm_pesq_um_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub frm_pesq_um_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Normal

        dbg_um.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        Call Carregar_Grid()

    End Sub

    Private Sub Carregar_Grid()

        dbg_um.Rows.Clear()

        ' A client-side cursor gives RecordCount an actual count, which the check below depends
        ' on.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Call TB.Open("Select * from um", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While Not TB.EOF
                Dim dbg_row As New DataGridViewRow
                dbg_row.CreateCells(dbg_um)
                dbg_row.Cells(0).Value = TB.Fields("id_um").Value

                dbg_row.Cells(1).Value = TB.Fields("descricao_um").Value

                dbg_um.Rows.Add(dbg_row)

                TB.MoveNext()
            Loop

        End If

    End Sub

    Private Sub dbg_um_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dbg_um.CellMouseDoubleClick

        ' The id is read from the grid's current row rather than from e.RowIndex, so the value
        ' comes from whichever row is selected when the double-click fires.
        vPesquisa0 = dbg_um.Item(0, dbg_um.CurrentRow.Index).Value

        frm_cad_um.txt_codigo.Text = vPesquisa0

        frm_cad_um.txt_codigo.Focus()

        Me.Close()

    End Sub
End Class
