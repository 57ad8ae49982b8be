''' <summary>
''' Lists sales filtered by two combo-box choices and hands the chosen sale's id to
''' frm_cad_pos_venda. Clicking bt_filtrar fills the grid through Carregar_Grid, using the shared TB
''' recordset and Conexao connection. Double-clicking a row copies its id into vPesquisa0 and that
''' form's txt_id_venda, asks it to reload its data, then closes this form. On this form, Enter
''' moves focus as Tab does, and Escape closes it.
''' </summary>
Public Class frm_pesq_pos_fazer
    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_pos_fazer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            ' Enter is marked handled so it is dropped, and a Tab keystroke is sent in its place.
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_pos_fazer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_pos_fazer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dbg_pos_venda.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        ' Columns 0 to 5 line up with the cells filled in Carregar_Grid, so the grid needs at
        ' least six columns or Columns(5) throws.
        dbg_pos_venda.Columns(0).Width = 100
        dbg_pos_venda.Columns(1).Width = 400
        dbg_pos_venda.Columns(2).Width = 100
        dbg_pos_venda.Columns(3).Width = 100
        dbg_pos_venda.Columns(4).Width = 100
        dbg_pos_venda.Columns(5).Width = 100
    End Sub

    Private Function EscaparSql(ByVal valor As String) As String
        ' Backslashes are doubled and single quotes doubled, so O'Bri\en becomes O''Bri\\en and
        ' stays inside the quoted SQL literal.
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    Private Sub Carregar_Grid()
        Dim linha As DataGridViewRow
        Me.dbg_pos_venda.Rows.Clear()
        TB = New ADODB.Recordset
        ' A client-side cursor gives RecordCount a real count, which the check below relies on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from venda_a where servico_terminado = '" & EscaparSql(Me.cmb_montagem_terminada.Text) & "' and pos_venda = '" & EscaparSql(Me.cmb_pos_venda_efetuada.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' With no matching rows the grid stays empty from the Clear above.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            dbg_pos_venda.Rows.Clear()
            While Not TB.EOF

                linha = New DataGridViewRow
                linha.CreateCells(Me.dbg_pos_venda)

                ' The sale id goes into column 0, which the double-click handler reads back.
                linha.Cells(0).Value = TB.Fields("id_venda").Value
                linha.Cells(1).Value = TB.Fields("razao_social").Value
                linha.Cells(2).Value = TB.Fields("data_venda").Value
                linha.Cells(3).Value = TB.Fields("data_montagem_terminada").Value
                linha.Cells(4).Value = TB.Fields("servico_terminado").Value
                linha.Cells(5).Value = TB.Fields("pos_venda").Value
                Me.dbg_pos_venda.Rows.Add(linha)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    Private Sub dbg_pos_venda_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_pos_venda.CellContentClick

    End Sub

    Private Sub dbg_pos_venda_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_pos_venda.CellContentDoubleClick
        vPesquisa0 = CStr(dbg_pos_venda.Item(0, dbg_pos_venda.CurrentRow.Index).Value)
        frm_cad_pos_venda.txt_id_venda.Text = vPesquisa0
        ' The id text is set first because the reload runs from it.
        frm_cad_pos_venda.atualizar_dados_cliente_pos_venda()
        Me.Close()
    End Sub

    Private Sub bt_filtrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_filtrar.Click
        Carregar_Grid()
    End Sub
End Class
