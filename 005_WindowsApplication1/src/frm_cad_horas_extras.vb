''' <summary>
''' Records one overtime entry (month, year, employee, the 50% and 100% hours and their values) as a
''' new row in the horas_extras table through the ADODB connection Conexao. Loading the form clears
''' every field and fills the employee combo with active users. Leaving the combo looks up that
''' user's id, and the insert later sends that id. Saving, by F2 or the button, runs Rotina_Salvar's
''' checks first and calls Gravar_BD only when all of them pass. Gravar_BD clears the form after the
''' insert.
''' </summary>
Public Class frm_cad_horas_extras

    Private Sub frm_cad_horas_extras_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' F2, F4, F5 and Esc repeat the save, search, clear and exit actions. F4 also sets
        ' frm_menu as the search form's MDI parent, which bt_pesquisar_Click does not do.
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F4 Then
            frm_pesq_horas_extras.MdiParent = frm_menu
            frm_pesq_horas_extras.Show()

        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_horas_extras_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and replaced by a Tab, so pressing Enter moves focus to the next
        ' control in tab order.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txt_valor_50_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_50.KeyPress
        Dim SoNumeros As Short = Asc(e.KeyChar)
        ' A zero result from mod_diversas_rotinas.SoNumeros cancels the keystroke, and any other
        ' result lets it through.
        SoNumeros = mod_diversas_rotinas.SoNumeros(SoNumeros)
        If SoNumeros = 0 Then e.Handled = True
    End Sub

    Private Sub txt_valor_100_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_100.KeyPress
        Dim SoNumeros As Short = Asc(e.KeyChar)
        SoNumeros = mod_diversas_rotinas.SoNumeros(SoNumeros)
        If SoNumeros = 0 Then e.Handled = True
    End Sub

    Private Sub txt_valor_50_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_50.LostFocus
        ' An empty box becomes "0,00". Other text is parsed with the current culture and rewritten
        ' with two decimals, so "12,5" becomes "12,50" where the comma is the decimal separator.
        ' Text that fails to parse leaves valor_NP at 0.
        If txt_valor_50.Text = "" Then
            txt_valor_50.Text = "0,00"
        Else
            Dim valor_NP As Double
            Double.TryParse(txt_valor_50.Text, valor_NP)
            txt_valor_50.Text = valor_NP.ToString("#0.00")
        End If
    End Sub

    Private Sub txt_valor_100_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_100.LostFocus
        If txt_valor_100.Text = "" Then
            txt_valor_100.Text = "0,00"
        Else
            Dim valor_NP As Double
            Double.TryParse(txt_valor_100.Text, valor_NP)
            txt_valor_100.Text = valor_NP.ToString("#0.00")
        End If
    End Sub

    Private Sub cmb_nome_usuario_LostFocus(sender As Object, e As EventArgs) Handles cmb_nome_usuario.LostFocus
        ' An empty name skips the lookup. When no row matches, only a message is shown and
        ' txt_id_usuario keeps whatever it held before.
        If cmb_nome_usuario.Text <> "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from usuario where nome = ?"
            ' The typed name is bound to the ? placeholder as a parameter instead of being joined
            ' into the SQL text.
            Adicionar_Parametro(cmd, cmb_nome_usuario.Text)
            TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then

                ' With several users of the same name, the first row returned supplies the id.
                txt_id_usuario.Text = TB.Fields("id_usuario").Value

            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
            End If
            TB.Close()

        End If
    End Sub

    Private Sub Adicionar_Parametro(cmd As ADODB.Command, valor As String)
        ' Each value, including hours and amounts, is sent as adVarChar. Its size is the text
        ' length, with a minimum of 1, so an empty string still gets a nonzero size. Parameters
        ' bind by position, so the order of calls must match the order of the ? marks.
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
    End Sub

    Private Sub dt_hora_50_ValueChanged(sender As Object, e As EventArgs) Handles dt_hora_50.ValueChanged
        ' The first change swaps the blank " " format set by limpar_form for HH:mm. This shows the
        ' time, and it is also what tells Rotina_Salvar the hour was picked.
        dt_hora_50.CustomFormat = "HH:mm"
    End Sub

    Private Sub dt_hora_100_ValueChanged(sender As Object, e As EventArgs) Handles dt_hora_100.ValueChanged
        dt_hora_100.CustomFormat = "HH:mm"
    End Sub

    Private Sub btn_sair_Click(sender As Object, e As EventArgs) Handles btn_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub

    Private Sub Rotina_Limpar()
        limpar_form()
        cmb_mes.Focus()
        ' Both buttons are re-enabled here, so clearing restores them whatever state they were in.
        btn_salvar.Enabled = True
        btn_sair.Enabled = True
    End Sub

    Private Sub limpar_form()
        cmb_mes.Text = ""
        cmb_ano.Text = ""
        txt_id_usuario.Text = ""
        cmb_nome_usuario.Text = ""
        ' The blank custom format hides the time until one is picked, and Rotina_Salvar refuses
        ' a picker that is still blank.
        dt_hora_50.Format = DateTimePickerFormat.Custom
        dt_hora_50.CustomFormat = " "
        dt_hora_100.Format = DateTimePickerFormat.Custom
        dt_hora_100.CustomFormat = " "
        txt_valor_50.Text = ""
        txt_valor_100.Text = ""
    End Sub

    Private Sub frm_cad_horas_extras_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        limpar_form()
        Carregar_Funcionario()
        cmb_mes.Focus()
    End Sub

    Private Sub Carregar_Funcionario()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The users come back ordered by nome, so the combo lists names alphabetically.
        TB.Open("Select * from usuario order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While Not TB.EOF
                ' AndAlso skips rows whose funcionario_ativo is null before the comparison runs.
                ' Only rows holding "Sim" are added.
                If Not IsDBNull(TB.Fields("funcionario_ativo").Value) AndAlso TB.Fields("funcionario_ativo").Value = "Sim" Then
                    cmb_nome_usuario.Items.Add(TB.Fields("nome").Value)

                End If
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub btn_salvar_Click(sender As Object, e As EventArgs) Handles btn_salvar.Click
        Rotina_Salvar()
    End Sub

    Private Sub Rotina_Salvar()
        ' Fields are checked in screen order, the hour pickers last. The first empty or zero one
        ' shows a message and takes focus, and nothing is saved.
        If cmb_mes.Text <> "" Then
            If cmb_ano.Text <> "" Then
                If cmb_nome_usuario.Text <> "" Then
                    ' AndAlso keeps CDbl from running on an empty box, and a value of 0,00 is
                    ' rejected the same way as an empty one.
                    If txt_valor_50.Text <> "" AndAlso CDbl(txt_valor_50.Text) > 0 Then
                        If txt_valor_100.Text <> "" AndAlso CDbl(txt_valor_100.Text) > 0 Then
                            If dt_hora_50.CustomFormat = " " Then
                                MsgBox("Informe a hora 50%.", MsgBoxStyle.Information, "Informação.")
                                dt_hora_50.Focus()
                            ElseIf dt_hora_100.CustomFormat = " " Then
                                MsgBox("Informe a hora 100%.", MsgBoxStyle.Information, "Informação.")
                                dt_hora_100.Focus()
                            Else
                                Gravar_BD()
                            End If
                        Else
                            MsgBox("Informe valor maior que 0,00 ( zero ).", MsgBoxStyle.Information, "Informação.")
                            txt_valor_100.Focus()
                        End If
                    Else
                        MsgBox("Informe valor maior que 0,00 ( zero ).", MsgBoxStyle.Information, "Informação.")
                        txt_valor_50.Focus()
                    End If
                Else
                    MsgBox("Informe o nome do funcionário", MsgBoxStyle.Information, "Informação")
                    cmb_nome_usuario.Focus()
                End If
            Else
                MsgBox("Selecione o ano", MsgBoxStyle.Information, "Informação.")
                cmb_ano.Focus()
            End If
        Else
            MsgBox("Selecione o mês", MsgBoxStyle.Information, "Informação.")
            cmb_mes.Focus()
        End If

    End Sub

    Private Sub Gravar_BD()
        ' The status shown on the label is the same text sent as the ninth parameter, so every new
        ' row is stored as "Aberto".
        lbl_status.Text = "Aberto"
        sql = "insert into horas_extras(mes,ano,id_usuario,nome,hora_50,valor_50,hora_100,valor_100,status)" &
              " values (?,?,?,?,?,?,?,?,?)"
        Debug.Print(sql)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        Adicionar_Parametro(cmd, cmb_mes.Text)
        Adicionar_Parametro(cmd, cmb_ano.Text)
        Adicionar_Parametro(cmd, txt_id_usuario.Text)
        Adicionar_Parametro(cmd, cmb_nome_usuario.Text)
        ' Only the time of day is sent, as HH:mm:ss text, and the picker's date part is dropped.
        Adicionar_Parametro(cmd, Format(dt_hora_50.Value, "HH:mm:ss"))
        ' The decimal comma becomes a dot before sending, so "12,50" is sent as "12.50".
        Adicionar_Parametro(cmd, Replace(txt_valor_50.Text, ",", "."))
        Adicionar_Parametro(cmd, Format(dt_hora_100.Value, "HH:mm:ss"))
        Adicionar_Parametro(cmd, Replace(txt_valor_100.Text, ",", "."))
        Adicionar_Parametro(cmd, lbl_status.Text)
        cmd.Execute()

        ' After the insert every field is blank again, month and year included, and focus goes to
        ' the employee combo.
        limpar_form()
        cmb_nome_usuario.Focus()

    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        ' The search form is shown without setting its MDI parent here, unlike the F4 shortcut.
        frm_pesq_horas_extras.Show()
    End Sub
End Class
