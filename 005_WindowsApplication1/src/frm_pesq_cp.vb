''' <summary>
''' Lists the payment conditions of a chosen finance company in a grid, sends a picked condition's
''' code back to the registration form, and saves edited coefficients in bulk. Loading fills the
''' company combo and then the grid; leaving the combo with text in it, or pressing search, reloads
''' the grid from the combo text. Both loaders reuse the TB recordset, opening and closing it within
''' each call.
''' </summary>
Public Class frm_pesq_cp
    Private Sub frm_pesq_cp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_cp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Normal
        dbg_cp.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        Carregar_Financeira()
        Carregar_CP()
    End Sub
    Private Function SqlTexto(ByVal valor As String) As String
        ' Doubles backslashes and single quotes so a value can sit inside a single-quoted SQL
        ' literal, e.g. O'Brien becomes O''Brien.
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function
    Private Sub Carregar_Financeira()
        'Carregar Financeira---------------------------------------------------------------
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("select * from financeira order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            ' A blank first entry, added only when some company exists, lets the user clear the
            ' choice.
            cmb_financeira.Items.Add("")
            Do Until TB.EOF
                cmb_financeira.Items.Add(TB.Fields.Item("nome").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    Private Sub cmb_financeira_LostFocus(sender As Object, e As EventArgs) Handles cmb_financeira.LostFocus
        ' An empty combo leaves the grid as it was rather than reloading it.
        If Not cmb_financeira.Text = "" Then
            Carregar_CP()
        End If

    End Sub
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
    Private Sub Carregar_CP()
        dbg_cp.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Conditions are matched on their nome column against the combo text, so every row shown
        ' belongs to that one company.
        TB.Open("Select * from condicao_pagamento where nome ='" & SqlTexto(cmb_financeira.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do Until TB.EOF
                Dim row As New DataGridViewRow
                row.CreateCells(dbg_cp)
                ' Cells are filled by position, so this order must match the grid's column order;
                ' cell 0 holds the code read back by the double-click and by the batch save.
                row.Cells(0).Value = TB.Fields("id_cp").Value
                row.Cells(1).Value = TB.Fields("descricao_cp").Value
                row.Cells(2).Value = TB.Fields("quantidade_parcela_cp").Value
                row.Cells(3).Value = TB.Fields("acrescimo_cp").Value
                row.Cells(4).Value = TB.Fields("primeira_parcela_cp").Value
                row.Cells(5).Value = TB.Fields("intervalo_cp").Value
                row.Cells(6).Value = TB.Fields("coeficiente_cp").Value

                dbg_cp.Rows.Add(row)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    Private Sub dbg_cp_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dbg_cp.CellMouseDoubleClick
        ' A blank code, as on the new-entry row or the blank row Mono commits from it once its
        ' editor has been opened, hands nothing back.
        If e.RowIndex < 0 OrElse CStr(dbg_cp.Item(0, e.RowIndex).Value) = "" Then Exit Sub
        vPesquisa0 = CStr(dbg_cp.Item(0, e.RowIndex).Value)

        ' The picked code goes into the registration form's code box, which then gets focus before
        ' this form closes.
        My.Forms.frm_cad_cp.txt_codigo.Text = vPesquisa0
        My.Forms.frm_cad_cp.txt_codigo.Focus()

        Me.Close()
    End Sub
    Private Sub bt_gravar_em_lote_Click(sender As Object, e As EventArgs) Handles bt_gravar_em_lote.Click
        vDados_Parcelamento = "" : vValor = 0
        For I = 0 To dbg_cp.RowCount - 1
            vPesquisa2 = CStr(dbg_cp.Rows(I).Cells("codigo").Value)
            ' Rows without a code, such as the new-entry row, and rows whose coefficient is a
            ' database null are skipped.
            If Not vPesquisa2 = "" AndAlso Not IsDBNull(dbg_cp.Rows(I).Cells("coefic").Value) Then
                ' Commas become points so a coefficient typed as 1,05 is sent as 1.05, inside
                ' quotes like the code.
                sql = "update condicao_pagamento set coeficiente_cp = '" & SqlTexto(Replace(CStr(dbg_cp.Rows(I).Cells("coefic").Value), ",", ".")) & "' where id_cp = '" & SqlTexto(vPesquisa2) & "'"
                Conexao.Execute(sql)
            End If
        Next
        MsgBox("Termino de processo. Coeficientes gravados.")
    End Sub

    Private Sub bt_pesquisar_Click_1(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Carregar_CP()
    End Sub

    Private Sub cmb_financeira_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_financeira.SelectedIndexChanged

    End Sub
End Class
