''' <summary>
''' Maintains rows of the familia table, which hold a six-digit code and a description. Leaving the
''' code box loads the matching row through the TB recordset. Saving with an empty code inserts a
''' row under the next code after the highest one stored; saving with a filled code updates that
''' code's description. F2 to F5 and Escape run the same routines as the buttons. Every SQL
''' statement is built by Novo_Comando, whose values are bound in order to the ? placeholders on
''' Conexao.
''' </summary>
Public Class frm_cad_familia

    Private Sub frm_cad_familia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F2 Then

            Call Rotina_Salvar() 'salvar 

        ElseIf e.KeyCode = Keys.F3 Then

            Call Rotina_Excluir() 'excluir

        ElseIf e.KeyCode = Keys.F4 Then

            ' F4 opens the search form as a child window of frm_menu, the same as the search
            ' button.
            frm_pesq_familia.MdiParent = frm_menu
            frm_pesq_familia.Show() 'pesquisar

        ElseIf e.KeyCode = Keys.F5 Then

            Call Rotina_Limpar() 'limpar

        ElseIf e.KeyCode = Keys.Escape Then

            Me.Close() 'sair

        End If

    End Sub

    Private Sub frm_cad_familia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        ' Enter is swallowed and replaced by a Tab, so pressing Enter moves focus to the next
        ' field.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub frm_cad_familia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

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

        Call Rotina_Limpar()

    End Sub

    Private Sub Rotina_Limpar()

        limpar_form()
        txt_codigo.Focus()

    End Sub

    Private Sub Atualizar_Form()

        ' Any error while reading a field, such as from a null value, is skipped, so the second
        ' field is still tried; an empty value leaves its box unchanged.
        On Error Resume Next
        If TB.Fields("id_familia").Value <> "" Then txt_codigo.Text = TB.Fields("id_familia").Value
        If TB.Fields("descricao_familia").Value <> "" Then txt_descricao.Text = TB.Fields("descricao_familia").Value

    End Sub

    Private Sub txt_desc_a_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox18.KeyPress

        Dim Tecla As Int16

        ' The key is reduced to its character code and passed to SoNumeros; a result of 0 discards
        ' the keystroke.
        Tecla = Asc(e.KeyChar)
        Tecla = SoNumeros(Tecla)
        If Tecla = 0 Then e.Handled = True

    End Sub

    Private Sub txt_codigo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_codigo.LostFocus

        On Error GoTo L0

        If txt_codigo.Text <> "" Then

            ' Typed codes are padded to the stored six-digit form, so "12" becomes "000012" before
            ' the lookup.
            txt_codigo.Text = txt_codigo.Text.PadLeft(6, "0")

            TB = New ADODB.Recordset
            ' A client-side cursor makes RecordCount an actual count, which the test below relies
            ' on.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Novo_Comando("Select * from familia where id_familia = ?", txt_codigo.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                Call Atualizar_Form()
            Else
                ' An unknown code clears both boxes, including the code itself, so a later save
                ' inserts under a newly generated code.
                limpar_form()
            End If
            TB.Close()

        End If

        On Error GoTo 0

        Exit Sub

L0:
        ' Any failure in the lookup lands here, shows a message and returns focus to the code box.
        MsgBox("Dado inválido.", vbCritical, "Erro.")
        txt_codigo.Focus()

    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click

        Call Rotina_Salvar()

    End Sub

    Private Sub Rotina_Salvar()

        If txt_descricao.Text <> "" Then

            If txt_codigo.Text = "" Then

                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open("Select * from familia order by id_familia", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If TB.RecordCount > 0 Then

                    ' Rows are ordered by id_familia, so the last row holds the highest code; for
                    ' example "000041" + 1 gives 42, padded below to "000042".
                    TB.MoveLast()
                    txt_codigo.Text = TB.Fields("id_familia").Value + 1
                    txt_codigo.Text = txt_codigo.Text.PadLeft(6, "0")

                Else

                    ' An empty table starts numbering at 000001.
                    txt_codigo.Text = "000001"

                End If

                Call Gravar_BD()
                TB.Close()

            Else

                ' A filled code box means the row already exists, so only its description is
                ' rewritten.
                Call Alterar_BD()

            End If

            limpar_form()
            txt_codigo.Focus()

        Else

            MsgBox("Informe a descrição da família.", vbCritical, "Erro.")
            txt_descricao.Focus()

        End If

    End Sub

    Private Sub Gravar_BD()

        ' Values are passed code first, then description, matching the placeholder order.
        sql = "insert into familia(id_familia,descricao_familia) " & _
        "values(?,?)"

        Debug.Print(sql)
        Novo_Comando(sql, txt_codigo.Text, txt_descricao.Text).Execute()

    End Sub

    Private Sub Alterar_BD()

        ' Here the description comes first and the code second, because the placeholders appear in
        ' that order.
        sql = "update familia set descricao_familia = ? " & _
        "where id_familia = ?"

        Debug.Print(sql)
        Novo_Comando(sql, txt_descricao.Text, txt_codigo.Text).Execute()


    End Sub

    Private Function Novo_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto

        For Each valor As String In valores
            ' Each value becomes a positional varchar input parameter sized to its length, with a
            ' minimum of 1 so an empty string still gets a valid size.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next

        Return cmd

    End Function

    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click

        Call Rotina_Excluir()

    End Sub

    Private Sub Rotina_Excluir()

        If txt_codigo.Text <> "" Then

            ' The row is deleted only if the user answers Yes.
            vPergunta = MsgBox("Deseja realmente excluir?", vbQuestion + vbYesNo, "Exclusão.")

            If vPergunta = vbYes Then

                Novo_Comando("delete from familia where id_familia = ?", txt_codigo.Text).Execute()
                limpar_form()
                txt_codigo.Text = ""
                txt_codigo.Focus()

            End If

        Else

            MsgBox("Selecione um registro para exclusão.", vbCritical, "Erro.")
            txt_codigo.Focus()

        End If

    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click

        frm_pesq_familia.MdiParent = frm_menu
        frm_pesq_familia.Show()

    End Sub

    Private Sub txt_descricao_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_descricao.LostFocus

        ' The description is converted to upper case when focus leaves the box.
        txt_descricao.Text = txt_descricao.Text.ToUpper

    End Sub

End Class
