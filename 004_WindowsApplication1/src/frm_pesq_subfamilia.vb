''' <summary>
''' Lookup form that lists every subfamilia record (id and description) in a grid and, on a
''' double-click, copies the chosen id into frm_cad_subfamilia's code box, focuses that box and
''' closes. The grid is filled once on load through the shared TB recordset over Conexao. Escape and
''' the exit button close the form without passing anything back.
''' </summary>
Public Class frm_pesq_subfamilia

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Close()
    End Sub

    Private Sub frm_pesq_subfamilia_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Close()
    End Sub

    Private Sub frm_pesq_subfamilia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        dbg_subfamilia.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        ' The grid needs at least two design-time columns, since the loader writes cells 0 and 1.
        dbg_subfamilia.Columns(0).Width = 100
        dbg_subfamilia.Columns(1).Width = 300
        Carregar_Grid()
    End Sub
    Private Sub Carregar_Grid()
        Dim Linha As DataGridViewRow
        ' Clearing first stops rows from doubling if the grid is reloaded.
        dbg_subfamilia.Rows.Clear()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount return a real count, which the check below relies
        ' on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from subfamilia", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                Linha = New DataGridViewRow
                ' CreateCells builds cells that match the grid's columns, so Cells(0) and Cells(1)
                ' exist.
                Linha.CreateCells(Me.dbg_subfamilia)
                Linha.Cells(0).Value = TB("id_subfamilia").Value
                Linha.Cells(1).Value = TB("descricao_subfamilia").Value
                Me.dbg_subfamilia.Rows.Add(Linha)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub dbg_subfamilia_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_subfamilia.CellContentClick

    End Sub

    Private Sub dbg_subfamilia_CellMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dbg_subfamilia.CellMouseDoubleClick
        ' The id in column 0 of the current row is also kept in the shared vPesquisa0.
        vPesquisa0 = CStr(dbg_subfamilia(0, dbg_subfamilia.CurrentRow.Index).Value)
        frm_cad_subfamilia.txt_codigo.Text = vPesquisa0
        frm_cad_subfamilia.txt_codigo.Focus()
        Close()
    End Sub
End Class
