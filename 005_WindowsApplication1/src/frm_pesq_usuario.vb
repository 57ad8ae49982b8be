''' <summary>
''' Lists the users from the usuario table in a grid and lets the operator pick one by
''' double-clicking, which sends its id back to a calling form. The grid is filled with every user
''' on load and refilled when the search box loses focus, both times through the shared TB recordset
''' over Conexao. The shared vOnde_Vou value, set before this form opens, decides which text box
''' receives the chosen id, carried in vPesquisa0. Escape or the exit button closes the form without
''' a choice.
''' </summary>
Public Class frm_pesq_usuario

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_usuario_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Keys.Escape) Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_usuario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        ' The grid needs at least three columns: id, name and phones, in the order the cell
        ' indexes below fill them.
        dbg_pesquisa.Columns(0).Width = 90
        dbg_pesquisa.Columns(1).Width = 485
        dbg_pesquisa.Columns(2).Width = 235
        Carregar_Grid()
    End Sub

    Private Sub Carregar_Grid()
        dbg_pesquisa.Rows.Clear()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount report the real row count, so the empty-table
        ' check below works.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                With dbg_pesquisa
                    Dim linha As DataGridViewRow = New DataGridViewRow
                    linha.CreateCells(dbg_pesquisa)
                    linha.Cells(0).Value = TB.Fields("id_usuario").Value
                    linha.Cells(1).Value = TB.Fields("nome").Value
                    ' Both phones share one cell, so telefone 1234 and celular 5678 show as "1234
                    ' - 5678".
                    linha.Cells(2).Value = TB.Fields("telefone").Value & " - " & TB.Fields("celular").Value
                    .Rows.Add(linha)
                    TB.MoveNext()
                End With
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub txt_pesquisa_LostFocus(sender As Object, e As EventArgs) Handles txt_pesquisa.LostFocus
        ' An empty box leaves the grid as it is instead of reloading all users.
        If txt_pesquisa.Text = "" Then
            Exit Sub
        Else
            dbg_pesquisa.Rows.Clear()
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The filter uses sort order, not a prefix match, so typing "Mario" lists Mario, Pedro
            ' and every later name. Single quotes are doubled so a name like O'Neil stays inside
            ' the string literal.
            TB.Open("Select * from usuario where nome >= '" & txt_pesquisa.Text.Replace("\", "\\").Replace("'", "''") & "'",
                Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While Not TB.EOF
                    With dbg_pesquisa
                        Dim linha As DataGridViewRow = New DataGridViewRow
                        linha.CreateCells(dbg_pesquisa)
                        linha.Cells(0).Value = TB.Fields("id_usuario").Value
                        linha.Cells(1).Value = TB.Fields("nome").Value
                        linha.Cells(2).Value = TB.Fields("telefone").Value & " - " & TB.Fields("celular").Value
                        .Rows.Add(linha)
                        TB.MoveNext()
                    End With
                Loop
            End If
            TB.Close()
        End If
    End Sub

    Private Sub dbg_pesquisa_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentDoubleClick
        ' The id comes from column 0 of the current row, whichever cell was double-clicked.
        vPesquisa0 = dbg_pesquisa(0, dbg_pesquisa.CurrentRow.Index).Value
        If vOnde_Vou = "saida_funcionario_inicial" Then
            frm_rel_saida_funcionario.txt_id_usuario_inicial.Text = vPesquisa0
            frm_rel_saida_funcionario.txt_id_usuario_inicial.Focus()
        ElseIf vOnde_Vou = "saida_funcionario_final" Then
            frm_rel_saida_funcionario.txt_id_usuario_final.Text = vPesquisa0
            frm_rel_saida_funcionario.txt_id_usuario_final.Focus()
        Else
            frm_cad_usuario.txt_id_usuario.Text = vPesquisa0
            frm_cad_usuario.txt_id_usuario.Focus()
        End If

        Me.Close()
    End Sub

    Private Sub dbg_pesquisa_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentClick
    End Sub
End Class
