' A lookup form that fills the dbg_obs grid with every row of the observacao table.
' Double-clicking a row sends that row's id into frm_cad_observacao's code field and closes the
' form. It loads data through the shared TB recordset and Conexao connection, and stores the
' chosen code in vPesquisa0. Escape or the Sair button closes it without choosing anything.
Imports ADODB

Public Class frm_pesq_observacao

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_observacao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_observacao_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Normal
        dbg_obs.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        ' Column 1 holds the long observation text, so it is widened to 760 pixels.
        dbg_obs.Columns(1).Width = 760
        Call Carregar_Grid()
    End Sub

    Private Sub Carregar_Grid()
        Dim Linha As DataGridViewRow

        dbg_obs.Rows.Clear()

        TB = New ADODB.Recordset

        With TB

            .CursorLocation = CursorLocationEnum.adUseClient

            .Open("Select * from observacao", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)


            ' The client-side cursor gives a real RecordCount, so an empty table skips MoveFirst
            ' and leaves the grid blank.
            If .RecordCount > 0 Then

                .MoveFirst()

                While Not TB.EOF

                    Linha = New DataGridViewRow
                    Linha.CreateCells(dbg_obs)

                    ' Column 0 must hold the id, because the double-click handler reads the code
                    ' from that column.
                    Linha.Cells(0).Value = TB.Fields("id_observacao").Value
                    Linha.Cells(1).Value = TB.Fields("descricao_observacao").Value

                    dbg_obs.Rows.Add(Linha)

                    TB.MoveNext()

                End While

            End If
            .Close()

        End With

    End Sub

    Private Sub dbg_obs_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dbg_obs.CellMouseDoubleClick
        'Guarda o codigo na variável para passar o valor no campo codigo do cadastro de observação
        If e.RowIndex < 0 Then Exit Sub
        ' The code is read from the clicked row's index. A header double-click (-1) has already
        ' exited above.
        vPesquisa0 = CStr(dbg_obs(0, e.RowIndex).Value)
        frm_cad_observacao.txt_codigo.Text = vPesquisa0
        frm_cad_observacao.Focus()
        Me.Close()
    End Sub

End Class
