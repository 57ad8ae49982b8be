''' <summary>
''' Records an employee absence (month, year, employee, date and reason) as a new row in
''' falta_funcionario. On load, the employee combo is filled with the names of users whose
''' funcionario_ativo is "Sim", and leaving the combo looks up the typed name to show its id. Saving
''' with F2 or the button checks month, year and name, resolves the name to an id_usuario, inserts
''' the row with status "Aberto" and clears the form. Every query uses the shared Conexao connection
''' and the shared TB recordset, and each routine opens and closes its own recordset. F4 and the
''' search button open the search form, F5 clears the form and Esc closes it.
''' </summary>
Public Class frm_cad_falta_funcionario

    Private Sub frm_cad_falta_funcionario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()

        ElseIf e.KeyCode = Keys.F4 Then
            ' Setting frm_menu as the MDI parent before showing opens the search form inside the
            ' menu window; the search button below shows it without setting a parent.
            frm_pesq_falta_funcionario.MdiParent = frm_menu
            frm_pesq_falta_funcionario.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_falta_funcionario_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        'verificação para simular o enter
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' Marking Enter as handled and sending Tab moves focus to the next control instead.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub

    Private Sub Rotina_Limpar()
        cmb_mes.Text = ""
        cmb_ano.Text = ""
        txt_id_usuario.Text = ""
        cmb_nome_usuario.Text = ""
        ' A single-space custom format makes the picker look empty, but its Value is unchanged, so
        ' the next save still stores the last selected date.
        dt_falta.CustomFormat = " "
        txt_motivo.Text = ""
        lbl_status.Text = ""
        cmb_mes.Focus()
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()

    End Sub

    ''' <summary>
    ''' Binds each value in order to the ? placeholders as an adVarChar input. The size is the
    ''' string length but at least 1, so an empty value such as a blank motivo still gets a size of
    ''' 1.
    ''' </summary>
    Private Function Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter(, ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        Return cmd
    End Function

    Private Sub Rotina_Salvar()


        If cmb_mes.Text = "" Then
            MsgBox("Selecione o mês", MsgBoxStyle.Information, "Informação.")
            cmb_mes.Focus()
            Exit Sub
        End If

        If cmb_ano.Text = "" Then
            MsgBox("Selecione o ano", MsgBoxStyle.Information, "Informação.")
            cmb_ano.Focus()
            Exit Sub
        End If

        If cmb_nome_usuario.Text = "" Then
            MsgBox("Informe o nome do funcionário", MsgBoxStyle.Information, "Informação")
            cmb_nome_usuario.Focus()
            Exit Sub
        End If


        TB = New ADODB.Recordset
        With TB
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' If several users share the name, MoveLast makes the id come from the last returned
            ' row.
            .Open(Comando("Select id_usuario from usuario where nome = ?", cmb_nome_usuario.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' The client-side cursor fetches every row, so RecordCount holds a real count here.
            If .RecordCount > 0 Then
                .MoveLast()
                txt_id_usuario.Text = .Fields("id_usuario").Value()

                ' Saves only when the name matched a user row.
                Gravar_BD()
            Else
                MsgBox("Informe o nome do funcionário", MsgBoxStyle.Information, "Informação")
                ' The recordset is closed here because Exit Sub skips the Close further down.
                .Close()
                cmb_nome_usuario.Focus()
                Exit Sub
            End If
            .Close()
        End With

        cmb_mes.Focus()
    End Sub

    Private Sub Gravar_BD()
        lbl_status.Text = "Aberto"
        ' The seven placeholders match the seven values passed in order below, with the date sent
        ' as yyyy-MM-dd text.
        sql = "insert into falta_funcionario(mes,ano,id_usuario,nome,data_falta,motivo,status) values (?, ?, ?, ?, ?, ?, ?)"
        Debug.Print(sql)
        Comando(sql, cmb_mes.Text, cmb_ano.Text, txt_id_usuario.Text, cmb_nome_usuario.Text, Format(dt_falta.Value, "yyyy-MM-dd"), txt_motivo.Text, lbl_status.Text).Execute()
        Rotina_Limpar()
    End Sub

    Private Sub frm_cad_falta_funcionario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Rotina_Carregar()
    End Sub

    Private Sub Rotina_Carregar()

        TB = New ADODB.Recordset
        With TB
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The blank first item lets the combo be left empty. Only rows whose funcionario_ativo
            ' equals "Sim" are added, in name order.
            .Open("Select * from usuario order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If .RecordCount > 0 Then

                .MoveFirst()
                cmb_nome_usuario.Items.Add("")
                While Not .EOF
                    If .Fields("funcionario_ativo").Value = "Sim" Then
                        cmb_nome_usuario.Items.Add(.Fields("nome").Value)

                    End If
                    .MoveNext()
                End While

            End If

            .Close()
        End With
    End Sub

    ''' <summary>
    ''' When no user matches, the previous id stays in txt_id_usuario. Rotina_Salvar repeats the
    ''' lookup, so the saved id does not depend on this handler.
    ''' </summary>
    Private Sub cmb_nome_usuario_LostFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_nome_usuario.LostFocus
        If cmb_nome_usuario.Text <> "" Then
            TB = New ADODB.Recordset
            With TB
                .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                .Open(Comando("Select * from usuario where nome = ?", cmb_nome_usuario.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If .RecordCount > 0 Then
                    txt_id_usuario.Text = .Fields("id_usuario").Value()

                End If

                .Close()
            End With

        End If
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        frm_pesq_falta_funcionario.Show()
    End Sub
End Class
