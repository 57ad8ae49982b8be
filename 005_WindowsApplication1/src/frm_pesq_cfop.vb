' Lookup form for CFOP records. On load it lists every row of the cfop table in a three-column
' grid: code, description and financeiro value. It uses the shared TB recordset and Conexao
' connection, and closes TB afterwards. A double-click hands the current row's code to
' frm_cad_cfop's code box through vPesquisa0, then closes the form. Escape or the exit button
' close it without doing this. The ADODB import lets the cursor and lock enums appear below
' without qualification.
Imports ADODB

Public Class frm_pesq_cfop


    Private Sub bt_sair_Click(sender As System.Object, e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_cfop_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frm_pesq_cfop_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Normal
        Me.StartPosition = FormStartPosition.WindowsDefaultLocation

        Me.dbg_cfop.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        ' Widths follow the cell order set in Carregar_Grid: code, then description, then
        ' financeiro.
        Me.dbg_cfop.Columns(0).Width = 100
        Me.dbg_cfop.Columns(1).Width = 200
        Me.dbg_cfop.Columns(2).Width = 110

        Call Carregar_Grid()
    End Sub

    Private Sub Carregar_Grid()
        Dim MyRow As System.Windows.Forms.DataGridViewRow

        dbg_cfop.Rows.Clear()
        '-----> add linha na grade
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cfop", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' The client-side cursor set above makes RecordCount an actual count, so an empty table
        ' skips the loop and leaves the grid empty.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                MyRow = New DataGridViewRow
                MyRow.CreateCells(dbg_cfop)
                MyRow.Cells(0).Value = TB.Fields("id_cfop").Value
                MyRow.Cells(1).Value = TB.Fields("descricao_cfop").Value
                MyRow.Cells(2).Value = TB.Fields("financeiro_cfop").Value
                dbg_cfop.Rows.Add(MyRow)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    Private Sub dbg_cfop_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_cfop.CellContentClick

    End Sub

    Private Sub dbg_cfop_CellMouseDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dbg_cfop.CellMouseDoubleClick
        ' A blank code, as on the new-entry row or the blank row Mono commits from it once its
        ' editor has been opened, hands nothing back.
        If dbg_cfop.CurrentRow Is Nothing OrElse CStr(dbg_cfop(0, dbg_cfop.CurrentRow.Index).Value) = "" Then Exit Sub

        ' The code comes from CurrentRow rather than from the event's RowIndex.
        vPesquisa0 = dbg_cfop(0, dbg_cfop.CurrentRow.Index).Value

        frm_cad_cfop.txt_codigo.Text = vPesquisa0
        frm_cad_cfop.txt_codigo.Focus()
        Me.Close()
    End Sub

End Class
