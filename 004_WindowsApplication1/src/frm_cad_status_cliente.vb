' Lets the user edit a customer's status, billing limit and notes, and can also set customers to
' Inativo in bulk based on overdue open receivables. On load, the name combo is filled from the
' cliente table. Leaving the combo looks up the typed name and fills the id, status, notes and
' limit, and that id is the key the save uses. Saving goes through Rotina_Salvar, from the button
' or F2. It either runs the overdue batch or calls gravar_bd for the selected customer, then
' clears the form through Rotina_Limpar. The methods share module-level TB, Conexao and sql, and
' each method that opens TB closes it before it ends.
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic

Public Class frm_cad_status_cliente


    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar()
    End Sub

    ''' <summary>
    ''' Resets the form to its empty state. The limit goes back to 0,00 rather than blank so the
    ''' field keeps a numeric value, and the days box is hidden while the checkbox keeps its state.
    ''' </summary>
    Private Sub Rotina_Limpar()
        txt_id_cliente.Text = vbNullString
        cmb_razao_social.Text = vbNullString
        cmb_status.Text = vbNullString
        txt_limite.Text = "0,00"
        txt_observacao.Text = vbNullString
        cmb_razao_social.Focus()
        txt_quantos_dias.Text = vbNullString
        lbl_quantos_dias.Visible = False
        txt_quantos_dias.Visible = False
    End Sub

    Private Sub Carregar_Cliente()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' Appends every customer name in alphabetical order without clearing the list first; only
        ' Load calls this, so names are not added twice.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_razao_social.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub frm_cad_status_cliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then        '  ação do botão salvar
            Call Rotina_Salvar()

        ElseIf e.KeyCode = Keys.F5 Then      '  ação do botão limpar
            Call Rotina_Limpar()

        ElseIf e.KeyCode = Keys.Escape Then      '  ação do botão sair
            Me.Close()

        End If
    End Sub

    Private Sub frm_cad_status_cliente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and replaced by a Tab, so pressing Enter moves focus to the next
        ' field.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_status_cliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call Carregar_Cliente()
    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so the text can sit inside a quoted SQL literal:
    ''' O'Brien becomes O''Brien and a\b becomes a\\b.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    Private Sub cmb_razao_social_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_razao_social.LostFocus
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cliente where razao_social = '" & Texto_Sql(cmb_razao_social.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' If no customer has this exact name, the id is cleared and the other fields keep their
        ' previous values.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            txt_id_cliente.Text = TB.Fields("id_cliente").Value
            cmb_status.Text = TB.Fields("status_cliente").Value
            txt_observacao.Text = TB.Fields("observacao").Value
            txt_limite.Text = Format(TB.Fields("limite_cobranca").Value, "####0.00")
        Else
            txt_id_cliente.Text = vbNullString
        End If
        TB.Close()

    End Sub

    Private Sub txt_limite_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_limite.KeyPress
        Dim vc_res As Short
        vc_res = Asc(e.KeyChar)
        vc_res = SoNumeros(vc_res)
        ' The keystroke is discarded whenever SoNumeros returns 0 for its character code.
        If vc_res = 0 Then e.Handled = True
    End Sub

    Private Sub txt_limite_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_limite.LostFocus
        ' Normalises the limit to two decimals, so 12,5 becomes 12,50 where comma is the decimal
        ' separator, matching the 0,00 default; any non-numeric text resets it to 0,00.
        If IsNumeric(txt_limite.Text) Then
            Dim vn_valor As Double = txt_limite.Text
            txt_limite.Text = vn_valor.ToString("#0.00")
        Else
            Me.txt_limite.Text = "0,00"
        End If
    End Sub

    Private Function gravar_bd() As Boolean

        On Error GoTo TrataErro

        ' The limit's comma is turned into a dot for the SQL text, so 12,50 is sent as '12.50';
        ' every value, the id included, is written as quoted text.
        sql = "update cliente set status_cliente = '" & Texto_Sql(cmb_status.Text) & "', limite_cobranca = '" & Texto_Sql(Replace(txt_limite.Text, ",", ".")) & "', observacao = '" & Texto_Sql(txt_observacao.Text) & "' where id_cliente = '" & Texto_Sql(txt_id_cliente.Text) & "'"
        Debug.Print(sql)
        Conexao.Execute(sql)
        gravar_bd = True

        On Error GoTo 0
        Exit Function
' Any failure lands here, shows an error box and then the statement, and leaves the result False,
' so Rotina_Salvar keeps the form filled.
TrataErro:
        MsgBox("Houve um problema na gravação do registro.Copie a próxima tela e envie para suporte@sistemas.example", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Erro.")
        MsgBox(sql)
    End Function

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Call Rotina_Salvar()

    End Sub

    Private Sub Rotina_Salvar()

        ' Text in the days box runs the batch only with the checkbox marked, and the
        ' selected customer's edits are not saved on that run.
        If chk_bloqueio_automatico.Checked AndAlso Not txt_quantos_dias.Text = vbNullString Then
            Dim vDias As Integer
            ' A non-integer entry stops the run before any customer is changed.
            If Not Integer.TryParse(txt_quantos_dias.Text, vDias) Then
                MsgBox("Informe a quantidade de dias.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Erro.")
                txt_quantos_dias.Focus()
                Exit Sub
            End If
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from ct_rec where status = 'Aberto'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While Not TB.EOF()
                    vData_Vencimento = TB.Fields("data_vencimento").Value
                    vData_Vencimento = vData_Vencimento.AddDays(vDias)
                    ' Each open receivable's due date plus the given days is compared with the
                    ' date in dt_data_hoje with its time dropped. With 10 days, a bill due 15 days
                    ' earlier gives a date 5 days before it, so its customer is set Inativo, while
                    ' a bill due 5 days earlier is left alone.
                    If vData_Vencimento < CDate(Format(dt_data_hoje.Value, "dd/MM/yyyy")) Then
                        ' A customer with several overdue bills is updated once per bill, with the
                        ' same result each time.
                        sql = "update cliente set status_cliente = 'Inativo' where id_cliente = '" & TB.Fields("id_cliente").Value & "'"
                        Conexao.Execute(sql)
                    End If
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
            Rotina_Limpar()

        ElseIf Not txt_id_cliente.Text = vbNullString Then
            ' A single customer is saved only after the name lookup has filled the id and a status
            ' is chosen; the form is cleared only when gravar_bd succeeds.
            If Not cmb_status.Text = vbNullString Then
                If gravar_bd() Then Rotina_Limpar()
            Else
                MsgBox("Informe o status do cliente.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Erro.")
                cmb_status.Focus()
            End If
        Else
            MsgBox("Informe o cliente.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Erro.")
            cmb_razao_social.Focus()
        End If

    End Sub

    Private Sub chk_bloqueio_automatico_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_bloqueio_automatico.CheckedChanged
        ' Unchecking hides the days box but keeps its text, which the batch check then ignores
        ' because it also requires the checkbox.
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
