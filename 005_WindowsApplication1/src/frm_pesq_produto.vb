' Lists all products in a grid ordered by description, filling each row's family name from a
' second lookup, and lets the user narrow the list and pick one for the product registration form.
' Loading sets fixed column widths and fills the grid. Leaving the search box refills it from the
' first description at or after the typed text. Both fill paths reuse the recordset variables TB
' and TBPesq, closing each before it is opened again. A double-click on a product row hands its
' code to frm_cad_produto and closes this form.
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class frm_pesq_produto

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_produto_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_produto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Keys.Return converts to the carriage-return character. Marking it handled and sending
        ' Tab moves focus to the next control instead, which also fires the search box's
        ' LostFocus.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_produto_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        dbg_produto.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        ' The grid must already have at least eight columns, in the order the fill code writes
        ' cells 0 to 7, or these indexes throw.
        dbg_produto.Columns(0).Width = 60
        dbg_produto.Columns(1).Width = 35
        dbg_produto.Columns(2).Width = 315
        dbg_produto.Columns(3).Width = 80
        dbg_produto.Columns(4).Width = 75
        dbg_produto.Columns(5).Width = 60
        dbg_produto.Columns(6).Width = 150
        dbg_produto.Columns(7).Width = 95
        Carregar_Grid()

    End Sub
    Private Sub Carregar_Grid()

        dbg_produto.Rows.Clear()
        TB = New ADODB.Recordset
        ' A client-side cursor is what makes RecordCount return a real count, so the emptiness
        ' check below can rely on it.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            Do While Not TB.EOF
                With dbg_produto
                    Dim linha As New DataGridViewRow
                    linha.CreateCells(dbg_produto)
                    ' An error in a cell is reported, and the row is still added.
                    Try
                    linha.Cells(0).Value = TB.Fields("id_produto").Value
                    linha.Cells(1).Value = TB.Fields("unidade_medida").Value
                    linha.Cells(2).Value = TB.Fields("descricao").Value
                    ' Two decimals with no thousands separator, e.g. 1234.5 becomes "1234.50".
                    linha.Cells(3).Value = Format(TB.Fields("valor_varejo").Value, "###0.00")
                    ' Shown stock is the sum of the two stock fields to three decimals, e.g. 3 and
                    ' 1.25 give "4.250".
                    linha.Cells(4).Value = Format(TB.Fields("estoque_a").Value + TB.Fields("estoque_b").Value, "###0.000")

                    linha.Cells(5).Value = TB.Fields("familia").Value
                    TBPesq = New ADODB.Recordset
                    TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    ' One lookup runs per product row. When no family matches, cell 6 stays empty
                    ' while the code in cell 5 is still shown.
                    TBPesq.Open("Select * from familia where id_familia = '" & TB.Fields("familia").Value & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBPesq.RecordCount > 0 Then
                        TBPesq.MoveFirst()
                        linha.Cells(6).Value = TBPesq.Fields("descricao_familia").Value
                    End If
                    TBPesq.Close()

                    linha.Cells(7).Value = TB.Fields("codigo_produto_fornecedor").Value
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                    ' This sits after the Try, so a row whose cells failed partway still appears,
                    ' holding the cells filled before the error.
                    dbg_produto.Rows.Add(linha)
                    TB.MoveNext()
                End With
            Loop
        End If
        TB.Close()
    End Sub
    Private Sub txt_pesquisa_LostFocus(sender As Object, e As EventArgs) Handles txt_pesquisa.LostFocus
        ' Empty text leaves the grid as it was, so the full list from loading stays.
        If txt_pesquisa.Text <> "" Then
            dbg_produto.Rows.Clear()
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Backslashes and single quotes are doubled before the text goes into the literal. The
            ' >= comparison lists every product whose description sorts at or after the text, not
            ' only those starting with it: typing "CA" shows "CABO", "CANETA" and also "DISCO".
            TB.Open("Select * from produto where descricao >= '" & Replace(Replace(txt_pesquisa.Text, "\", "\\"), "'", "''") & "' order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                Do While Not TB.EOF
                    Dim linha As New DataGridViewRow
                    linha.CreateCells(dbg_produto)
                    linha.Cells(0).Value = TB.Fields("id_produto").Value
                    linha.Cells(1).Value = TB.Fields("unidade_medida").Value
                    linha.Cells(2).Value = TB.Fields("descricao").Value
                    linha.Cells(3).Value = Format(TB.Fields("valor_varejo").Value, "###0.00")
                    ' Here only cells 4 to 7 sit inside the Try, so an error while filling cells 0
                    ' to 3 is not caught by it.
                    Try
                    linha.Cells(4).Value = Format(TB.Fields("estoque_a").Value + TB.Fields("estoque_b").Value, "###0.000")
                    linha.Cells(5).Value = TB.Fields("familia").Value
                    TBPesq = New ADODB.Recordset
                    TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TBPesq.Open("Select * from familia where id_familia = '" & TB.Fields("familia").Value & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBPesq.RecordCount > 0 Then
                        TBPesq.MoveFirst()
                        linha.Cells(6).Value = TBPesq.Fields("descricao_familia").Value
                    End If
                    TBPesq.Close()

                    linha.Cells(7).Value = TB.Fields("codigo_produto_fornecedor").Value
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                    dbg_produto.Rows.Add(linha)
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
        End If
    End Sub

    Private Sub dbg_produto_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dbg_produto.CellMouseDoubleClick
        ' Column 0 holds id_produto. A header or a blank code, as on the new-entry row or the
        ' blank row Mono commits from it once its editor has been opened, hands nothing back.
        If e.RowIndex < 0 OrElse CStr(dbg_produto.Item(0, e.RowIndex).Value) = "" Then Exit Sub
        ' vPesquisa0 keeps the chosen code after this form closes.
        vPesquisa0 = dbg_produto.Item(0, e.RowIndex).Value
        ' The code is written straight into the registration form's code box and focus is moved
        ' there before this form closes.
        frm_cad_produto.txt_codigo.Text = vPesquisa0
        frm_cad_produto.txt_codigo.Focus()
        Me.Close()
    End Sub
    Private Sub txt_pesquisa_TextChanged(sender As Object, e As EventArgs) Handles txt_pesquisa.TextChanged

    End Sub

    Private Sub dbg_produto_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_produto.CellContentClick

    End Sub
End Class
