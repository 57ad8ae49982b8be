''' <summary>
''' Lets the user pick a payment method from a grid and hand its id back to the frm_cad_fp form. On
''' load, the grid is filled with every forma_pagamento row. Leaving the search box with text
''' refills the grid with rows whose description sorts at or after that text. Both queries reuse the
''' TB recordset over Conexao and close it afterwards. A double-click on a row passes that row's id
''' to frm_cad_fp and closes this form, and Escape also closes it.
''' </summary>
Public Class frm_pesq_fp

    Private Sub frm_pesq_fp_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_fp_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and replaced by a Tab, so pressing Enter moves focus to the next
        ' control.
        If (e.KeyChar = Convert.ToChar(Keys.Enter)) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_fp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dbg_fp.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        ' Column 1 holds the description, as filled in Carregar_Grid.
        dbg_fp.Columns.Item(1).Width = 311
        Call Carregar_Grid()
    End Sub

    Private Sub Carregar_Grid()
        Dim ITENS As DataGridViewRow

        ' The grid is cleared first so that a reload does not append duplicate rows.
        dbg_fp.Rows.Clear()

        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount return the real row count, which the check below
        ' relies on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from forma_pagamento", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                ITENS = New DataGridViewRow
                ITENS.CreateCells(Me.dbg_fp)
                ' Column order is id, description, financial flag, and the double-click handler
                ' reads the id from column 0.
                ITENS.Cells(0).Value = TB.Fields("id_fp").Value
                ITENS.Cells(1).Value = TB.Fields("descricao_fp").Value
                ITENS.Cells(2).Value = TB.Fields("movimenta_financeiro").Value
                Me.dbg_fp.Rows.Add(ITENS)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub txt_pesquisa_fp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_pesquisa_fp.LostFocus
        ' An empty box leaves the current grid contents untouched.
        If txt_pesquisa_fp.Text <> "" Then

            Dim ITENS As DataGridViewRow

            dbg_fp.Rows.Clear()

            ' Quotes are doubled so the text stays inside the SQL literal; for example, O'Neil
            ' becomes O''Neil.
            Dim vFiltro As String = Replace(Replace(txt_pesquisa_fp.Text, "\", "\\"), "'", "''")

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' This is a ">=" comparison, not a prefix match: typing "C" lists "Cash", "Credit" and
            ' everything sorting after them, but not "Bank".
            TB.Open("Select * from forma_pagamento where descricao_fp >= '" & vFiltro & "' order by descricao_fp", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While Not TB.EOF
                    ITENS = New DataGridViewRow
                    ITENS.CreateCells(Me.dbg_fp)
                    ITENS.Cells(0).Value = TB.Fields("id_fp").Value
                    ITENS.Cells(1).Value = TB.Fields("descricao_fp").Value
                    ITENS.Cells(2).Value = TB.Fields("movimenta_financeiro").Value
                    Me.dbg_fp.Rows.Add(ITENS)
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
            dbg_fp.Focus()

        End If
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub dbg_fp_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dbg_fp.CellMouseDoubleClick
        ' The header row (index -1) and rows with a blank id are ignored.
        If e.RowIndex < 0 OrElse CStr(dbg_fp(0, e.RowIndex).Value) = "" Then Exit Sub
        vPesquisa0 = CStr(dbg_fp.Item(0, dbg_fp.CurrentRow.Index).Value)
        ' The target field receives focus before this form closes.
        My.Forms.frm_cad_fp.txt_codigo_forma_pagamento.Text = vPesquisa0
        My.Forms.frm_cad_fp.txt_codigo_forma_pagamento.Focus()
        Me.Close()

    End Sub

    Private Sub dbg_fp_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_fp.CellContentClick

    End Sub
End Class
