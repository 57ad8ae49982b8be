' Lets the user browse carriers from the transportadora table in a grid and pick one for the
' carrier registration form. On load the grid is filled with every carrier. Leaving a non-empty
' search box refills the grid with the rows whose name sorts at or after the typed text.
' Double-clicking a row copies its id into frm_cad_transportadora's code box, focuses that box and
' closes this form.
Imports ADODB
Public Class frm_pesq_transp

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

    Private Sub frm_pesq_transp_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub frm_pesq_transp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress

        ' Enter is swallowed and replaced with a Tab keystroke, so pressing Enter moves focus to
        ' the next control instead of acting as Enter.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub frm_pesq_transp_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.StartPosition = FormStartPosition.CenterScreen
        Me.WindowState = FormWindowState.Normal

        dbg_transp.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        ' Columns 1 and 2 hold the name and phone written by Carregar_Grid; column 0 keeps its
        ' designer width.
        dbg_transp.Columns(1).Width = 559
        dbg_transp.Columns(2).Width = 145

        Call Carregar_Grid()

    End Sub

    Private Sub Carregar_Grid()

        ' Clearing first keeps repeated loads from stacking duplicate rows.
        dbg_transp.Rows.Clear()

        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount a real count; with a server cursor ADO may report
        ' -1 and the fill would be skipped.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Call TB.Open("Select * from transportadora", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While Not TB.EOF
                Dim dbg_row As New DataGridViewRow
                ' CreateCells builds one cell per grid column, so the grid must define at least
                ' three columns for indexes 0 to 2.
                dbg_row.CreateCells(dbg_transp)
                dbg_row.Cells(0).Value = TB.Fields("id_transportadora").Value

                dbg_row.Cells(1).Value = TB.Fields("razao_social_transportadora").Value

                dbg_row.Cells(2).Value = TB.Fields("telefone_01_transportadora").Value

                dbg_transp.Rows.Add(dbg_row)

                TB.MoveNext()
            Loop

        End If
        TB.Close()

    End Sub

    Private Sub txt_pesquisa_LostFocus(sender As Object, e As EventArgs) Handles txt_pesquisa.LostFocus

        ' Empty text leaves the grid as it is, so clearing the box does not bring back the full
        ' list.
        If Not txt_pesquisa.Text = "" Then

            dbg_transp.Rows.Clear()

            ' Single quotes and backslashes are doubled so the text stays inside the SQL literal,
            ' e.g. O'Neil becomes O''Neil.
            Dim vTextoPesquisa As String = Replace(Replace(txt_pesquisa.Text, "\", "\\"), "'", "''")

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The >= test compares sort order, not a prefix: typing "M" lists names starting with
            ' "M" and also every name after them, such as "Zeta".
            Call TB.Open("Select * from transportadora where razao_social_transportadora >= '" & vTextoPesquisa & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()

                Do While Not TB.EOF
                    Dim dbg_row As New DataGridViewRow
                    dbg_row.CreateCells(dbg_transp)
                    dbg_row.Cells(0).Value = TB.Fields("id_transportadora").Value

                    dbg_row.Cells(1).Value = TB.Fields("razao_social_transportadora").Value

                    dbg_row.Cells(2).Value = TB.Fields("telefone_01_transportadora").Value

                    dbg_transp.Rows.Add(dbg_row)

                    TB.MoveNext()
                Loop

            End If
            TB.Close()

        End If

    End Sub

    Private Sub dbg_transp_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_transp.CellContentDoubleClick

    End Sub

    Private Sub dbg_transp_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_transp.CellContentClick

    End Sub

    Private Sub dbg_transp_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dbg_transp.CellMouseDoubleClick

        ' RowIndex is -1 for a header double-click, and a row whose code cell is empty is ignored.
        If e.RowIndex < 0 OrElse CStr(dbg_transp.Item(0, e.RowIndex).Value) = "" Then Exit Sub
        ' The code comes from column 0 of the clicked row, whichever cell was clicked.
        vPesquisa0 = dbg_transp.Item(0, e.RowIndex).Value

        ' The chosen code is handed over through the registration form's default instance.
        frm_cad_transportadora.txt_codigo.Text = vPesquisa0

        frm_cad_transportadora.txt_codigo.Focus()

        Me.Close()

    End Sub

End Class
