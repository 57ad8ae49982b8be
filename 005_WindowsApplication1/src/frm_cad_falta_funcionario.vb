''' <summary>
''' Records an employee absence: the user picks a month, a year and an active employee, enters a
''' date and a reason, then saves with the button or F2. Rotina_Salvar checks the three selections
''' and builds a date key in vPesquisa0. It then looks up the employee's id by name and calls
''' Gravar_BD, which reads that key to flag the matching time-card row, inserts the absence record
''' and clears the form. Each query routine opens the recordset in TB and closes it itself. F4 and
''' the search button open the absence search form, F5 clears the form and Esc closes it.
''' </summary>
Public Class frm_cad_falta_funcionario

    Private Sub frm_cad_falta_funcionario_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F4 Then
            ' Setting MdiParent makes the search form open inside the main menu window, and
            ' bt_pesquisar_Click later checks this to choose between modeless and modal display.
            frm_pesq_falta_funcionario.MdiParent = frm_menu
            frm_pesq_falta_funcionario.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_falta_funcionario_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is swallowed and replaced by a Tab keystroke, so pressing Enter moves focus to the
        ' next control.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar()
    End Sub

    Private Sub Rotina_Limpar()

        cmb_mes.Text = ""
        cmb_ano.Text = ""
        txt_id_usuario.Text = ""
        cmb_nome_usuario.Text = ""
        ' A single-space custom format blanks what the picker displays, but its Value is left
        ' unchanged, so a later save still uses the last chosen date.
        dt_falta.CustomFormat = " "
        txt_motivo.Text = ""
        lbl_status.Text = ""

        cmb_mes.Focus()

    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Call Rotina_Salvar()
    End Sub

    Private Function Texto_SQL(ByVal valor As String) As String
        ' Backslashes are doubled first, then single quotes, so the text can sit inside a quoted
        ' SQL literal; for example, it's becomes it''s.
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    Private Sub Rotina_Salvar()

        If cmb_mes.Text <> "" Then

            If cmb_ano.Text <> "" Then

                If cmb_nome_usuario.Text <> "" Then

                    ' Characters 1-2, 4-5 and 7-10 of the date's string form are joined without
                    ' separators to build the time-card code that Gravar_BD matches, so this must
                    ' be set before Gravar_BD runs.
                    vPesquisa0 = Mid(dt_falta.Value, 1, 2) & Mid(dt_falta.Value, 4, 2) & Mid(dt_falta.Value, 7, 4)

                    TB = New ADODB.Recordset
                    TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    Dim vComando As New ADODB.Command
                    vComando.ActiveConnection = Conexao
                    vComando.CommandText = "Select id_usuario from usuario where nome = ?"
                    ' The parameter size is the name's length with a floor of 1, because an ADO
                    ' varchar parameter needs a positive size.
                    vComando.Parameters.Append(vComando.CreateParameter("nome", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(cmb_nome_usuario.Text)), cmb_nome_usuario.Text))
                    TB.Open(vComando, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                    ' Saves only when the name matched a user row.
                    If TB.RecordCount > 0 Then

                        ' If several users share the name, the id from the last row returned is
                        ' used.
                        TB.MoveLast()
                        txt_id_usuario.Text = TB.Fields("id_usuario").Value

                        Call Gravar_BD()

                    Else

                        MsgBox("Informe o nome do funcionário", MsgBoxStyle.Information, "Informação")
                        TB.Close()
                        cmb_nome_usuario.Focus()
                        Exit Sub

                    End If


                    TB.Close()

                    cmb_mes.Focus()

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

        ' This status text is written into the status column of the new absence row.
        lbl_status.Text = "Aberto"

        ' The time-card row is matched by user id and by the code built in Rotina_Salvar. If no
        ' row matches, the update changes nothing and the insert below still runs.
        sql = "update cartaoponto set faltou = 'Sim',observacao = 'FALTA:" & Texto_SQL(txt_motivo.Text) &
              "' where id_usuario = '" & Texto_SQL(txt_id_usuario.Text) &
              "' and  codigo = '" & vPesquisa0 & "'"
        Conexao.Execute(sql)

        ' The absence row stores the date as yyyy-MM-dd, separately from the time-card key format.
        sql = "insert into falta_funcionario(mes,ano,id_usuario,nome,data_falta,motivo,status) values " &
              "('" & cmb_mes.Text &
              "','" & cmb_ano.Text &
              "','" & Texto_SQL(txt_id_usuario.Text) &
              "', '" & Texto_SQL(cmb_nome_usuario.Text) &
              "','" & Format(dt_falta.Value, "yyyy-MM-dd") &
              "','" & Texto_SQL(txt_motivo.Text) &
              "','" & lbl_status.Text &
              "')"

        Debug.Print(sql)
        Conexao.Execute(sql)

        ' The form is cleared only after both statements have executed.
        Call Rotina_Limpar()

    End Sub

    Private Sub frm_cad_falta_funcionario_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Rotina_Carregar()
    End Sub

    Private Sub Rotina_Carregar()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            ' A blank first item lets the combo be reset to no selection.
            cmb_nome_usuario.Items.Add("")

            While TB.EOF = False

                ' Users whose active flag is not Sim are skipped, so only active employees are
                ' listed.
                If TB.Fields("funcionario_ativo").Value = "Sim" Then

                    cmb_nome_usuario.Items.Add(TB.Fields("nome").Value)

                End If

                TB.MoveNext()

            End While

        End If

        TB.Close()

    End Sub

    Private Sub cmb_nome_usuario_LostFocus1(sender As Object, e As EventArgs) Handles cmb_nome_usuario.LostFocus

        If cmb_nome_usuario.Text <> "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' This fills the id as soon as focus leaves the name box. Rotina_Salvar repeats the
            ' lookup with a parameter before saving, so the saved id comes from that second
            ' lookup.
            TB.Open("Select * from usuario where nome = '" & Texto_SQL(cmb_nome_usuario.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then

                txt_id_usuario.Text = TB.Fields("id_usuario").Value

            End If

            TB.Close()

        End If

    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        ' A form already given an MDI parent (through F4) is shown and brought forward; otherwise
        ' it opens modally.
        If frm_pesq_falta_funcionario.IsMdiChild Then
            frm_pesq_falta_funcionario.Show()
            frm_pesq_falta_funcionario.Activate()
        Else
            frm_pesq_falta_funcionario.ShowDialog()
        End If
    End Sub
End Class
