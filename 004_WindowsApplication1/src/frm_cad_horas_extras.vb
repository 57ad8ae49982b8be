''' <summary>
''' Records one employee's monthly overtime: month, year, the 50% and 100% times and their values.
''' Load clears the fields and fills the name list with active users. Leaving the name box looks up
''' the matching id. F2 or the save button runs Rotina_Salvar, which checks the fields in order and
''' only then lets Gravar_BD insert a row with status "Aberto" and clear the form. A blank custom
''' format on each time picker marks it as not yet chosen: limpar_form sets it, the ValueChanged
''' handlers replace it, and Rotina_Salvar tests for it, so these three must stay in step.
''' </summary>
Public Class frm_cad_horas_extras

    Private Sub frm_cad_horas_extras_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()

        ElseIf e.KeyCode = Keys.F4 Then
            ' F4 opens the search form as an MDI child of frm_menu, while bt_pesquisar_Click shows
            ' it without setting a parent.
            frm_pesq_horas_extras.MdiParent = frm_menu
            frm_pesq_horas_extras.Show()

        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()

        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_horas_extras_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' Marking Enter handled stops it reaching the control, and the Tab that is sent in its
            ' place moves focus to the next field.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub txt_valor_50_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_50.KeyPress
        Dim tecla As Short = Asc(e.KeyChar)
        tecla = SoNumeros(tecla)
        ' A key that SoNumeros maps to 0 is swallowed, so only keys it lets through reach the box.
        If tecla = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_valor_100_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_100.KeyPress
        Dim tecla As Short = Asc(e.KeyChar)
        tecla = SoNumeros(tecla)
        If tecla = 0 Then
            e.Handled = True
        End If
    End Sub


    Private Sub txt_valor_50_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor_50.LostFocus
        If txt_valor_50.Text <> "" Then
            Dim valor As Double
            ' The TryParse result is ignored, so unparseable text leaves valor at 0 and shows as
            ' zero. Parsing and formatting follow the current culture, so with a comma decimal
            ' separator "12,5" becomes "12,50".
            Double.TryParse(txt_valor_50.Text, valor)
            txt_valor_50.Text = valor.ToString("#0.00")
        Else
            ' An emptied box becomes "0,00", which Rotina_Salvar still rejects as not greater than
            ' zero.
            txt_valor_50.Text = "0,00"
        End If

    End Sub


    Private Sub txt_valor_100_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor_100.LostFocus
        If txt_valor_100.Text <> "" Then
            Dim valor As Double
            Double.TryParse(txt_valor_100.Text, valor)
            txt_valor_100.Text = valor.ToString("#0.00")
        Else
            txt_valor_100.Text = "0,00"
        End If
    End Sub


    Private Sub cmb_nome_usuario_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_nome_usuario.LostFocus
        If cmb_nome_usuario.Text = "" Then
            Exit Sub
        End If
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from usuario where nome = ?"
        ' The name is passed as a parameter rather than joined into the SQL text.
        cmd.Parameters.Append(cmd.CreateParameter("nome", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(cmb_nome_usuario.Text)), cmb_nome_usuario.Text))
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The client-side cursor makes RecordCount a real count. When names repeat, the first
        ' returned row supplies the id, and on no match the id box keeps whatever it already held.
        If TB.RecordCount > 0 Then
            txt_id_usuario.Text = TB.Fields("id_usuario").Value
        Else
            MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
        End If
        TB.Close()
    End Sub


    Private Sub dt_hora_50_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dt_hora_50.ValueChanged
        ' The first change replaces the blank format with HH:mm, which both shows the time and
        ' tells Rotina_Salvar that a time was picked.
        dt_hora_50.CustomFormat = "HH:mm"
    End Sub

    Private Sub dt_hora_100_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dt_hora_100.ValueChanged
        dt_hora_100.CustomFormat = "HH:mm"
    End Sub

    Private Sub btn_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub
    Private Sub Rotina_Limpar()
        limpar_form()
        cmb_mes.Focus()
        ' Both buttons are re-enabled so the form is ready for a fresh entry whatever state it was
        ' in.
        btn_salvar.Enabled = True
        btn_sair.Enabled = True
    End Sub

    Private Sub limpar_form()
        cmb_mes.Text = ""
        cmb_ano.Text = ""
        txt_id_usuario.Text = ""
        cmb_nome_usuario.Text = ""
        dt_hora_50.Format = DateTimePickerFormat.Custom
        ' A blank custom format hides the time until one is picked, and Rotina_Salvar refuses a
        ' picker that is still blank.
        dt_hora_50.CustomFormat = " "
        dt_hora_100.Format = DateTimePickerFormat.Custom
        dt_hora_100.CustomFormat = " "
        txt_valor_50.Text = ""
        txt_valor_100.Text = ""
        lbl_status.Text = ""
    End Sub

    Private Sub frm_cad_horas_extras_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The fields are cleared first so the pickers start with the blank format, then names are
        ' loaded. Carregar_Funcionario appends without clearing the list, so it runs only here.
        limpar_form()
        Carregar_Funcionario()
        cmb_mes.Focus()
    End Sub
    Private Sub Carregar_Funcionario()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                ' AndAlso tests for a null flag first, so a null is never compared with "Sim".
                If Not IsDBNull(TB.Fields("funcionario_ativo").Value) AndAlso TB.Fields("funcionario_ativo").Value = "Sim" Then
                    cmb_nome_usuario.Items.Add(TB.Fields("nome").Value)
                End If
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub btn_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_salvar.Click
        Rotina_Salvar()

    End Sub
    ''' <summary>
    ''' Checks run top to bottom, and the first failing field gets a message and focus, so nothing
    ''' is saved until every check passes.
    ''' </summary>
    Private Sub Rotina_Salvar()
        If cmb_mes.Text = "" Then
            MsgBox("Selecione o mês", MsgBoxStyle.Information, "Informação.")
            cmb_mes.Focus()
        ElseIf cmb_ano.Text = "" Then
            MsgBox("Selecione o ano", MsgBoxStyle.Information, "Informação.")
            cmb_ano.Focus()
        ElseIf cmb_nome_usuario.Text = "" Then
            MsgBox("Informe o nome do funcionário", MsgBoxStyle.Information, "Informação")
            cmb_nome_usuario.Focus()
        ElseIf dt_hora_50.CustomFormat = " " Then
            MsgBox("Informe a hora 50%.", MsgBoxStyle.Information, "Informação.")
            dt_hora_50.Focus()
        ElseIf dt_hora_100.CustomFormat = " " Then
            MsgBox("Informe a hora 100%.", MsgBoxStyle.Information, "Informação.")
            dt_hora_100.Focus()
        ElseIf txt_valor_50.Text = "" OrElse txt_valor_50.Text <= 0 Then
            MsgBox("Informe valor maior que 0,00 ( zero ).", MsgBoxStyle.Information, "Informação.")
            txt_valor_50.Focus()
        ElseIf txt_valor_100.Text = "" OrElse txt_valor_100.Text <= 0 Then
            MsgBox("Informe valor maior que 0,00 ( zero ).", MsgBoxStyle.Information, "Informação.")
            txt_valor_100.Focus()
        Else
            Gravar_BD()
        End If
    End Sub

    Private Sub Gravar_BD()
        ' The status is put in the label before the values are collected, so "Aberto" is saved in
        ' the status column; limpar_form then blanks it.
        lbl_status.Text = "Aberto"
        sql = "insert into horas_extras(mes,ano,id_usuario,nome,hora_50,valor_50,hora_100,valor_100,status) values (?,?,?,?,?,?,?,?,?)"
        Debug.Print(sql)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        ' The nine values follow the column order of the insert and all go as text. Times are
        ' taken from each picker's Value as HH:mm:ss, dropping the date, and decimal commas become
        ' dots, so "12,50" is stored as "12.50".
        For Each valor As String In New String() {cmb_mes.Text, cmb_ano.Text, txt_id_usuario.Text, cmb_nome_usuario.Text, Format(dt_hora_50.Value, "HH:mm:ss"), Replace(txt_valor_50.Text, ",", "."), Format(dt_hora_100.Value, "HH:mm:ss"), Replace(txt_valor_100.Text, ",", "."), lbl_status.Text}
            ' Math.Max keeps the declared size at least 1, so an empty value such as a missing id
            ' still gets a usable parameter size.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        cmd.Execute()
        limpar_form()
        cmb_nome_usuario.Focus()
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        frm_pesq_horas_extras.Show()
    End Sub
End Class
