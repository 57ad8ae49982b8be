''' <summary>
''' Searches the montagem table by one of three criteria picked in cmb_pesquisa and lists the
''' matches in dbg_montagem. F4 or the search button run Rotina_Pesquisar, and F5 or the clear
''' button run Rotina_Limpar. Escape or the exit button close the form. A double-click on a grid
''' cell stores that row's first column in the shared vPesquisa0, calls Rotina_Pesquisa_Montagem on
''' frm_cad_controle_montagem, and closes. Searches run through the shared Conexao, which must
''' already be open.
''' </summary>
Public Class frm_pesq_montagem

    Private Sub frm_pesq_montagem_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Rotina_Pesquisar()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_montagem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and replaced by a Tab, so pressing it moves focus to the next
        ' control.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_montagem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dbg_montagem.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.Color.LightYellow
        ' Column 2 receives nome_cliente, so it is the one widened.
        dbg_montagem.Columns(2).Width = 550
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        Rotina_Pesquisar()
    End Sub

    Private Function Escapar_Sql(ByVal valor As String) As String
        ' Doubles each backslash and each single quote so the value stays inside the surrounding
        ' quoted literal. For example, "O'Hara" becomes "O''Hara".
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub Rotina_Pesquisar()
        ' Both the criterion and the text must be non-empty. Otherwise nothing runs and the grid
        ' keeps its current rows.
        If cmb_pesquisa.Text <> "" And txt_pesquisa.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            If cmb_pesquisa.Text = "id interno" Then
                ' Non-numeric text is rejected before searching. The round trip also drops leading zeros, so
                ' "007" becomes "7".
                Dim idInterno As Integer
                If Not Integer.TryParse(txt_pesquisa.Text, idInterno) Then
                    MsgBox("Id interno inválido.")
                    Exit Sub
                End If
                TB.Open("Select * from montagem where id_interno = '" & CStr(idInterno) & "'", Conexao,
                        ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ElseIf cmb_pesquisa.Text = "id venda" Then
                ' Pads to nine characters with leading zeros, so "123" becomes "000000123". The
                ' padded value is also written back to the text box. Text of nine or more
                ' characters is left unchanged.
                txt_pesquisa.Text = txt_pesquisa.Text.PadLeft(9, "0")
                TB.Open("Select * from montagem where id_venda = '" & Escapar_Sql(txt_pesquisa.Text) & "'", Conexao,
                        ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ElseIf cmb_pesquisa.Text = "nome cliente" Then
                ' Uses >= rather than equality, so "MAR" matches "MARIA" and also any name that
                ' sorts after it, such as "PEDRO".
                TB.Open("Select * from montagem where nome_cliente >= '" & Escapar_Sql(txt_pesquisa.Text) & "'", Conexao,
                        ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Else
                ' An unrecognised criterion leaves without querying, and the grid is not cleared.
                Exit Sub
            End If
            ' RecordCount depends on the client-side cursor set above. The grid is cleared before
            ' loading, so an empty result leaves no rows on screen.
            dbg_montagem.Rows.Clear()
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While TB.EOF = False
                    Dim row As New DataGridViewRow()
                    row.CreateCells(dbg_montagem)
                    ' Column 0 gets id_interno, which is the value the double-click handler later
                    ' reads back.
                    row.Cells(0).Value = TB.Fields("id_interno").Value
                    row.Cells(1).Value = TB.Fields("id_montagem").Value
                    row.Cells(2).Value = TB.Fields("nome_cliente").Value
                    row.Cells(3).Value = TB.Fields("id_montagem").Value
                    dbg_montagem.Rows.Add(row)
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
        End If
    End Sub
    Private Sub dbg_montagem_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_montagem.CellContentDoubleClick
        '###### PESQUISA O ID MONTAGEM SELECIONADO NO GRID ######################################
        vPesquisa0 = CStr(dbg_montagem.Item(0, dbg_montagem.CurrentRow.Index).Value)
        frm_cad_controle_montagem.Rotina_Pesquisa_Montagem()
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub

    Private Sub Rotina_Limpar()
        ' Only the inputs are reset. The grid rows stay until the next search.
        cmb_pesquisa.Text = ""
        txt_pesquisa.Text = ""
    End Sub

    Private Sub dbg_montagem_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_montagem.CellContentClick

    End Sub
End Class
