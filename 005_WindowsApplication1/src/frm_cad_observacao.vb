' Maintains rows of the observacao table through a form with a code field and a description field.
' Leaving the code box pads the code and loads any matching row into the form through the shared
' TB recordset. Saving looks the code up again, then updates the row if it exists or inserts it if
' not; deleting asks for confirmation first. Every statement is built by Criar_Comando, which
' binds the text values to the ? placeholders in order over the shared Conexao connection. Buttons
' and the F2–F5 and Escape keys call the same routines, so both paths behave alike.
Imports ADODB
Public Class frm_cad_observacao
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' F2 saves, F3 deletes, F4 opens the search form as a child of frm_menu, F5 clears the form
    ''' and Escape closes it.
    ''' </summary>
    Private Sub frm_cad_observacao_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then
            frm_pesq_observacao.MdiParent = frm_menu
            frm_pesq_observacao.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_observacao_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is marked handled and replaced by a Tab, so pressing Enter moves focus to the next
        ' control instead of typing into the current one.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_observacao_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.WindowState = FormWindowState.Normal
        Limpar_Form()
    End Sub
    Private Sub Limpar_Form()
        txt_codigo.Text = ""
        txt_descricao.Text = ""
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub
    Private Sub Rotina_Limpar()
        Limpar_Form()
        txt_codigo.Focus()
    End Sub
    Private Sub txt_codigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_codigo.KeyPress
        ' The key code is passed through SoNumeros, and a result of 0 means the key is rejected;
        ' setting Handled keeps that key out of the box.
        Dim intChave As Short = Asc(e.KeyChar)
        intChave = SoNumeros(intChave)
        If intChave = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Values are appended as parameters in the order given, so each call must list them in the
    ''' same order as the ? placeholders in strSql.
    ''' </summary>
    Private Function Criar_Comando(ByVal strSql As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = strSql
        For Each valor As String In valores
            ' The size is at least 1 so an empty value still gets a valid length: "" gets 1 and
            ' "000042" gets 6.
            cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        Return cmd
    End Function

    Private Sub txt_codigo_LostFocus(sender As Object, e As EventArgs) Handles txt_codigo.LostFocus
        ' Any failure while formatting or querying jumps to L0, which shows a warning and puts
        ' focus back on the code box.
        On Error GoTo L0
        If txt_codigo.Text <> "" Then
            ' PadLeft zero-fills the code to six characters, so "42" becomes "000042" while longer
            ' codes stay unchanged.
            txt_codigo.Text = Format(txt_codigo.Text.PadLeft(6, "0"), "")
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("select * from observacao where id_observacao = ?", txt_codigo.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            With TB
                ' RecordCount can be read here because the cursor is client-side; when nothing
                ' matches, the typed description is left as it is.
                If .RecordCount > 0 Then
                    Atualizar_Form()
                End If
                .Close()
            End With
        End If
        On Error GoTo 0
        Exit Sub
L0:
        MsgBox("Dado inválido.", vbCritical, "Erro.")
        txt_codigo.Focus()
    End Sub
    Private Sub Atualizar_Form()
        ' Reads from the current row of TB, so TB must be open and positioned on a matching row
        ' when this is called.
        txt_codigo.Text = TB.Fields("id_observacao").Value
        txt_descricao.Text = TB.Fields("descricao_observacao").Value
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub
    Private Sub Rotina_Salvar()
        If txt_codigo.Text <> "" Then
            If txt_descricao.Text <> "" Then
                TB = New Recordset
                TB.CursorLocation = CursorLocationEnum.adUseClient
                TB.Open(Criar_Comando("Select * from observacao where id_observacao = ?", txt_codigo.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                With TB
                    ' Whether the row exists decides between update and insert, so saving an
                    ' existing code through this form never inserts it a second time.
                    If .RecordCount > 0 Then
                        Atualizar_Bd()
                    Else
                        Gravar_Bd()
                    End If
                    .Close()
                End With
                Limpar_Form()
                txt_codigo.Focus()
            Else
                MsgBox("Informe a descrição da observação.", vbCritical, "Erro.")
                txt_descricao.Focus()
            End If

        Else
            MsgBox("Informe o código da descrição.", vbCritical, "Erro.")
            txt_codigo.Focus()
        End If
    End Sub

    Private Sub Gravar_Bd()
        sql = "insert into observacao (id_observacao,descricao_observacao) values (?,?)"
        Debug.Print(sql)
        Criar_Comando(sql, txt_codigo.Text, txt_descricao.Text).Execute()
    End Sub
    Private Sub Atualizar_Bd()
        sql = "update observacao set descricao_observacao = ? where id_observacao = ?"
        Debug.Print(sql)
        ' Description comes first and code second to match the placeholder order of this update,
        ' which is the reverse of the insert.
        Criar_Comando(sql, txt_descricao.Text, txt_codigo.Text).Execute()
    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        Rotina_Excluir()
    End Sub
    Private Sub Rotina_Excluir()
        If txt_codigo.Text <> "" Then
            ' Nothing is deleted unless the answer is Yes; the delete also runs when no row has
            ' the code, and then it affects no rows.
            vPergunta = MsgBox("Deseja realmente excluir?", vbQuestion + vbYesNo, "Exclusão.")
            If vPergunta = vbYes Then
                Criar_Comando("delete from observacao where id_observacao = ?", txt_codigo.Text).Execute()
                Limpar_Form()
                txt_codigo.Focus()
            End If
        Else
            MsgBox("Selecione um registro para exclusão.", vbCritical, "Erro.")
            txt_codigo.Focus()
        End If
    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        frm_pesq_observacao.MdiParent = frm_menu
        frm_pesq_observacao.Show()
    End Sub

    Private Sub txt_codigo_TextChanged(sender As Object, e As EventArgs) Handles txt_codigo.TextChanged
    End Sub
End Class
