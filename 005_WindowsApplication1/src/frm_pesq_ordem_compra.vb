' Purchase-order search window. On load it fills the grid with every row of ordem_compra_a and
' fills the supplier combo from fornecedor, both through the shared ADODB recordset TB on the
' shared connection Conexao. The search button reloads the grid with orders whose razao_social
' sorts at or after the chosen supplier. Double-clicking a row passes its id through vPesquisa0
' and vPesquisa3 to frm_cad_ordem_compra, has that form refresh its fields and item grid, then
' closes this window.
Imports ADODB

Public Class frm_pesq_ordem_compra
    Private Sub frm_pesq_ordem_compra_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        Else
        End If
    End Sub
    Private Sub frm_pesq_ordem_compra_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and replaced by a Tab, so Enter steps through the controls.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub frm_pesq_ordem_compra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Normal
        Me.StartPosition = FormStartPosition.CenterParent
        Me.dbg_oc.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        ' Widths are set by index, so the grid must already have at least eight designer-defined
        ' columns, in the same order the loaders fill cells 0 to 7.
        Me.dbg_oc.Columns(0).Width = 70
        Me.dbg_oc.Columns(1).Width = 85
        Me.dbg_oc.Columns(2).Width = 70
        Me.dbg_oc.Columns(3).Width = 335
        Me.dbg_oc.Columns(4).Width = 110
        Me.dbg_oc.Columns(5).Width = 110
        Me.dbg_oc.Columns(6).Width = 70
        Me.dbg_oc.Columns(7).Width = 139
        ' Both loaders reassign and close the shared TB, so each one finishes before the other
        ' opens it.
        Carregar_Grid()
        Carregar_Fornecedor()
    End Sub
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
    Private Sub Carregar_Grid()
        Me.dbg_oc.Rows.Clear()
        TB = New Recordset
        ' A client-side cursor makes RecordCount report the real row count. A server cursor can
        ' report -1, which would skip the loop and leave the grid empty.
        TB.CursorLocation() = CursorLocationEnum.adUseClient
        TB.Open("Select * from ordem_compra_a order by id_ordem_compra", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                Dim linha As New DataGridViewRow
                linha.CreateCells(Me.dbg_oc)
                linha.Cells(0).Value = TB.Fields("id_ordem_compra").Value
                ' The emission date is shown as dd-MM-yyyy text here, while the search handler
                ' stores the raw field value.
                linha.Cells(1).Value = Format(TB.Fields("data_emissao").Value, "dd-MM-yyyy")
                linha.Cells(2).Value = TB.Fields("id_fornecedor").Value
                linha.Cells(3).Value = TB.Fields("razao_social").Value
                linha.Cells(4).Value = TB.Fields("descricao_cp").Value
                linha.Cells(5).Value = TB.Fields("descricao_fp").Value
                ' "####0.00" keeps at least one integer digit and exactly two decimals, so 1234.5
                ' shows as "1234.50" and 0.4 as "0.40".
                linha.Cells(6).Value = Format(TB.Fields("valor_total").Value, "####0.00")
                linha.Cells(7).Value = TB.Fields("prazo_entrega").Value
                Me.dbg_oc.Rows.Add(linha)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub
    Private Sub dbg_oc_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_oc.CellContentDoubleClick
        ' Column 0 holds id_ordem_compra. The row is taken from CurrentRow, not from e.RowIndex.
        vPesquisa0 = CStr(Me.dbg_oc.Item(0, Me.dbg_oc.CurrentRow.Index).Value)
        frm_cad_ordem_compra.txt_id_ordem_compra.Text = vPesquisa0
        frm_cad_ordem_compra.txt_id_ordem_compra.Focus()
        ' Both shared variables are set before the edit form's refresh methods run, and that
        ' refresh happens before this window closes.
        vPesquisa3 = frm_cad_ordem_compra.txt_id_ordem_compra.Text
        frm_cad_ordem_compra.Atualizar_Form_Ordem_Compra()
        frm_cad_ordem_compra.Carregar_Grid_Ordem_Compra()
        Me.Close()
    End Sub
    Private Sub Carregar_Fornecedor()
        TB = New Recordset
        TB.CursorLocation() = CursorLocationEnum.adUseClient
        TB.Open("Select * from fornecedor order by razao_social", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            ' The blank first entry is only added when suppliers exist. Selecting it makes the
            ' search button do nothing.
            Me.cmb_fornecedor.Items.Add("")
            While Not TB.EOF
                Me.cmb_fornecedor.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub
    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        ' An empty supplier leaves the grid as it is.
        If Me.cmb_fornecedor.Text = "" Then
        Else
            Me.dbg_oc.Rows.Clear()
            TB = New Recordset
            TB.CursorLocation() = CursorLocationEnum.adUseClient
            ' Backslashes and single quotes are doubled before the name goes into the SQL literal,
            ' so O'Brien becomes O''Brien. Because the match is >=, choosing "Beta" also lists
            ' orders for "Gamma".
            TB.Open("Select * from ordem_compra_a where razao_social >= '" & Replace(Replace(Me.cmb_fornecedor.Text, "\", "\\"), "'", "''") & "' order by razao_social", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                While Not TB.EOF
                    Dim linha As New DataGridViewRow
                    linha.CreateCells(Me.dbg_oc)
                    linha.Cells(0).Value = TB.Fields("id_ordem_compra").Value
                    linha.Cells(1).Value = TB.Fields("data_emissao").Value
                    linha.Cells(2).Value = TB.Fields("id_fornecedor").Value
                    linha.Cells(3).Value = TB.Fields("razao_social").Value
                    linha.Cells(4).Value = TB.Fields("descricao_cp").Value
                    linha.Cells(5).Value = TB.Fields("descricao_fp").Value
                    linha.Cells(6).Value = Format(TB.Fields("valor_total").Value, "####0.00")
                    linha.Cells(7).Value = TB.Fields("prazo_entrega").Value
                    Me.dbg_oc.Rows.Add(linha)
                    TB.MoveNext()
                End While
            End If
            TB.Close()
        End If
    End Sub

    Private Sub cmb_fornecedor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_fornecedor.SelectedIndexChanged

    End Sub

    Private Sub dbg_oc_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_oc.CellContentClick

    End Sub
End Class
