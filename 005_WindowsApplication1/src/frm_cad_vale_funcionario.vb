' Records, edits and deletes salary advances for employees. On open, the name list is loaded from
' usuario. Leaving the name box resolves the employee id, and leaving the advance number box loads
' a stored advance. After loading, lookups and writes go through Criar_Comando, and each method
' opens and closes the shared recordset TB itself. Rotina_Salvar checks the amount against the
' company percentage, then inserts when no advance number is present and updates otherwise.
Option Strict Off
Option Explicit On

Imports ADODB

Public Class frm_cad_vale_funcionario

    ''' <summary>
    ''' F2 saves, F3 deletes, F4 opens the search, F5 clears and Esc closes, calling the same
    ''' routines as the buttons.
    ''' </summary>
    Private Sub frm_cad_vale_funcionario_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Call Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then
            frm_pesq_vale_funcionario.MdiParent = frm_menu
            frm_pesq_vale_funcionario.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Enter is swallowed and replaced by a Tab keystroke, so it moves to the next control in tab
    ''' order instead of reaching the focused one.
    ''' </summary>
    Private Sub frm_cad_vale_funcionario_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_vale_funcionario_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The choices are spelled "Nao" without the accent, matching the default set in
        ' limpar_form.
        cmb_vale_descontado.Items.AddRange(New Object() {"Sim", "Nao"})
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not TB.EOF
            ' If two users share a name, cmb_nome_LostFocus takes the id from the first row its
            ' name query returns.
            cmb_nome.Items.Add(TB.Fields("nome").Value)
            TB.MoveNext()
        Loop
        TB.Close()
        Call limpar_form()
    End Sub

    Private Sub limpar_form()
        txt_id_interno.Text = "" : txt_id_usuario.Text = "" : cmb_nome.Text = "" : txt_valor.Text = "0,00"
        dt_data_vale.Value = Now : dt_data_para_desconto.Value = Now : cmb_vale_descontado.Text = "Nao" : txt_observacao.Text = ""
    End Sub

    ''' <summary>
    ''' Builds a command on Conexao whose parameters bind by position to the ? marks, so values must
    ''' be passed in placeholder order. Every value is sent as varchar, numbers and dates included.
    ''' The size is at least 1 so an empty value such as a blank observation still gets a nonzero
    ''' declared size.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(valor), 1), valor))
        Next
        Return cmd
    End Function

    Private Sub cmb_nome_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cmb_nome.LostFocus
        If cmb_nome.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from usuario where nome = ?", cmb_nome.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' If no user has that name, the id box keeps its previous value.
            If TB.RecordCount > 0 Then txt_id_usuario.Text = TB.Fields("id_usuario").Value
            TB.Close()
        End If
    End Sub

    Private Sub txt_valor_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt_valor.LostFocus
        ' Non-numeric text is left as is and later refused by Rotina_Salvar; a number is rewritten
        ' with two decimals, so 50 becomes 50,00 with a comma decimal culture.
        If IsNumeric(txt_valor.Text) Then txt_valor.Text = Format(CDbl(txt_valor.Text), "##0.00")
    End Sub

    ''' <summary>
    ''' frm_pesq_vale_funcionario writes the picked number here; leaving the box loads the advance.
    ''' </summary>
    Private Sub txt_id_interno_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt_id_interno.LostFocus
        If txt_id_interno.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from vale_funcionario where id_interno = ?", txt_id_interno.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_id_usuario.Text = TB.Fields("id_usuario").Value
                cmb_nome.Text = TB.Fields("nome").Value
                txt_valor.Text = Format(TB.Fields("valor").Value, "##0.00")
                dt_data_vale.Value = TB.Fields("data_vale").Value
                dt_data_para_desconto.Value = TB.Fields("data_para_desconto").Value
                cmb_vale_descontado.Text = TB.Fields("vale_descontado").Value
                ' Prefixing "" turns a Null observation into an empty string instead of an error.
                txt_observacao.Text = "" & TB.Fields("observacao").Value
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
                ' The unknown number is cleared so a later save inserts rather than updating a
                ' missing row.
                txt_id_interno.Text = ""
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' An advance may not pass the company's percentage (empresa.percentual_vale_funcionario,
    ''' loaded by the menu) of the employee's salary; a zero percentage sets no limit.
    ''' </summary>
    Private Sub Rotina_Salvar()
        If txt_id_usuario.Text = "" Then
            MsgBox("Informe o funcionário.", MsgBoxStyle.Critical, "Erro.")
            cmb_nome.Focus()
            Exit Sub
        End If
        ' OrElse keeps CDbl from running on non-numeric text; zero and negative amounts are
        ' refused.
        If Not IsNumeric(txt_valor.Text) OrElse CDbl(txt_valor.Text) <= 0 Then
            MsgBox("Informe o valor do vale.", MsgBoxStyle.Critical, "Erro.")
            txt_valor.Focus()
            Exit Sub
        End If
        If vPercentual_Vale_Funcionario > 0 Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from usuario where id_usuario = ?", txt_id_usuario.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' Example: a salary of 2000 and a percentage of 40 give a limit of 800, so 800
                ' passes and 800.01 is refused. Val turns a Null or empty salary into 0, so any
                ' positive amount is then refused. An employee missing from usuario skips the
                ' check.
                If CDbl(txt_valor.Text) > Val("" & TB.Fields("salario").Value) * vPercentual_Vale_Funcionario / 100 Then
                    ' Closed here because Exit Sub skips the Close further down.
                    TB.Close()
                    MsgBox("O valor passa de " & vPercentual_Vale_Funcionario & "% do salário do funcionário.", MsgBoxStyle.Critical, "Erro.")
                    txt_valor.Focus()
                    Exit Sub
                End If
            End If
            TB.Close()
        End If
        If txt_id_interno.Text = "" Then
            sql = "insert into vale_funcionario(id_usuario,nome,valor,data_vale,data_para_desconto,vale_descontado,observacao,id_empresa,razao_social_empresa) values (?, ?, ?, ?, ?, ?, ?, ?, ?)"
            ' CDbl turns the text into a number and back into culture text, then the comma becomes
            ' a dot, so 1234,5 reaches the database as 1234.5. Dates go as yyyy-MM-dd text.
            ' Company id and name come from the menu form and are written only on insert.
            Criar_Comando(sql, txt_id_usuario.Text, cmb_nome.Text, Replace(CDbl(txt_valor.Text), ",", "."), Format(dt_data_vale.Value, "yyyy-MM-dd"), Format(dt_data_para_desconto.Value, "yyyy-MM-dd"), cmb_vale_descontado.Text, txt_observacao.Text, frm_menu.TXT_ID_EMPRESA.Text, frm_menu.CMB_RAZAO_EMPRESA.Text).Execute()
        Else
            sql = "update vale_funcionario set id_usuario = ?, nome = ?, valor = ?, data_vale = ?, data_para_desconto = ?, vale_descontado = ?, observacao = ? where id_interno = ?"
            ' The advance number is passed last because its ? is the last one, in the where
            ' clause.
            Criar_Comando(sql, txt_id_usuario.Text, cmb_nome.Text, Replace(CDbl(txt_valor.Text), ",", "."), Format(dt_data_vale.Value, "yyyy-MM-dd"), Format(dt_data_para_desconto.Value, "yyyy-MM-dd"), cmb_vale_descontado.Text, txt_observacao.Text, txt_id_interno.Text).Execute()
        End If
        Call limpar_form()
        cmb_nome.Focus()
    End Sub

    Private Sub Rotina_Excluir()
        If txt_id_interno.Text <> "" Then
            vPergunta = MsgBox("Deseja realmente excluir?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exclusão")
            ' Deletion runs only on Yes; the row is removed by its advance number and the form
            ' cleared.
            If vPergunta = vbYes Then
                Criar_Comando("delete from vale_funcionario where id_interno = ?", txt_id_interno.Text).Execute()
                Call limpar_form()
            End If
        Else
            MsgBox("Selecione um registro para exclusão.", MsgBoxStyle.Critical, "Erro.")
        End If
    End Sub

    Private Sub Rotina_Limpar()
        Call limpar_form()
        txt_id_interno.Focus()
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_salvar.Click
        Call Rotina_Salvar()
    End Sub

    Private Sub bt_excluir_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_excluir.Click
        Call Rotina_Excluir()
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_pesquisar.Click
        frm_pesq_vale_funcionario.MdiParent = frm_menu
        frm_pesq_vale_funcionario.Show()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
