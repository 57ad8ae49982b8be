''' <summary>
''' Lets the user pick a customer by name, loads its status, observation and billing limit, and
''' writes edits back through a parameterized update. With the automatic-block box checked and a day
''' count entered, saving instead marks customers 'Inativo' when an open receivable is overdue by
''' more than that many days. The form's load fills the name list, and leaving the name box fills
''' the other fields and the id that saving requires. Each database method opens a fresh recordset
''' in the shared TB and closes it before returning. Buttons and the F2, F5 and Esc keys run the
''' same save, clear and close routines.
''' </summary>
Public Class frm_cad_status_cliente

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub
    ''' <summary>
    ''' Hides the day-count controls again, and resets the limit to the same comma-decimal zero that
    ''' txt_limite_LostFocus falls back to.
    ''' </summary>
    Private Sub Rotina_Limpar()
        txt_id_cliente.Text = ""
        cmb_razao_social.Text = ""
        cmb_status.Text = ""
        txt_limite.Text = "0,00"
        txt_observacao.Text = ""
        cmb_razao_social.Focus()
        txt_quantos_dias.Text = ""
        lbl_quantos_dias.Visible = False
        txt_quantos_dias.Visible = False
    End Sub
    ''' <summary>
    ''' Items are appended without clearing the list, so a second call would list every name twice.
    ''' </summary>
    Private Sub Carregar_Cliente()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                cmb_razao_social.Items.Add(TB.Fields("razao_social").Value)

                TB.MoveNext()
            End While
        End If
        TB.Close()

    End Sub
    Private Sub frm_cad_status_cliente_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_status_cliente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Marking the key handled keeps Enter out of the control, and the sent Tab moves focus to
        ' the next control in tab order.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub frm_cad_status_cliente_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Carregar_Cliente()

    End Sub

    Private Sub AdicionarParametro(cmd As ADODB.Command, valor As String)
        ' The parameters are positional and bind to the ? placeholders in the order they are
        ' appended. An empty value would give Len 0, so Math.Max keeps the size at least 1.
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
    End Sub

    ''' <summary>
    ''' Looks up the exact text typed or chosen in the name box and fills the other fields from the
    ''' first matching row.
    ''' </summary>
    Private Sub cmb_razao_social_LostFocus(sender As Object, e As EventArgs) Handles cmb_razao_social.LostFocus

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from cliente where razao_social = ?"
        AdicionarParametro(cmd, cmb_razao_social.Text)
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' If no customer has this name, the id is cleared and the other fields keep whatever they
        ' showed before.
        If TB.RecordCount > 0 Then

            TB.MoveFirst()
            txt_id_cliente.Text = TB.Fields("id_cliente").Value
            cmb_status.Text = TB.Fields("status_cliente").Value
            txt_observacao.Text = TB.Fields("observacao").Value
            ' For example, 1500 becomes "1500.00", with the decimal separator taken from the
            ' current culture.
            txt_limite.Text = Format(TB.Fields("limite_cobranca").Value, "####0.00")
        Else
            txt_id_cliente.Text = ""
        End If
        TB.Close()


    End Sub

    Private Sub txt_limite_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_limite.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        ' A result of 0 from SoNumeros rejects the key, so the character never reaches the box.
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_limite_LostFocus(sender As Object, e As EventArgs) Handles txt_limite.LostFocus
        Dim X As Double
        If IsNumeric(txt_limite.Text) Then
            ' The implicit conversion follows the current culture. Under a comma-decimal culture,
            ' "1500,5" becomes 1500.5 and is shown as "1500,50".
            X = txt_limite.Text
            txt_limite.Text = X.ToString("#0.00")
        Else
            txt_limite.Text = "0,00"
        End If
    End Sub
    ''' <summary>
    ''' Returns True only when the update runs. Any error jumps to err_, and the function then ends
    ''' with the default False, so the caller keeps the form filled.
    ''' </summary>
    Private Function gravar_bd() As Boolean
        On Error GoTo err_
        Dim cmd As New ADODB.Command
        sql = "update cliente set status_cliente = ?, limite_cobranca = ?, observacao = ? where id_cliente = ?"
        Debug.Print(sql)
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        AdicionarParametro(cmd, cmb_status.Text)
        ' The limit goes to the database with a dot decimal, so "1500,50" is sent as "1500.50".
        AdicionarParametro(cmd, Replace(txt_limite.Text, ",", "."))
        AdicionarParametro(cmd, txt_observacao.Text)
        AdicionarParametro(cmd, txt_id_cliente.Text)
        cmd.Execute()
        gravar_bd = True
        On Error GoTo 0
        Exit Function
err_:
        MsgBox("Houve um problema na gravação do registro.Copie a próxima tela e envie para suporte@empresa.example", MsgBoxStyle.Critical, "Erro.")
        MsgBox(sql)
    End Function

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub
    Private Sub Rotina_Salvar()
        ' A non-empty day count with the checkbox marked turns the save into the bulk overdue
        ' pass, and the selected customer's own fields are not written.
        If chk_bloqueio_automatico.Checked And txt_quantos_dias.Text <> "" Then
            Dim vDias As Integer
            ' A day count that is not an integer stops the save before any rows are read.
            If Not Integer.TryParse(txt_quantos_dias.Text, vDias) Then
                MsgBox("Informe a quantidade de dias.", MsgBoxStyle.Critical, "Erro.")
                txt_quantos_dias.Focus()
                Exit Sub
            End If
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from ct_rec where status = 'Aberto'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                While Not TB.EOF

                    vData_Vencimento = TB.Fields("data_vencimento").Value
                    ' The grace days are added to the due date. For example, a due date of 01/03
                    ' plus 10 days gives 11/03, which is before a picker date of 12/03, so that
                    ' customer is set inactive. A customer with several late receivables is
                    ' updated once for each.
                    vData_Vencimento = vData_Vencimento.AddDays(vDias)
                    ' Formatting and reparsing the picker value drops its time part, so only whole
                    ' dates are compared.
                    If vData_Vencimento < CDate(Format(dt_data_hoje.Value, "dd/MM/yyyy")) Then
                        sql = "update cliente set status_cliente = 'Inativo' where id_cliente = '" & TB.Fields("id_cliente").Value & "'"
                        Conexao.Execute(sql)
                    End If

                    TB.MoveNext()
                End While
            End If
            TB.Close()
            Rotina_Limpar()
        Else
            ' Single-customer path. The id comes only from the name lookup, and the form is
            ' cleared only after gravar_bd reports success.
            If txt_id_cliente.Text <> "" Then
                If cmb_status.Text <> "" Then
                    If gravar_bd() Then Rotina_Limpar()
                Else
                    MsgBox("Informe o status do cliente.", MsgBoxStyle.Critical, "Erro.")
                    cmb_status.Focus()
                End If
            Else
                MsgBox("Informe o cliente.", MsgBoxStyle.Critical, "Erro.")
                cmb_razao_social.Focus()
            End If
        End If
    End Sub

    Private Sub chk_bloqueio_automatico_CheckedChanged(sender As Object, e As EventArgs) Handles chk_bloqueio_automatico.CheckedChanged
        ' Unchecking hides the day count but keeps its text. Rotina_Salvar tests the checkbox too,
        ' so that hidden text cannot start the bulk pass.
        If chk_bloqueio_automatico.Checked = True Then
            lbl_quantos_dias.Visible = True
            txt_quantos_dias.Visible = True
            txt_quantos_dias.Focus()
        Else
            lbl_quantos_dias.Visible = False
            txt_quantos_dias.Visible = False
        End If
    End Sub
End Class
