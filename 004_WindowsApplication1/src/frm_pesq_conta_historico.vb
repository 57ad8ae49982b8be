''' <summary>
''' Lookup dialog that lists every row of the historico_conta table in a grid and hands the chosen
''' id back to frm_cad_historico_conta. Load sets the three column widths and then calls
''' Carregar_Grid to fill the grid. Double-clicking a row ends the lookup, as do Escape and the exit
''' button.
''' </summary>
Public Class frm_pesq_conta_historico
    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_conta_historico_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frm_pesq_conta_historico_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dbg_historico_conta.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow

        ' Column indexes 0–2 follow the cell order Carregar_Grid fills: id, description, then d_c.
        dbg_historico_conta.Columns(0).Width = 60
        dbg_historico_conta.Columns(1).Width = 200
        dbg_historico_conta.Columns(2).Width = 60

        Call Carregar_Grid()

    End Sub

    Private Sub Carregar_Grid()
        ' Clearing first stops repeated loads from stacking duplicate rows.
        dbg_historico_conta.Rows.Clear()

        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount report the real number of rows, which the check
        ' below relies on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open("Select * from historico_conta", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then

            TB.MoveFirst()
            Do While Not TB.EOF

                Dim linha = New DataGridViewRow

                ' CreateCells gives the row the grid's column layout, so Cells(0) to Cells(2)
                ' exist before they are assigned.
                linha.CreateCells(dbg_historico_conta)
                linha.Cells(0).Value = TB.Fields("id_historico_conta").Value
                linha.Cells(1).Value = TB.Fields("descricao_historico").Value
                linha.Cells(2).Value = TB.Fields("d_c").Value
                dbg_historico_conta.Rows.Add(linha)

                TB.MoveNext()

            Loop

        End If

        TB.Close()

    End Sub

    Private Sub dbg_historico_conta_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_historico_conta.CellContentDoubleClick
        ' A click on the header row arrives with RowIndex -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub
        vPesquisa0 = CStr(dbg_historico_conta.Item(0, e.RowIndex).Value)

        ' Column 0 holds the id, which is written into the registration form's id box and focused
        ' before this dialog closes.
        frm_cad_historico_conta.txt_id_historico.Text = vPesquisa0
        frm_cad_historico_conta.txt_id_historico.Focus()
        Me.Close()

    End Sub
End Class
