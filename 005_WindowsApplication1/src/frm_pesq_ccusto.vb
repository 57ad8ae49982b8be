''' <summary>
''' Lookup form for cost centres. On load it fills the grid with every row of centro_custo. When the
''' search box loses focus with text in it, the grid is refilled with the rows whose description
''' sorts at or after that text, in description order. Both loads use the shared TB recordset and
''' Conexao connection, and open and then close TB. Double-clicking a data row passes its code back
''' to frm_cad_ccusto through vPesquisa0 and closes the form. Escape or the exit button close the
''' form without setting vPesquisa0.
''' </summary>
Public Class frm_pesq_ccusto

    Private Sub bt_sair_Click(sender As System.Object, e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_ccusto_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub frm_pesq_ccusto_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and replaced by a Tab keystroke, so Return moves focus to the next
        ' control.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_ccusto_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.dbg_ccusto.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        ' Column 1 holds the description that Carregar_Grid fills in, so it gets the extra width.
        Me.dbg_ccusto.Columns(1).Width = 365

        Call Carregar_Grid()
    End Sub

    Private Sub Carregar_Grid()
        Dim MyRow As System.Windows.Forms.DataGridViewRow

        dbg_ccusto.Rows.Clear()
        '-----> add linha na grade
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount give the real row count, which the > 0 check
        ' below relies on. An empty table leaves the grid empty.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from centro_custo",
        Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                MyRow = New DataGridViewRow

                ' CreateCells builds one cell per grid column, so the grid needs at least two
                ' columns for Cells(1).
                MyRow.CreateCells(dbg_ccusto)
                MyRow.Cells(0).Value = TB.Fields("id_ccusto").Value
                MyRow.Cells(1).Value = TB.Fields("descricao_ccusto").Value

                dbg_ccusto.Rows.Add(MyRow)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    Private Sub txt_pesquisa_LostFocus(sender As Object, e As System.EventArgs) Handles txt_pesquisa.LostFocus
        Dim MyRow As System.Windows.Forms.DataGridViewRow

        ' An empty search keeps whatever rows the grid already shows.
        If txt_pesquisa.Text = "" Then Exit Sub

        dbg_ccusto.Rows.Clear()
        '-----> add linha na grade

        Dim Cmd As New ADODB.Command
        Cmd.ActiveConnection = Conexao
        ' This is a lower bound, not a prefix filter: typing "M" lists "Manutencao", then
        ' "Marketing", then every later description such as "Vendas".
        Cmd.CommandText = "Select * from centro_custo where descricao_ccusto >= ? order by descricao_ccusto"
        ' The parameter size equals the typed length; for example, "Mark" gives a 4-character
        ' varchar.
        Cmd.Parameters.Append(Cmd.CreateParameter("descricao", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, txt_pesquisa.Text.Length), txt_pesquisa.Text))

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                MyRow = New DataGridViewRow

                MyRow.CreateCells(dbg_ccusto)
                MyRow.Cells(0).Value = TB.Fields("id_ccusto").Value
                MyRow.Cells(1).Value = TB.Fields("descricao_ccusto").Value

                dbg_ccusto.Rows.Add(MyRow)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub dbg_ccusto_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_ccusto.CellContentClick

    End Sub

    Private Sub dbg_ccusto_CellMouseDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dbg_ccusto.CellMouseDoubleClick
        ' A double-click on a column header arrives with RowIndex -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub

        vPesquisa0 = dbg_ccusto(0, e.RowIndex).Value

        ' The default instance of frm_cad_ccusto receives the code, and focus moves to its box
        ' before this form closes.
        frm_cad_ccusto.txt_codigo.Text = vPesquisa0
        frm_cad_ccusto.txt_codigo.Focus()
        Me.Close()
    End Sub

    Private Sub txt_pesquisa_TextChanged(sender As Object, e As System.EventArgs) Handles txt_pesquisa.TextChanged

    End Sub
End Class
