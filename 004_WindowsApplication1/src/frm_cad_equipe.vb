' Manages the members of an assembly team: the user types a team id, picks employees by name, and
' each save inserts one member row into equipe_montagem. The grid is rebuilt from the database
' after every change. Employee names come from the usuario table, and leaving the name box looks
' up the matching id. Every query reuses the shared TB recordset, which each routine opens and
' closes before returning, while commands built by Criar_Comando run directly on Conexao.
Imports System.Data.OleDb

Public Class frm_cad_equipe

    Private Sub txt_id_equipe_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_id_equipe.LostFocus
        ' A blank id is not padded, so Carregar_Grid then queries with an empty string.
        If txt_id_equipe.Text <> "" Then
            ' Pads to six digits, so "42" becomes "000042" and matches stored ids; text already
            ' six or more characters long is unchanged.
            txt_id_equipe.Text = txt_id_equipe.Text.PadLeft(6, "0")
        End If
        Carregar_Grid()
    End Sub

    ''' <summary>
    ''' Each value becomes an input varchar parameter, appended in order, so it binds to the
    ''' placeholders in the SQL text by position.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            ' Math.Max gives an empty value a parameter size of 1 instead of 0.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(valor), 1), valor))
        Next
        Return cmd
    End Function

    Private Sub Carregar_Grid()

        ' Clearing first keeps repeated reloads from stacking duplicate rows.
        dbg_composicao_equipe.Rows.Clear()

        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount usable for the empty check below.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from equipe_montagem where id_equipe = ?", txt_id_equipe.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            While TB.EOF = False

                With dbg_composicao_equipe

                    Dim row As New DataGridViewRow

                    row.CreateCells(dbg_composicao_equipe)
                    ' Column 0 holds id_interno, which the double-click handler reads to delete a
                    ' single member.
                    row.Cells(0).Value = TB.Fields("id_interno").Value
                    row.Cells(1).Value = TB.Fields("id_equipe").Value
                    row.Cells(2).Value = TB.Fields("id_usuario").Value
                    row.Cells(3).Value = TB.Fields("nome_usuario").Value
                    .Rows.Add(row)

                End With

                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar()
    End Sub

    Private Sub Rotina_Limpar()
        txt_id_equipe.Text = ""
        txt_id_usuario.Text = ""
        cmb_nome_usuario.Text = ""
        ' The employee list in the combo is kept; only the typed text is cleared.
        dbg_composicao_equipe.Rows.Clear()
    End Sub

    Private Sub frm_cad_equipe_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Call Rotina_Excluir_Equipe()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub frm_cad_equipe_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Turning Enter into Tab moves focus to the next control, which also fires the LostFocus
        ' lookups.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_equipe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        dbg_composicao_equipe.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow

        dbg_composicao_equipe.Columns(0).Width = 50
        dbg_composicao_equipe.Columns(1).Width = 80
        dbg_composicao_equipe.Columns(2).Width = 80
        dbg_composicao_equipe.Columns(3).Width = 372
        dbg_composicao_equipe.Columns(4).Width = 50

        carregar_funcionario()
        Carregar_Grid()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub carregar_funcionario()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then

            TB.MoveFirst()

            ' The blank first entry lets the user leave the name box empty.
            cmb_nome_usuario.Items.Add("")

            While TB.EOF = False
                cmb_nome_usuario.Items.Add(TB.Fields("nome").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    Private Sub cmb_nome_usuario_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_nome_usuario.LostFocus

        ' An empty name skips the lookup and leaves txt_id_usuario as it was.
        If cmb_nome_usuario.Text <> "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            TB.Open(Criar_Comando("Select * from usuario where nome = ?", cmb_nome_usuario.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                ' If several users share the name, the id of the first row returned is used.
                txt_id_usuario.Text = TB.Fields("id_usuario").Value
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação")
                ' Clearing the id makes Rotina_Salvar refuse to save until a valid name is chosen.
                txt_id_usuario.Text = ""
                cmb_nome_usuario.Focus()
            End If

            TB.Close()

        End If

    End Sub

    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        Call Rotina_Excluir_Equipe()
    End Sub

    Private Sub Rotina_Excluir_Equipe()
        ' Does nothing when no team id is entered.
        If txt_id_equipe.Text <> "" Then
            vPergunta = MsgBox("Deseja realmente excluir a equipe?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Pergunta.")
            If vPergunta = vbYes Then
                ' Removes every member row of the team, not just the selected one.
                Criar_Comando("delete from equipe_montagem where id_equipe = ?", txt_id_equipe.Text).Execute()
                Call Rotina_Limpar()
                txt_id_equipe.Focus()
            End If
        End If
    End Sub

    Private Sub dbg_composicao_equipe_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_composicao_equipe.CellContentDoubleClick
        ' The row is removed at once, with no confirmation, then the grid is reloaded.
        vPesquisa0 = dbg_composicao_equipe.Item(0, dbg_composicao_equipe.CurrentRow.Index).Value
        Conexao.Execute("delete from equipe_montagem where id_interno = '" & CInt(vPesquisa0) & "'")
        Carregar_Grid()
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Call Rotina_Salvar()
    End Sub

    Private Sub Rotina_Salvar()

        ' txt_id_usuario is filled only by the name lookup, so the checks ensure a matched
        ' employee before inserting.
        If txt_id_equipe.Text = "" Then
            MsgBox("Digite a equipe a ser incluída.", MsgBoxStyle.Information, "Informação.")
            txt_id_equipe.Focus()
        ElseIf txt_id_usuario.Text = "" Then
            MsgBox("Digite o usuario a ser incluído na equipe.", MsgBoxStyle.Information, "Informação.")
            cmb_nome_usuario.Focus()
        Else

            sql = "insert into equipe_montagem(id_equipe,id_usuario,nome_usuario) values (?,?,?)"

            Criar_Comando(sql, txt_id_equipe.Text, txt_id_usuario.Text, cmb_nome_usuario.Text).Execute()
            ' The team id is saved before Rotina_Limpar clears it and restored afterwards, so more
            ' members can be added to the same team and the grid shows its updated members.
            Dim vEquipe As String = txt_id_equipe.Text
            Call Rotina_Limpar()
            txt_id_equipe.Text = vEquipe
            Carregar_Grid()
            txt_id_equipe.Focus()
        End If

    End Sub
End Class
