' Lists rows from the cfop table in the dbg_cfop grid, with their descricao_cfop and
' financeiro_cfop values, and returns the chosen code to frm_cad_cfop. Load sets the column widths
' and fills the grid once, through TB and Conexao, which this class does not declare. A
' double-click copies column 0 of the current row into frm_cad_cfop.txt_codigo, focuses that box
' and closes the form.
Imports TalroLio
Imports ADODB
Public Class frm_pesq_cfop

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_cfop_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_cfop_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        dbg_cfop.AlternatingRowsDefaultCellStyle.BackColor = Drawing.Color.LightYellow
        dbg_cfop.Columns(0).Width = 100
        dbg_cfop.Columns(1).Width = 200
        dbg_cfop.Columns(2).Width = 100

        Call Carregar_Grid()

    End Sub
    Private Sub Carregar_Grid()

        Dim linha As DataGridViewRow

        dbg_cfop.Rows.Clear()

        TB = New Recordset
        ' A client-side cursor makes RecordCount a real count, so an empty table leaves the grid
        ' blank.
        TB.CursorLocation = CursorLocationEnum.adUseClient

        TB.Open("Select * from cfop", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                linha = New DataGridViewRow
                linha.CreateCells(dbg_cfop)
                linha.Cells(0).Value = TB.Fields("id_cfop").Value
                linha.Cells(1).Value = TB.Fields("descricao_cfop").Value
                linha.Cells(2).Value = TB.Fields("financeiro_cfop").Value
                dbg_cfop.Rows.Add(linha)
                TB.MoveNext()
            Loop
        End If
    End Sub

    Private Sub dbg_cfop_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_cfop.CellContentClick

    End Sub

    Private Sub dbg_cfop_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dbg_cfop.CellMouseDoubleClick
        ' The row comes from CurrentRow, the grid's selected row, rather than from the clicked
        ' cell's e.RowIndex.
        vPesquisa0 = dbg_cfop.Item(0, dbg_cfop.CurrentRow.Index).Value
        frm_cad_cfop.txt_codigo.Text = vPesquisa0
        frm_cad_cfop.txt_codigo.Focus()

        Me.Close()
    End Sub
End Class
