''' <summary>
''' Records free-text observations about users and lists those already saved for the selected user.
''' Load clears the inputs, fills the name combo, sizes the grid and loads it. Leaving the combo
''' looks the name up, puts its id in txt_id_usuario and reloads the grid. That text box is the
''' state shared by every query: saving, clearing and deleting all reload the grid filtered by its
''' current value. Each query reuses the shared recordset TB, and every command is built through
''' Criar_Comando on Conexao.
''' </summary>
Public Class frm_cad_observacao_usuario

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' These keys reach the form from child controls only when the form's KeyPreview is enabled.
    ''' </summary>
    Private Sub frm_cad_observacao_usuario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F4 Then
            rotina_relatorio()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub rotina_relatorio()
        frm_rel_observacao_usuario.Show()
    End Sub
    Private Sub frm_cad_observacao_usuario_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and replaced by Tab, so Enter moves to the next control instead of
        ' reaching the focused one.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_observacao_usuario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Rotina_Limpar()
        Carregar_Usuario()
        dbg_observacao_cliente.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        ' Column 5 is sized but never filled by Carregar_Grid; the grid must already define at
        ' least six columns or Columns.Item throws.
        dbg_observacao_cliente.Columns.Item(0).Width = 50
        dbg_observacao_cliente.Columns.Item(1).Width = 100
        dbg_observacao_cliente.Columns.Item(2).Width = 50
        dbg_observacao_cliente.Columns.Item(3).Width = 220
        dbg_observacao_cliente.Columns.Item(4).Width = 250
        dbg_observacao_cliente.Columns.Item(5).Width = 50
        Carregar_Grid()

    End Sub

    ''' <summary>
    ''' Values become positional adVarChar input parameters in argument order, so they must match
    ''' the order of the ? placeholders; size is at least 1 so that "" gets size 1 and "abc" size 3.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        Return cmd
    End Function

    Private Sub Carregar_Grid()
        ' The grid is rebuilt from scratch, so repeated calls never duplicate rows.
        dbg_observacao_cliente.Rows.Clear()
        TB = New ADODB.Recordset
        With TB
            ' A client-side cursor is what makes RecordCount below a real count rather than -1.
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' No connection argument is given because the command already carries
            ' ActiveConnection.
            .Open(Criar_Comando("Select * from observacao_usuario where id_usuario = ?", txt_id_usuario.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If .RecordCount > 0 Then
                TB.MoveFirst()
                Dim linha As DataGridViewRow
                Do While Not (.EOF)
                    linha = New DataGridViewRow
                    linha.CreateCells(dbg_observacao_cliente)
                    linha.Cells(0).Value = (.Fields("cod_interno").Value)
                    ' Shown as dd/MM/yyyy, although Rotina_Salvar sends it as yyyy/MM/dd text.
                    linha.Cells(1).Value = Format((.Fields("data_cadastro").Value), "dd/MM/yyyy")
                    linha.Cells(2).Value = .Fields("id_usuario").Value
                    linha.Cells(3).Value = .Fields("nome_usuario").Value
                    linha.Cells(4).Value = .Fields("observacao").Value
                    dbg_observacao_cliente.Rows.Add(linha)
                    .MoveNext()
                Loop
            End If
            .Close()
        End With
    End Sub

    Private Sub Rotina_Limpar()
        txt_id_usuario.Text = ""
        cmb_nome_usuario.Text = ""
        txt_observacao.Text = ""
    End Sub

    ''' <summary>
    ''' Items are appended without clearing the combo; only Load calls this. The leading blank entry
    ''' is added only when at least one user exists.
    ''' </summary>
    Private Sub Carregar_Usuario()
        TB = New ADODB.Recordset
        With TB
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open("Select * from usuario order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If .RecordCount > 0 Then
                cmb_nome_usuario.Items.Add("")
                Do While Not (.EOF)
                    cmb_nome_usuario.Items.Add(.Fields("nome").Value)
                    .MoveNext()
                Loop
            End If
            .Close()
        End With
    End Sub

    Private Sub cmb_nome_usuario_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_nome_usuario.LostFocus
        ' A blank combo is skipped, so tabbing past it raises no message.
        If cmb_nome_usuario.Text <> "" Then
            TB = New ADODB.Recordset
            With TB
                .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                .Open(Criar_Comando("Select * from usuario where nome = ?", cmb_nome_usuario.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If .RecordCount > 0 Then
                    ' With duplicate names, only the first matching row's id is used.
                    txt_id_usuario.Text = .Fields("id_usuario").Value
                    Carregar_Grid()
                Else
                    MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
                    ' On a miss, focus returns to the combo and txt_id_usuario keeps its previous
                    ' value.
                    cmb_nome_usuario.Focus()
                End If
                .Close()
            End With
        End If
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
        cmb_nome_usuario.Focus()
        ' Runs after the id was cleared, so the grid is filtered by an empty id.
        Carregar_Grid()
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub

    Private Sub Rotina_Salvar()
        ' txt_id_usuario is filled only by the combo's LostFocus lookup, so the user is checked
        ' before the observation.
        If txt_id_usuario.Text = "" Then
            MsgBox("Informe o usuário.", MsgBoxStyle.Information, "Informação.")
            cmb_nome_usuario.Focus()
        ElseIf txt_observacao.Text = "" Then
            MsgBox("Informe a observação.", MsgBoxStyle.Information, "Informação.")
            txt_observacao.Focus()
        Else
            sql = "insert into observacao_usuario(" & _
                "data_cadastro," & _
                "id_usuario," & _
                "nome_usuario," & _
                "observacao) values (" & _
                "?, " & _
                "?," & _
                "?," & _
                "?" & _
                ")"
            ' Arguments follow the column list order: date, id, name, observation. After the
            ' insert the form is cleared and the grid reloaded.
            Criar_Comando(sql, Format(dt_data_cadastro.Value, "yyyy/MM/dd"), txt_id_usuario.Text, cmb_nome_usuario.Text, txt_observacao.Text).Execute()
            Rotina_Limpar()
            cmb_nome_usuario.Focus()
            Carregar_Grid()
        End If

    End Sub

    Private Sub dbg_observacao_cliente_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_observacao_cliente.CellContentDoubleClick
        ' A content double-click on a data row deletes at once, with no confirmation, using the
        ' clicked row's cod_interno.
        If e.RowIndex < 0 Then Exit Sub
        vPesquisa0 = dbg_observacao_cliente.Item(0, e.RowIndex).Value
        ' The cell value goes through CInt and back to text, e.g. 42 becomes "42", before it is
        ' bound to the placeholder.
        Criar_Comando("delete from observacao_usuario where cod_Interno = ?", CStr(CInt(vPesquisa0))).Execute()
        Carregar_Grid()
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        ' Shares the report routine with F4; it shows the report form's default instance.
        rotina_relatorio()
    End Sub
End Class
