''' <summary>
''' Lists every expense type in a grid, ordered by name, and lets the user pick one by
''' double-clicking. The selected row's id_interno goes into vPesquisa0 and into
''' frm_cad_tipo_despesa's id field, then this form closes.
''' </summary>
Public Class frm_pesq_tipo_despesa

    Private Sub frm_pesq_tipo_despesa_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim LINHA As New DataGridViewRow
        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        dbg_pesquisa.Rows.Clear()

        TB = CreateObject("ADODB.Recordset")
        ' A client-side cursor makes RecordCount report the real row count for the check below.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from tipo_despesa order by tipo_despesa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' An empty table skips the loop and leaves the grid empty.
        If TB.RecordCount > 0 Then
            Do While Not TB.EOF
                LINHA = New DataGridViewRow
                ' The row gets one cell per grid column, so cell 0 holds the id and cell 1 the
                ' name.
                LINHA.CreateCells(dbg_pesquisa)

                ' From here on, any error in this handler is skipped, so an unreadable field
                ' leaves its cell blank and loading carries on.
                On Error Resume Next
                LINHA.Cells(0).Value = TB.Fields("id_interno").Value
                LINHA.Cells(1).Value = TB.Fields("tipo_despesa").Value

                dbg_pesquisa.Rows.Add(LINHA)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

    End Sub

    Private Sub bt_sair_Click(sender As System.Object, e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub dbg_pesquisa_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentClick

    End Sub

    Private Sub dbg_pesquisa_CellContentDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentDoubleClick
        ' Column 0 holds id_interno, so the id comes from whichever row is current, not from the
        ' clicked cell.
        vPesquisa0 = dbg_pesquisa.Item(0, dbg_pesquisa.CurrentRow.Index).Value
        frm_cad_tipo_despesa.txt_id_interno.Text = vPesquisa0
        frm_cad_tipo_despesa.txt_id_interno.Focus()
        Me.Close()
    End Sub
End Class
