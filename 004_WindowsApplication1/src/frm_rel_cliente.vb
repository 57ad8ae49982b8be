''' <summary>
''' Lets the user pick a first and last client by company name and a report type, then either opens
''' one of three report forms or, for the email-only option, gathers email addresses into a text
''' box. On load, both combo boxes are filled from the cliente table. Rotina_Gerar is reached from
''' the Generate button or F4, and it checks the start combo, then the end combo, then the chosen
''' option. The shared TB recordset and the Conexao connection are opened and closed within each
''' routine.
''' </summary>
Public Class frm_rel_cliente
    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_rel_cliente_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' F4 runs the same routine as the Generate button, so both paths share its validation.
        If e.KeyCode = Keys.F4 Then
            Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub frm_rel_cliente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is swallowed and resent as Tab, so pressing Enter moves focus to the next control
        ' instead of submitting.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    
    Private Sub frm_rel_cliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carregar_Cliente()
    End Sub
    Private Sub Carregar_Cliente()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount accurate before the loop, so the check below
        ' reliably skips an empty table.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Sorting by razao_social gives both combos the same alphabetical list, which the range
        ' query below compares against.
        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_cliente_inicial.Items.Add(TB.Fields("razao_social").Value)
                cmb_cliente_final.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        Rotina_Gerar()
    End Sub
    Private Sub Rotina_Gerar()
        ' Empty code boxes get default bounds before validation, even when validation then fails.
        If txt_cliente_inicial.Text = "" Then txt_cliente_inicial.Text = "000000"
        If txt_cliente_final.Text = "" Then txt_cliente_final.Text = "999999"
        If cmb_cliente_inicial.Text <> "" Then
            If cmb_cliente_final.Text <> "" Then
                If opt_resumo.Checked = True Then
                    frm_rel_clientes_resumo.Show()
                ElseIf opt_completo.Checked = True Then
                    frm_rel_clientes_completo.Show()
                ElseIf opt_nome_email.Checked = True Then
                    frm_rel_clientes_email.Show()
                ElseIf opt_string_email.Checked = True Then
                    'apenas email 
                    vPesquisa0 = ""
                    TB = New ADODB.Recordset
                    TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    Dim cmd As New ADODB.Command
                    cmd.ActiveConnection = Conexao
                    ' Both name bounds are inclusive string comparisons, and the third parameter
                    ' is set to an empty string so that clients with a blank e_mail are left out.
                    cmd.CommandText = "Select * from cliente where razao_social >= ? and razao_social <= ? and e_mail <> ? "
                    ' Each parameter's size is the text length plus one, so a 10-character name is
                    ' declared as 11.
                    cmd.Parameters.Append(cmd.CreateParameter("inicial", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(cmb_cliente_inicial.Text) + 1, cmb_cliente_inicial.Text))
                    cmd.Parameters.Append(cmd.CreateParameter("final", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(cmb_cliente_final.Text) + 1, cmb_cliente_final.Text))
                    cmd.Parameters.Append(cmd.CreateParameter("email", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(vPesquisa0) + 1, vPesquisa0))
                    TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TB.RecordCount > 0 Then
                        TB.MoveFirst()
                        Do While Not TB.EOF
                            ' Each address is added after a semicolon onto whatever the box
                            ' already holds. From an empty box, a@x and b@y give ";a@x;b@y", and
                            ' running again appends more.
                            txt_email.Text = txt_email.Text & ";" & TB.Fields("e_mail").Value
                            TB.MoveNext()
                        Loop
                    End If
                    TB.Close()
                Else
                    ' This branch is reached only when none of the four report options is checked.
                    MsgBox("Escolha uma opção de relatório.", MsgBoxStyle.Critical, "Erro.")
                    opt_resumo.Focus()
                End If

            Else
                MsgBox("Escolha o cliente final para o relatório.", MsgBoxStyle.Critical, "Erro")
                cmb_cliente_final.Focus()
                Exit Sub
            End If
        Else
            MsgBox("Escolha o cliente inicial para o relatório.", MsgBoxStyle.Critical, "Erro")
            cmb_cliente_inicial.Focus()
            Exit Sub
        End If

    End Sub
    
    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub txt_email_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_email.TextChanged

    End Sub
End Class
