' Maintains subfamily records in the subfamilia table through ADODB, using the shared connection
' Conexao and the shared recordset TB. Leaving the code box with a value loads the matching row
' into the form. Saving inserts a row when the code box is empty, generating the next six-digit
' code, and updates the row otherwise. Deleting removes the row for the shown code after a
' confirmation. Function keys F2–F5 and Escape mirror the buttons, and every SQL statement goes
' through Criar_Comando with positional parameters.
Imports ADODB

Public Class frm_cad_subfamilia

    Private Sub frm_cad_subfamilia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then

            Rotina_Salvar()

        ElseIf e.KeyCode = Keys.F3 Then

            Rotina_Excluir()

        ElseIf e.KeyCode = Keys.F4 Then

            frm_pesq_subfamilia.MdiParent = frm_menu
            frm_pesq_subfamilia.Show()


        ElseIf e.KeyCode = Keys.F5 Then

            Rotina_Limpar()

        ElseIf e.KeyCode = Keys.Escape Then

            Me.Close()

        End If
    End Sub

    Private Sub frm_cad_subfamilia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            ' Marking the key handled stops Enter from reaching the control, so the sent Tab only
            ' moves focus to the next field.
            e.Handled = True
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub crm_cad_subfamilia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        limpar_form()
        txt_codigo.Focus()
    End Sub

    Private Sub limpar_form()
        txt_codigo.Text = ""
        txt_descricao.Text = ""
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click

        Rotina_Limpar()

    End Sub
    Private Sub Rotina_Limpar()

        limpar_form()
        txt_codigo.Focus()
    End Sub


    Private Sub Atualizar_Form()
        ' A field whose value cannot be compared with an empty string raises an error, and Resume
        ' Next then skips that assignment and leaves the text box as it was.
        On Error Resume Next

        If TB.Fields("id_familia").Value <> "" Then
            txt_codigo.Text = TB.Fields("id_familia").Value
        End If

        If TB.Fields("descricao_subfamilia").Value <> "" Then
            txt_descricao.Text = TB.Fields("descricao_subfamilia").Value
        End If


    End Sub
    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click

        Rotina_Salvar()

    End Sub

    ''' <summary>
    ''' Parameters are appended in the order of valores, so they fill the ? placeholders from left
    ''' to right. Each size is the value's length with a floor of 1, so an empty string still gets a
    ''' valid size. For example, "ABC" becomes an adVarChar parameter of size 3.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(valor.Length, 1), valor))
        Next
        Return cmd
    End Function

    Private Sub Rotina_Salvar()

        If txt_descricao.Text <> "" Then
            If txt_codigo.Text = "" Then

                TB = New ADODB.RecordsetClass
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open("Select * from subfamilia order by id_subfamilia", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                ' The query is ordered by id_subfamilia, so MoveLast lands on the highest code.
                ' For example, a last code of "000041" plus 1 gives 42, which is padded to
                ' "000042". An empty table starts at "000001".
                If TB.RecordCount > 0 Then
                    TB.MoveLast()
                    txt_codigo.Text = TB.Fields("id_subfamilia").Value + 1
                    txt_codigo.Text = txt_codigo.Text.PadLeft(6, "0")
                Else
                    txt_codigo.Text = "000001"
                End If

                ' txt_codigo now holds the generated code, so the insert uses the same value the
                ' user sees until the form is cleared.
                sql = "insert into subfamilia (id_subfamilia,descricao_subfamilia) values (?,?)"

                Debug.Print(sql)
                Criar_Comando(sql, txt_codigo.Text, txt_descricao.Text).Execute()

                TB.Close()
            Else
                sql = "update subfamilia set descricao_subfamilia = ? where id_subfamilia = ?"

                Debug.Print(sql)
                ' The description comes first and the code second, matching the order of the
                ' placeholders in the update statement.
                Criar_Comando(sql, txt_descricao.Text, txt_codigo.Text).Execute()
            End If

            Call limpar_form()
            txt_codigo.Focus()

        Else
            MsgBox("Informe a descrição da subfamília.", MsgBoxStyle.Critical, "Erro.")
            txt_descricao.Focus()
        End If


    End Sub
    Private Sub txt_codigo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_codigo.LostFocus

        On Error GoTo L0

        If txt_codigo.Text <> "" Then

            ' Padding makes a typed "7" become "000007", matching the six-digit codes this form
            ' generates.
            txt_codigo.Text = txt_codigo.Text.PadLeft(6, "0")

            TB = New ADODB.RecordsetClass
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from subfamilia where id_subfamilia = ?", txt_codigo.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                Call Atualizar_Form()
            Else
                Call limpar_form()
            End If

            TB.Close()
        End If
        On Error GoTo 0
        Exit Sub
' Any error raised while opening or reading the lookup, such as a failed query, ends up here and
' returns focus to the code box.
L0:
        MsgBox("Dado inválido.", MsgBoxStyle.Critical, "Erro.")
        txt_codigo.Focus()
    End Sub

    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click

        Rotina_Excluir()

    End Sub

    Private Sub Rotina_Excluir()

        If txt_codigo.Text <> "" Then
            vPergunta = MsgBox("Deseja realmente excluir?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exclusão.")
            ' The row is deleted only when the user answers Yes; any other answer leaves the
            ' record and the form unchanged.
            If vPergunta = vbYes Then
                Criar_Comando("delete from subfamilia where id_subfamilia = ?", txt_codigo.Text).Execute()
                Call limpar_form()
                txt_codigo.Text = ""
                txt_codigo.Focus()
            End If
        Else
            MsgBox("Selecione um registro para exclusão.", MsgBoxStyle.Critical, "Erro.")
            txt_codigo.Focus()
        End If

    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click

        frm_pesq_subfamilia.MdiParent = frm_menu
        frm_pesq_subfamilia.Show()

    End Sub

    Private Sub txt_descricao_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_descricao.LostFocus

        ' Upper-casing happens when the field loses focus, so a description typed and saved in
        ' that order is stored in upper case.
        txt_descricao.Text = txt_descricao.Text.ToUpper

    End Sub
End Class
