''' <summary>
''' Lists carrier records from the transportadora table in a grid and lets the user pick one for the
''' carrier registration form. Load sizes the columns and fills the grid with every row, and leaving
''' the search box refills it with the rows whose company name sorts at or after the typed text.
''' Both fills reuse the shared TB recordset. Double-clicking a row copies its id into
''' frm_cad_transportadora.txt_codigo and vPesquisa0, then closes this form. Escape and the exit
''' button also close it.
''' </summary>
Public Class frm_pesq_transp

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_transp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Escape Then

            Me.Close()

        End If
    End Sub

    Private Sub frm_pesq_transp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress

        ' Enter is marked handled so it does no default processing. A Tab keystroke is then sent
        ' so Enter moves focus to the next control.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then

            e.Handled = True

            SendKeys.Send("{TAB}")

        End If

    End Sub


    Private Sub frm_pesq_transp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        dbg_transp.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow

        ' This assumes the grid already has at least three columns, since the indexes 1 and 2 must
        ' exist.
        dbg_transp.Columns.Item(1).Width = 505

        dbg_transp.Columns.Item(2).Width = 125

        Call Carregar_Grid()

    End Sub

    Private Sub Carregar_Grid()

        ' Clearing first means that refilling never shows the same rows twice.
        dbg_transp.Rows.Clear()

        TB = New ADODB.Recordset

        ' A client-side cursor makes RecordCount a real count, so the check below works.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open("Select * from " & "transportadora", mod_abrir_mysql.Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        Dim LINHA As DataGridViewRow

        ' Without this guard, MoveFirst would raise an error on an empty result.
        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            Do Until TB.EOF = True

                LINHA = New DataGridViewRow

                ' CreateCells gives the row one cell per grid column, so Cells(0) to Cells(2)
                ' exist before they are filled.
                LINHA.CreateCells(dbg_transp)

                LINHA.Cells(0).Value = TB.Fields("id_transportadora").Value

                LINHA.Cells(1).Value = TB.Fields("razao_social_transportadora").Value

                LINHA.Cells(2).Value = TB.Fields("telefone_01_transportadora").Value

                dbg_transp.Rows.Add(LINHA)

                TB.MoveNext()

            Loop

        End If

        TB.Close()

    End Sub

    Private Sub txt_pesquisa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_pesquisa.LostFocus

        ' An empty box leaves the grid showing its previous contents.
        If Not txt_pesquisa.Text = "" Then

            dbg_transp.Rows.Clear()

            TB = New ADODB.Recordset

            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            ' Using >= returns every name from the text onward, not just names that start with it.
            ' For example, "M" matches "Mota" and also "Zeta". Quotes and backslashes are doubled,
            ' so O'Brien is sent as 'O''Brien'.
            TB.Open("Select * from " & "transportadora where razao_social_transportadora >= '" & Replace(Replace(txt_pesquisa.Text, "\", "\\"), "'", "''") & "'", mod_abrir_mysql.Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            Dim LINHA As DataGridViewRow

            If TB.RecordCount > 0 Then

                TB.MoveFirst()

                Do Until TB.EOF = True

                    LINHA = New DataGridViewRow

                    LINHA.CreateCells(dbg_transp)

                    LINHA.Cells(0).Value = TB.Fields("id_transportadora").Value

                    LINHA.Cells(1).Value = TB.Fields("razao_social_transportadora").Value

                    LINHA.Cells(2).Value = TB.Fields("telefone_01_transportadora").Value

                    dbg_transp.Rows.Add(LINHA)

                    TB.MoveNext()

                Loop

            End If

            TB.Close()

        End If



    End Sub

    Private Sub dbg_transp_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_transp.CellContentDoubleClick

    End Sub

    Private Sub dbg_transp_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_transp.CellContentClick

    End Sub

    Private Sub dbg_transp_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dbg_transp.CellMouseDoubleClick

        ' A RowIndex of -1 means the header was double-clicked. An empty id cell means there is no
        ' record to pick.
        If e.RowIndex < 0 OrElse CStr(dbg_transp.Item(0, e.RowIndex).Value) = "" Then Exit Sub

        vPesquisa0 = CStr(dbg_transp.Item(0, e.RowIndex).Value)

        frm_cad_transportadora.txt_codigo.Text = vPesquisa0

        Call frm_cad_transportadora.txt_codigo.Focus()

        Me.Close()

    End Sub
End Class
