''' <summary>
''' Lists products in a grid so the user can pick one and send its code back to the product
''' registration form. On load the form sizes eight columns and fills the grid with every product,
''' sorted by description. Leaving the search box refills the grid with products whose description
''' sorts at or after the typed text. For each product row, a second query looks up the family
''' description. Double-clicking a row copies its code into frm_cad_produto and closes the form,
''' while Esc or the exit button close it without choosing.
''' </summary>
Public Class frm_pesq_produto

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_produto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_produto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is marked handled and replaced by a Tab keystroke, so it moves focus to the next
        ' control. Leaving txt_pesquisa this way fires its LostFocus search.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_produto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dbg_produto.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        ' These widths index columns 0 to 7 in the order the loaders fill them: code, unit,
        ' description, retail price, stock, family, family description and supplier code.
        dbg_produto.Columns(0).Width = 60
        dbg_produto.Columns(1).Width = 35
        dbg_produto.Columns(2).Width = 330
        dbg_produto.Columns(3).Width = 80
        dbg_produto.Columns(4).Width = 75
        dbg_produto.Columns(5).Width = 60
        dbg_produto.Columns(6).Width = 150
        dbg_produto.Columns(7).Width = 95
        Carregar_Grid()
    End Sub

    Private Sub Carregar_Grid()
        ' The grid is cleared first so that reloading does not append duplicate rows.
        dbg_produto.Rows.Clear()

        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount report the real number of rows, which the check
        ' below relies on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            Do While Not TB.EOF
                With dbg_produto
                    Dim row As New DataGridViewRow()
                    row.CreateCells(dbg_produto)
                    ' If any field read or the family lookup fails, a message is shown, but the
                    ' row is still added with the cells filled so far.
                    Try
                    row.Cells(0).Value = TB.Fields("id_produto").Value
                    row.Cells(1).Value = TB.Fields("unidade_medida").Value
                    row.Cells(2).Value = TB.Fields("descricao").Value
                    ' The format has no thousands separator and rounds to two places, so 1234.567
                    ' becomes "1234.57" and 12.5 becomes "12.50".
                    row.Cells(3).Value = Format(TB.Fields("valor_varejo").Value, "###0.00")
                    ' Stock is shown as the sum of the two stock fields with three decimals, so
                    ' 2.5 plus 1 gives "3.500".
                    row.Cells(4).Value = Format(TB.Fields("estoque_a").Value + TB.Fields("estoque_b").Value, "###0.000")
                    row.Cells(5).Value = TB.Fields("familia").Value
                    TBPesq = New ADODB.Recordset
                    TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TBPesq.Open("Select * from familia where id_familia = '" & TB.Fields("familia").Value & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    ' When no family matches the product's family value, cell 6 is left empty
                    ' rather than failing.
                    If TBPesq.RecordCount > 0 Then
                        TBPesq.MoveFirst()
                        row.Cells(6).Value = TBPesq.Fields("descricao_familia").Value
                    End If
                    TBPesq.Close()
                    row.Cells(7).Value = TB.Fields("codigo_produto_fornecedor").Value
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                    .Rows.Add(row)
                End With
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub txt_pesquisa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_pesquisa.LostFocus
        ' An empty box leaves the grid as it is.
        If txt_pesquisa.Text <> "" Then
            dbg_produto.Rows.Clear()

            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            ' The filter is a sort-order threshold, not a contains match. Typing "CA" lists "CAFE"
            ' and every later description, such as "DOCE", but drops "BOLO".
            cmd.CommandText = "Select * from produto where descricao >= ? order by descricao"
            ' The parameter length is set to the typed text's length, and the text is passed as a
            ' bound value instead of being built into the SQL.
            cmd.Parameters.Append(cmd.CreateParameter("descricao", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(txt_pesquisa.Text), txt_pesquisa.Text))

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                Do While Not TB.EOF
                    With dbg_produto
                        Dim row As New DataGridViewRow()
                        row.CreateCells(dbg_produto)
                        row.Cells(0).Value = TB.Fields("id_produto").Value
                        row.Cells(1).Value = TB.Fields("unidade_medida").Value
                        row.Cells(2).Value = TB.Fields("descricao").Value
                        row.Cells(3).Value = Format(TB.Fields("valor_varejo").Value, "###0.00")
                        ' Only the cells from stock onward are guarded. A failure while reading
                        ' the first four cells is not caught by this Try.
                        Try
                        row.Cells(4).Value = Format(TB.Fields("estoque_a").Value + TB.Fields("estoque_b").Value, "###0.000")
                        row.Cells(5).Value = TB.Fields("familia").Value
                        TBPesq = New ADODB.Recordset
                        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        TBPesq.Open("Select * from familia where id_familia = '" & TB.Fields("familia").Value & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If TBPesq.RecordCount > 0 Then
                            TBPesq.MoveFirst()
                            row.Cells(6).Value = TBPesq.Fields("descricao_familia").Value
                        End If
                        TBPesq.Close()
                        row.Cells(7).Value = TB.Fields("codigo_produto_fornecedor").Value
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                        .Rows.Add(row)

                    End With
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
        End If
    End Sub

    Private Sub dbg_produto_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dbg_produto.CellMouseDoubleClick
        ' Column 0 holds id_produto, so this is the product code handed back to the registration
        ' screen. A header or a blank code, as on the new-entry row or the blank row Mono commits
        ' from it once its editor has been opened, hands nothing back.
        If e.RowIndex < 0 OrElse CStr(dbg_produto.Item(0, e.RowIndex).Value) = "" Then Exit Sub
        ' The chosen code is also kept in vPesquisa0, so it stays available after this form
        ' closes.
        vPesquisa0 = dbg_produto.Item(0, e.RowIndex).Value
        frm_cad_produto.txt_codigo.Text = vPesquisa0
        frm_cad_produto.txt_codigo.Focus()
        Me.Close()
    End Sub

End Class
