''' <summary>
''' Lists every row of the banco table in a grid so the user can pick one for the bank registration
''' form. On load the grid is styled, then filled through the shared Conexao connection.
''' Double-clicking a cell's content copies that row's id into frm_cad_banco and closes the form.
''' Escape or the exit button closes it without choosing.
''' </summary>
Public Class frm_pesq_banco

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

    Private Sub frm_pesq_banco_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Escape Then Me.Close()


    End Sub

    Private Sub frm_pesq_banco_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow

        ' The four widths follow the column order Carregar_Grid fills: id, description, carencia,
        ' dias_cartorio.
        dbg_pesquisa.Columns(0).Width = 100
        dbg_pesquisa.Columns(1).Width = 200
        dbg_pesquisa.Columns(2).Width = 80
        dbg_pesquisa.Columns(3).Width = 80
        Carregar_Grid()
    End Sub
    Private Sub Carregar_Grid()

        ' Clearing first keeps a reload from duplicating rows.
        dbg_pesquisa.Rows.Clear()

        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount real; with an empty table it is zero and the grid
        ' stays blank.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from banco", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False

                Dim linha As DataGridViewRow = New DataGridViewRow()
                ' CreateCells gives one cell per grid column, so Cells(0) to Cells(3) line up with
                ' the widths set in Load.
                linha.CreateCells(dbg_pesquisa)

                linha.Cells(0).Value = TB.Fields("id_banco").Value
                linha.Cells(1).Value = TB.Fields("descricao_banco").Value
                linha.Cells(2).Value = TB.Fields("carencia").Value
                linha.Cells(3).Value = TB.Fields("dias_cartorio").Value

                dbg_pesquisa.Rows.Add(linha)
                TB.MoveNext()

            Loop
        End If

    End Sub

    Private Sub dbg_pesquisa_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentDoubleClick
        ' The id is read from CurrentRow rather than e.RowIndex and is kept in vPesquisa0.
        vPesquisa0 = dbg_pesquisa(0, dbg_pesquisa.CurrentRow.Index).Value


        frm_cad_banco.txt_id_banco.Text = vPesquisa0
        frm_cad_banco.txt_id_banco.Focus()

        Me.Close()
    End Sub

    Private Sub dbg_pesquisa_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentClick

    End Sub
End Class
