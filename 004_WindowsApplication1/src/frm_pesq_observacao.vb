''' <summary>
''' A lookup form that loads every row of the observacao table into a two-column grid and hands the
''' double-clicked row's id to the observation registration form. Load styles the grid, then calls
''' Carregar_Grid. The double-click handler writes the id into vPesquisa0 and frm_cad_observacao's
''' code box, then closes. Escape or the exit button close it without choosing a row.
''' </summary>
Public Class frm_pesq_observacao

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_observacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_observacao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.dbg_obs.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        ' Column 1 holds the description text, so it gets the wide width.
        Me.dbg_obs.Columns.Item(1).Width = 750
        Carregar_Grid()
    End Sub

    Private Sub Carregar_Grid()
        Me.dbg_obs.Rows.Clear()

        TB = New ADODB.Recordset
        ' With a client-side cursor, RecordCount reports the actual row count, which the check
        ' below relies on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from observacao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                Dim linha As New DataGridViewRow
                ' CreateCells builds cells matching the grid's columns, so cells 0 and 1 line up
                ' with id and description.
                linha.CreateCells(dbg_obs)

                linha.Cells(0).Value = TB.Fields("id_observacao").Value
                linha.Cells(1).Value = TB.Fields("descricao_observacao").Value

                dbg_obs.Rows.Add(linha)

                TB.MoveNext()
            End While
        End If
        TB.Close()

    End Sub

    Private Sub dbg_obs_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dbg_obs.CellMouseDoubleClick
        ' Clicks on the header give RowIndex -1, which has no data row to read.
        If e.RowIndex < 0 Then Exit Sub
        vPesquisa0 = dbg_obs.Item(0, e.RowIndex).Value
        frm_cad_observacao.txt_codigo.Text = vPesquisa0
        frm_cad_observacao.Focus()
        Me.Close()
    End Sub


End Class
