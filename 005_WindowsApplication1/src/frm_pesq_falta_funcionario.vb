' Searches employee absence records by employee name and status and lists them in a grid. On load
' the name combo is filled from the usuario table. Leaving the combo looks up that name's id into
' txt_id_usuario, and the search button or F4 runs Carregar_Grid with the chosen name and status.
' Every query reuses the recordset TB on Conexao, opening and closing it within one method.
Imports ADODB
Public Class frm_pesq_falta_funcionario


    Private Sub frm_pesq_falta_funcionario_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress

        ' Marking the key handled suppresses its default action, so Enter moves focus to the next
        ' control like Tab.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub frm_pesq_falta_funcionario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

        ' F4 searches directly, without the filled-field check that the search button makes.
        If e.KeyCode = Keys.F4 Then
            Carregar_Grid()
        End If

    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_falta_funcionario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carregar_Funcionario()
        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        'Setando tamanho da coluna
        dbg_pesquisa.Columns(0).Width = 100
        dbg_pesquisa.Columns(1).Width = 100
        dbg_pesquisa.Columns(2).Width = 386
        dbg_pesquisa.Columns(3).Width = 100
    End Sub
    Private Sub Carregar_Funcionario()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario order by id_usuario", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' With no users, not even the blank entry is added to the combo.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' A blank first entry lets the user clear the choice; a blank name then leaves
            ' txt_id_usuario empty, which blocks the search button.
            cmb_nome_usuario.Items.Add("")
            While TB.EOF = False
                cmb_nome_usuario.Items.Add(TB.Fields("nome").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()

    End Sub
    Private Sub Carregar_Grid()

        'Limpar conteudo do Grid
        dbg_pesquisa.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        ' The ? placeholders are bound in the order the parameters are appended, name first and
        ' then status.
        cmd.CommandText = "Select * from falta_funcionario where nome = ? and status = ?"
        cmd.Parameters.Append(cmd.CreateParameter("nome", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, cmb_nome_usuario.Text))
        cmd.Parameters.Append(cmd.CreateParameter("status", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, cmb_status.Text))

        ' Only "Aberto" or "Descontado" run the query; any other status text exits before TB is
        ' opened.
        If cmb_status.Text = "Aberto" Then
            TB.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ElseIf cmb_status.Text = "Descontado" Then
            TB.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Else
            Exit Sub
        End If

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                Dim row As New DataGridViewRow
                row.CreateCells(dbg_pesquisa)
                row.Cells(0).Value = TB.Fields("mes").Value
                row.Cells(1).Value = TB.Fields("ano").Value
                row.Cells(2).Value = TB.Fields("nome").Value
                row.Cells(3).Value = TB.Fields("status").Value
                dbg_pesquisa.Rows.Add(row)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

    End Sub

    Private Sub btn_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_pesquisar.Click

        ' The id box is filled only by the name combo's LostFocus lookup, so a name typed but not
        ' yet left does not count.
        If txt_id_usuario.Text <> "" And cmb_status.Text <> "" Then
            Carregar_Grid()
        Else
            MsgBox("Verifique se os campos Funcionário e Status estão preenchidos corretamente")
        End If

    End Sub

    Private Sub cmb_nome_usuario_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_nome_usuario.LostFocus

        ' The id is cleared first, so a blank or unknown name leaves no id from an earlier choice.
        txt_id_usuario.Text = ""
        If cmb_nome_usuario.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from usuario where nome = ?"
            cmd.Parameters.Append(cmd.CreateParameter("nome", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, cmb_nome_usuario.Text))
            TB.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' If several users share the name, the id of the first returned row is used.
                txt_id_usuario.Text = TB.Fields("id_usuario").Value
            End If
            TB.Close()
        End If

    End Sub

    Private Sub cmb_nome_usuario_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_nome_usuario.SelectedIndexChanged

    End Sub
End Class
