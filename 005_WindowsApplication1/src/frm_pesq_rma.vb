''' <summary>
''' Searches the rma table and lists the matching records in a grid, so one record can be picked and
''' opened in frm_cad_rma. The user chooses a field in cmb_pesquisa and types a value in
''' txt_pesquisa; when that box loses focus, a query is built on the shared TB recordset and
''' Conexao, and each returned record becomes one row of dbg_pesquisa. Double-clicking a result cell
''' passes that row's id_interno to frm_cad_rma, asks it to reload, and closes this form. Escape
''' also closes the form, and Enter acts like Tab. The grid needs at least eleven columns, because
''' the fill writes to index 10.
''' </summary>
Public Class frm_pesq_rma
    Private Sub frm_pesq_rma_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_rma_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and replaced by a Tab keystroke, so focus moves to the next control;
        ' leaving txt_pesquisa this way starts the search.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_rma_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        ' Only these columns get fixed widths; columns 3, 4, 8 and 10 keep their designer widths.
        dbg_pesquisa.Columns(0).Width = 70
        dbg_pesquisa.Columns(1).Width = 70
        dbg_pesquisa.Columns(2).Width = 235
        dbg_pesquisa.Columns(5).Width = 70
        dbg_pesquisa.Columns(6).Width = 200
        dbg_pesquisa.Columns(7).Width = 70
        dbg_pesquisa.Columns(9).Width = 50


    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub txt_pesquisa_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt_pesquisa.LostFocus
        If txt_pesquisa.Text <> "" Then
            ' Earlier results are cleared first, so a search that finds nothing leaves the grid
            ' empty.
            dbg_pesquisa.Rows.Clear()

            TB = New ADODB.Recordset
            ' A client-side cursor makes RecordCount return the real number of rows, which the
            ' loop below relies on.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            If cmb_pesquisa.Text = "Id produto" Then
                ' Ids are stored as six-digit text, so "42" becomes "000042"; the padded value is
                ' also shown back in the box, and longer input is left unchanged.
                txt_pesquisa.Text = txt_pesquisa.Text.PadLeft(6, "0")
                TB.Open("Select * from rma where id_produto = '" & TextoSql(txt_pesquisa.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ElseIf cmb_pesquisa.Text = "PN" Then
                TB.Open("Select * from rma where PN = '" & TextoSql(txt_pesquisa.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ElseIf cmb_pesquisa.Text = "SN" Then
                TB.Open("Select * from rma where SN = '" & TextoSql(txt_pesquisa.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ElseIf cmb_pesquisa.Text = "Id fornecedor" Then
                txt_pesquisa.Text = txt_pesquisa.Text.PadLeft(6, "0")
                TB.Open("Select * from rma where id_fornecedor = '" & TextoSql(txt_pesquisa.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Else
                MsgBox("Escolha uma opção para consulta.", MsgBoxStyle.Information, "Informação.")
                cmb_pesquisa.Focus()
                ' Leaving here skips TB.Close, because the new recordset was never opened.
                Exit Sub
            End If

            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While Not TB.EOF
                    Dim dbg_pesquisa_linha As New DataGridViewRow
                    dbg_pesquisa_linha.CreateCells(Me.dbg_pesquisa)

                    ' The date is shown as dd/MM/yyyy text rather than as a date value.
                    dbg_pesquisa_linha.Cells(0).Value = Format(TB.Fields("data_cadastro").Value, "dd/MM/yyyy")
                    dbg_pesquisa_linha.Cells(1).Value = TB.Fields("id_produto").Value
                    dbg_pesquisa_linha.Cells(2).Value = TB.Fields("descricao_produto").Value
                    dbg_pesquisa_linha.Cells(3).Value = TB.Fields("pn").Value
                    dbg_pesquisa_linha.Cells(4).Value = TB.Fields("sn").Value
                    dbg_pesquisa_linha.Cells(5).Value = TB.Fields("id_fornecedor").Value
                    dbg_pesquisa_linha.Cells(6).Value = TB.Fields("razao_social").Value
                    dbg_pesquisa_linha.Cells(7).Value = TB.Fields("defeito").Value
                    dbg_pesquisa_linha.Cells(8).Value = TB.Fields("status").Value
                    dbg_pesquisa_linha.Cells(9).Value = TB.Fields("observacao").Value
                    dbg_pesquisa_linha.Cells(10).Value = TB.Fields("id_interno").Value
                    dbg_pesquisa.Rows.Add(dbg_pesquisa_linha)
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
        Else
            ' An empty search box gets the same prompt as a missing option.
            MsgBox("Escolha uma opção para consulta.", MsgBoxStyle.Information, "Informação.")
            cmb_pesquisa.Focus()
        End If

    End Sub

    Private Function TextoSql(ByVal valor As String) As String
        ' Backslashes and single quotes are doubled so the value stays inside its quoted SQL
        ' literal; for example, O'Neil becomes O''Neil and a\b becomes a\\b.
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    Private Sub dbg_pesquisa_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentDoubleClick
        ' Column 10 holds id_interno, as filled by the search loop; keep both indexes in step.
        frm_cad_rma.txt_id.Text = dbg_pesquisa(10, dbg_pesquisa.CurrentRow.Index).Value
        ' txt_id must be set before this call, because the reload reads it.
        frm_cad_rma.Atualizar_Form_RMA()
        Me.Close()

    End Sub

    Private Sub dbg_pesquisa_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentClick

    End Sub
End Class
