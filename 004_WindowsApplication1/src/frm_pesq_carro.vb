' A car lookup form that, on load, fills a two-column grid with each car's placa and modelo read
' through ADODB, and closes on the exit button or Escape. Loading reuses the TB recordset and
' needs the Conexao connection already open.
Imports ADODB
Public Class frm_pesq_carro

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click

        Me.Close()
    End Sub

    Private Sub frm_pesq_carro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frm_pesq_carro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.dbg_carro.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow

        dbg_carro.Columns(1).Width = 300
        Carregar_Grid()
    End Sub
    Private Sub Carregar_Grid()
        ' Clearing first keeps a repeated load from duplicating rows.
        dbg_carro.Rows.Clear()

        TB = New Recordset
        ' A client-side cursor makes RecordCount return the real count.
        TB.CursorLocation = CursorLocationEnum.adUseClient

        TB.Open("Select * from carro", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' An empty table leaves the grid empty.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            While Not TB.EOF
                Dim row As New DataGridViewRow

                ' CreateCells gives the row the grid's column layout, so cells 0 and 1 exist.
                row.CreateCells(dbg_carro)

                row.Cells(0).Value = TB.Fields("placa").Value
                row.Cells(1).Value = TB.Fields("modelo").Value

                dbg_carro.Rows.Add(row)
                TB.MoveNext()
            End While
        End If
        TB.Close()

    End Sub
End Class
