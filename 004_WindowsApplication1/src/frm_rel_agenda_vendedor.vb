''' <summary>
''' Lists one user's open service records (atendimento) in the grid, keeping those whose date field,
''' chosen by the radio buttons, lies in the date pickers' inclusive range. The listed user starts
''' as the logged-in one (vUsuario) and is held in vUsuarioAgenda, which Carregar_Grid reads; it
''' changes elsewhere only when a manager types another valid id. The queries share the recordset
''' TB: Carregar_Grid opens it and walks its rows, while Dentro_Periodo and Carregar_Linha_Grid read
''' its current record, so they are valid only during that walk. Carregar_Grid only appends rows, so
''' the F3, search-button and user-change paths clear the grid before reloading.
''' </summary>
Public Class frm_rel_agenda_vendedor

    ''' <summary>
    ''' Id whose agenda is listed. Load sets it to the logged-in user, and it changes only after a
    ''' manager enters an id that exists.
    ''' </summary>
    Private vUsuarioAgenda As String = ""

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_rel_agenda_vendedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.KeyCode = Keys.F3 Then
            ' F3 refreshes the list with the current filters.
            dbg_vendedor.Rows.Clear()
            Carregar_Grid()
        End If
    End Sub

    Private Sub frm_rel_agenda_vendedor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            'transforma Enter em Tab
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Carregar_Grid()
    End Sub
    Private Sub frm_rel_agenda_vendedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txt_id_usuario.Text = vUsuario
        vUsuarioAgenda = txt_id_usuario.Text
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim Cmd As New ADODB.Command
        Cmd.ActiveConnection = Conexao
        Cmd.CommandText = "Select * from usuario where id_usuario = ?"
        ' The size is at least 1 so an empty id still makes a valid variable-length parameter; for
        ' example, "" gives size 1 and "abc" gives 3.
        Cmd.Parameters.Append(Cmd.CreateParameter("id_usuario", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txt_id_usuario.Text)), txt_id_usuario.Text))
        TB.Open(Cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' If no user row matches, the name box keeps its text, but the grid is still loaded for
        ' that id.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            txt_nome_usuario.Text = TB.Fields("nome").Value
        End If
        TB.Close()

        dbg_vendedor.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        ' Indexes 0 to 6 follow the cell order that Carregar_Linha_Grid fills.
        dbg_vendedor.Columns(0).Width = 70
        dbg_vendedor.Columns(1).Width = 350
        dbg_vendedor.Columns(2).Width = 90
        dbg_vendedor.Columns(3).Width = 90
        dbg_vendedor.Columns(4).Width = 90
        dbg_vendedor.Columns(5).Width = 90
        dbg_vendedor.Columns(6).Width = 100

        Carregar_Grid()
    End Sub

    Private Sub Carregar_Grid()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' All open records of the chosen user are fetched, and the date range is applied per row
        ' below, with both ends inclusive.
        Dim Cmd As New ADODB.Command
        Cmd.ActiveConnection = Conexao
        Cmd.CommandText = "Select * from atendimento where status = 'Aberto' and id_usuario = ?"
        Cmd.Parameters.Append(Cmd.CreateParameter("id_usuario", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vUsuarioAgenda)), vUsuarioAgenda))
        TB.Open(Cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            ' From here, an error on a record skips the failing statement and the walk goes on.
            On Error Resume Next
            TB.MoveFirst()
            While Not TB.EOF
                ' The checked radio button picks the date column to test. If none of the four is
                ' checked, no row is added.
                If rb_dt_medicao.Checked = True Then
                    If Dentro_Periodo("data_medicao") Then
                        Carregar_Linha_Grid()
                    End If
                ElseIf rb_dt_apresentacao.Checked = True Then
                    If Dentro_Periodo("data_apresentacao") Then
                        Carregar_Linha_Grid()
                    End If
                ElseIf rb_dt_religar.Checked = True Then
                    If Dentro_Periodo("ligar_em") Then
                        Carregar_Linha_Grid()
                    End If
                ElseIf opt_previsao_fechamento.Checked = True Then
                    If Dentro_Periodo("data_previsao_fechamento") Then
                        Carregar_Linha_Grid()
                    End If
                End If
                ' MoveNext runs for every record, whether it matched or not, so the loop reaches
                ' EOF.
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Copies the record TB currently points at into a new grid row. Columns 2 to 5 get their dates
    ''' as dd/MM/yyyy text.
    ''' </summary>
    Private Sub Carregar_Linha_Grid()
        Dim Linha As New DataGridViewRow
        ' With errors resumed, a field that fails to read or format leaves its cell empty, and the
        ' row is still added.
        On Error Resume Next
        Linha.CreateCells(dbg_vendedor)
        Linha.Cells(0).Value = TB.Fields("id_atendimento").Value
        Linha.Cells(1).Value = TB.Fields("nome_cliente").Value
        Linha.Cells(2).Value = Format(TB.Fields("data_medicao").Value, "dd/MM/yyyy")
        Linha.Cells(3).Value = Format(TB.Fields("data_apresentacao").Value, "dd/MM/yyyy")
        Linha.Cells(4).Value = Format(TB.Fields("data_previsao_fechamento").Value, "dd/MM/yyyy")
        Linha.Cells(5).Value = Format(TB.Fields("ligar_em").Value, "dd/MM/yyyy")
        Linha.Cells(6).Value = TB.Fields("id_usuario").Value
        dbg_vendedor.Rows.Add(Linha)
    End Sub

    Private Function Dentro_Periodo(ByVal campo As String) As Boolean
        Try
            ' Both bounds are turned into year/month/day text before they are compared with the
            ' field value.
            Return TB.Fields(campo).Value >= Format(dt_data_inicial.Value, "yyyy/MM/dd") And TB.Fields(campo).Value <= Format(dt_data_final.Value, "yyyy/MM/dd")
        Catch
            ' If the comparison throws, the record counts as outside the range and is left out.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when a usuario row exists for vUsuario and its cargo is exactly "Gerente".
    ''' It opens its own recordset RS so that the caller's open TB is not replaced.
    ''' </summary>
    Private Function Usuario_Logado_Gerente() As Boolean
        Dim RS As New ADODB.Recordset
        RS.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim Cmd As New ADODB.Command
        Cmd.ActiveConnection = Conexao
        Cmd.CommandText = "Select * from usuario where id_usuario = ?"
        Cmd.Parameters.Append(Cmd.CreateParameter("id_usuario", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vUsuario)), vUsuario))
        RS.Open(Cmd, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockReadOnly)
        ' Assigning to the function name sets the result, which stays False unless the cargo test
        ' below passes.
        Usuario_Logado_Gerente = False
        If RS.RecordCount > 0 Then
            RS.MoveFirst()
            If RS.Fields("cargo").Value = "Gerente" Then Usuario_Logado_Gerente = True
        End If
        RS.Close()
    End Function

    Private Sub bt_pesquisar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        ' Searches again with the current radio choice and date range.
        dbg_vendedor.Rows.Clear()
        Carregar_Grid()
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub txt_id_usuario_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_id_usuario.LostFocus
        ' Looks up the typed id when the box loses focus. TB stays open through the role check so
        ' that its nome field can be read afterwards.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim Cmd As New ADODB.Command
        Cmd.ActiveConnection = Conexao
        Cmd.CommandText = "Select * from usuario where id_usuario = ?"
        Cmd.Parameters.Append(Cmd.CreateParameter("id_usuario", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txt_id_usuario.Text)), txt_id_usuario.Text))
        TB.Open(Cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            ' The role checked is that of the logged-in user.
            If Usuario_Logado_Gerente() Then
                TB.MoveFirst()
                txt_nome_usuario.Text = TB.Fields("nome").Value
                ' The agenda switches to the typed user only at this point.
                vUsuarioAgenda = txt_id_usuario.Text
            Else
                ' After a refusal the box still shows the typed id, while vUsuarioAgenda and the
                ' grid keep the previous user.
                MsgBox("Você não tem permissão para alterar código.", MsgBoxStyle.Information, "Informação.")
                TB.Close()
                Exit Sub
            End If
            TB.Close()

            dbg_vendedor.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
            dbg_vendedor.Columns(0).Width = 70
            dbg_vendedor.Columns(1).Width = 250
            dbg_vendedor.Columns(2).Width = 90
            dbg_vendedor.Columns(3).Width = 90
            dbg_vendedor.Columns(4).Width = 90
            dbg_vendedor.Columns(5).Width = 90
            dbg_vendedor.Columns(6).Width = 100

            dbg_vendedor.Rows.Clear()
            Carregar_Grid()
        Else
            ' For an unknown id the box is emptied, and vUsuarioAgenda and the grid keep the
            ' earlier user.
            MsgBox("Usuário não encontrado.", MsgBoxStyle.Information, "Informação.")
            txt_id_usuario.Text = ""
        End If
    End Sub
End Class
