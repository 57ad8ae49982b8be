''' <summary>
''' Lists rows of the fornecedor table in dbg_fornecedor and sends the chosen supplier's id back to
''' frm_cad_forn. On load the grid shows every row; leaving the search box with text refills it from
''' a query ordered by name. Both fills open and close the shared recordset TB on Conexao.
''' Double-clicking a row stores its id in vPesquisa0, puts it in frm_cad_forn's code box and closes
''' this form, as Escape or the exit button also do.
''' </summary>
Public Class frm_pesq_forn
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
    Private Sub frm_pesq_forn_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_forn_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is marked handled and a Tab keystroke is sent in its place, so pressing Enter
        ' moves focus to the next control.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_forn_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.dbg_fornecedor.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        ' Widths are set by column index, so the grid must already have at least five columns in
        ' the order the fill code uses: id, name, phones, seller, seller phone.
        Me.dbg_fornecedor.Columns(0).Width = 80
        Me.dbg_fornecedor.Columns(1).Width = 380
        Me.dbg_fornecedor.Columns(2).Width = 150
        Me.dbg_fornecedor.Columns(3).Width = 250
        Me.dbg_fornecedor.Columns(4).Width = 198

        Call Carregar_Grid()

    End Sub

    Private Sub Carregar_Grid()

        Me.dbg_fornecedor.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from fornecedor", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' With a client-side cursor RecordCount holds the row count, so an empty result skips the
        ' loop and leaves the grid cleared.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF = True

                Dim ln As DataGridViewRow = New DataGridViewRow
                ln.CreateCells(dbg_fornecedor)

                ln.Cells(0).Value = TB.Fields("id_fornecedor").Value
                ln.Cells(1).Value = TB.Fields("razao_social").Value
                ' Both phone numbers share one cell joined by a hyphen, e.g. 1111 and 2222 give
                ' "1111-2222".
                ln.Cells(2).Value = TB.Fields("telefone_01").Value + "-" & TB.Fields("telefone_02").Value
                ln.Cells(3).Value = TB.Fields("vendedor").Value
                ln.Cells(4).Value = TB.Fields("telefone_vendedor").Value

                Me.dbg_fornecedor.Rows.Add(ln)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

    End Sub

    Private Sub txt_pesquisa_LostFocus(sender As Object, e As EventArgs) Handles txt_pesquisa.LostFocus

        Dim sql As String
        If Me.txt_pesquisa.Text <> "" Then

            Me.dbg_fornecedor.Rows.Clear()

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            ' The filter uses ">=" rather than equality, so typing "M" lists every supplier whose
            ' name sorts at or after "M", in name order. Backslashes and single quotes are doubled
            ' so the typed text stays inside the literal, e.g. d'Ouro becomes d''Ouro.
            sql = "Select * from fornecedor where razao_social >= '" & Replace(Replace(Me.txt_pesquisa.Text, "\", "\\"), "'", "''") & "' order by razao_social"

            TB.Open(sql, Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While Not TB.EOF = True

                    Dim ln As DataGridViewRow = New DataGridViewRow
                    ln.CreateCells(dbg_fornecedor)

                    ln.Cells(0).Value = TB.Fields("id_fornecedor").Value
                    ln.Cells(1).Value = TB.Fields("razao_social").Value
                    ln.Cells(2).Value = TB.Fields("telefone_01").Value + "-" & TB.Fields("telefone_02").Value
                    ln.Cells(3).Value = TB.Fields("vendedor").Value
                    ln.Cells(4).Value = TB.Fields("telefone_vendedor").Value

                    Me.dbg_fornecedor.Rows.Add(ln)
                    TB.MoveNext()
                Loop
            End If

            TB.Close()

        End If

    End Sub

    Private Sub dbg_fornecedor_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dbg_fornecedor.CellMouseDoubleClick

        ' Exits when no row is current or the first cell is empty, so an empty code is never sent
        ' to frm_cad_forn.
        If dbg_fornecedor.CurrentRow Is Nothing OrElse CStr(dbg_fornecedor(0, dbg_fornecedor.CurrentRow.Index).Value) = "" Then Exit Sub
        vPesquisa0 = dbg_fornecedor.Item(0, dbg_fornecedor.CurrentRow.Index).Value

        frm_cad_forn.txt_codigo.Text = vPesquisa0
        frm_cad_forn.txt_codigo.Focus()

        Me.Close()

    End Sub

    Private Sub txt_pesquisa_TextChanged(sender As Object, e As EventArgs) Handles txt_pesquisa.TextChanged

    End Sub
End Class
