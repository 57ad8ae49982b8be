' Lists cost centres from the centro_custo table in the dbg_ccusto grid and hands the chosen one
' back to frm_cad_ccusto. Load styles the grid and fills it with every row. Leaving the search box
' refills it with a filtered, sorted query. Both loads reuse TB and Conexao, which this class does
' not declare, and open and close TB within each call. Double-clicking a row writes its id into
' frm_cad_ccusto.txt_codigo and closes the form.
Imports TalroLio
Imports ADODB
Public Class frm_pesq_ccusto

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_ccusto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_ccusto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and sent on as a Tab, so it moves focus to the next control.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_ccusto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        dbg_ccusto.AlternatingRowsDefaultCellStyle.BackColor = Drawing.Color.LightYellow
        dbg_ccusto.Columns(1).Width = 385

        Call Carregar_Grid()

    End Sub
    Private Sub Carregar_Grid()

        Dim linha As DataGridViewRow

        dbg_ccusto.Rows.Clear()

        TB = New Recordset
        ' A client-side cursor gives RecordCount a real count, and the check below skips the loop
        ' when the table is empty.
        TB.CursorLocation = CursorLocationEnum.adUseClient

        TB.Open("Select * from centro_custo", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                linha = New DataGridViewRow
                linha.CreateCells(dbg_ccusto)
                linha.Cells(0).Value = TB.Fields("id_ccusto").Value
                linha.Cells(1).Value = TB.Fields("descricao_ccusto").Value
                dbg_ccusto.Rows.Add(linha)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub txt_pesquisa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_pesquisa.LostFocus

        Dim linha As DataGridViewRow
        ' An empty search box leaves the grid as it is.
        If txt_pesquisa.Text <> "" Then
            dbg_ccusto.Rows.Clear()
            ' Backslashes are doubled and single quotes become two quotes, so the typed text stays
            ' inside the SQL string literal.
            Dim filtro As String = Replace(Replace(txt_pesquisa.Text, "\", "\\"), "'", "''")
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            ' Using >= with the sort lists every description that sorts at or after the text:
            ' typing M shows Manutencao onward, Zeta included, not only names starting with M.
            TB.Open("Select * from centro_custo where descricao_ccusto >= '" & filtro & "' order by descricao_ccusto", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While Not TB.EOF
                    linha = New DataGridViewRow
                    linha.CreateCells(dbg_ccusto)
                    linha.Cells(0).Value = TB.Fields("id_ccusto").Value
                    linha.Cells(1).Value = TB.Fields("descricao_ccusto").Value
                    dbg_ccusto.Rows.Add(linha)
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
        End If
    End Sub

    Private Sub dbg_ccusto_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_ccusto.CellContentClick

    End Sub

    Private Sub dbg_ccusto_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dbg_ccusto.CellMouseDoubleClick
        ' A double-click on the column header gives RowIndex -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub
        vPesquisa0 = dbg_ccusto.Item(0, e.RowIndex).Value
        frm_cad_ccusto.txt_codigo.Text = vPesquisa0
        frm_cad_ccusto.txt_codigo.Focus()
        Me.Close()
    End Sub
End Class
