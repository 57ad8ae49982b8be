''' <summary>
''' A Windows Forms entry screen that records rows in the saida_funcionario table (user, service and
''' sale codes, amount, comment, type, km readings and reason) and can update or delete them by
''' id_interno. Every query goes through NovoComando, which binds the given values in order to the
''' "?" placeholders on the shared Conexao connection. Each lookup reuses the shared TB recordset
''' and closes it before returning. Load must run first: it reads the company row into the shared
''' vMedida_Dc, vMedida_Fc, vValor_Combustivel and vAditivo_Consumo values, which the type-of-exit
''' handler and the km calculation later use to fill the amount.
''' </summary>
Public Class frm_cad_saida_funcionario

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds a parameterised command whose values bind to the "?" markers by position, so callers
    ''' must pass them in the same order as the markers. Each value is sent as input text sized to
    ''' its own length. The Math.Max keeps the size at 1 or more, so an empty string still gets a
    ''' valid size.
    ''' </summary>
    Private Function NovoComando(ByVal textoSql As String, ByVal ParamArray valores() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = textoSql
        For Each valor As Object In valores
            cmd.Parameters.Append(cmd.CreateParameter(, ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(CStr(valor))), CStr(valor)))
        Next
        Return cmd
    End Function

    Private Sub txt_id_usuario_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_usuario.LostFocus
        If txt_id_usuario.Text <> "" Then
            ' A client-side cursor makes RecordCount return the real row count, which the tests
            ' below depend on.
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(NovoComando("Select * from usuario where id_usuario = ?", txt_id_usuario.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' When the code exists, the name is copied from the first matching row. When it does
            ' not, focus goes back to the code box so it can be corrected.
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_nome.Text = TB.Fields("nome").Value
            Else
                MsgBox("Registro não encontrado.", vbInformation, "Informação.")
                txt_id_usuario.Focus()
            End If
            TB.Close()
        End If
    End Sub

    Private Sub txt_id_atendimento_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_atendimento.LostFocus
        If txt_id_atendimento.Text <> "" Then
            ' Pads the code with zeros to six characters, so "42" becomes "000042" before the
            ' lookup. Longer input is kept as typed.
            txt_id_atendimento.Text = txt_id_atendimento.Text.PadLeft(6, "0"c)
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(NovoComando("Select * from atendimento where id_atendimento = ?", txt_id_atendimento.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount = 0 Then
                MsgBox("Registro de atendimento não encontrado.", vbInformation, "Informação.")
            End If
            TB.Close()
        End If
    End Sub

    Private Sub txt_id_venda_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_venda.LostFocus
        If txt_id_venda.Text <> "" Then
            ' Pads the sale code to nine characters, so "123" becomes "000000123".
            txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0"c)
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(NovoComando("Select * from venda_a where id_venda = ?", txt_id_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount = 0 Then
                MsgBox("Registro de venda não encontrado.", vbInformation, "Informação")
                txt_id_venda.Focus()
            End If
            TB.Close()
        End If
    End Sub

    Private Sub txt_valor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor.KeyPress
        ' SoNumeros filters the key; a zero result marks the key as handled, so the character
        ' never reaches the box.
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_valor_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor.LostFocus
        If txt_valor.Text <> "" Then
            Dim xValor As Double
            ' Parses the typed amount with the current culture and rewrites it with two decimals,
            ' so 12.5 is shown as 12.50 (with the culture's separator). An empty box is reset to
            ' zero instead.
            xValor = CDbl(txt_valor.Text)
            txt_valor.Text = xValor.ToString("#0.00")
        Else
            txt_valor.Text = "0,00"

        End If
    End Sub

    Private Sub frm_cad_saida_funcionario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            ' F2 runs the same field checks as the save button.
            Call bt_salvar_Click(bt_salvar, EventArgs.Empty)
        ElseIf e.KeyCode = Keys.F3 Then
            ' F3 deletes the loaded record, F4 opens the user search inside the main MDI window,
            ' F5 clears the form and Escape closes it.
            Call Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then
            frm_pesq_usuario.MdiParent = frm_menu
            frm_pesq_usuario.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Limpar_Formulario_Saida_Funcionario()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_saida_funcionario_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and replaced by a Tab, so pressing Enter moves focus to the next
        ' field.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_saida_funcionario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clears the form first, then loads the company row chosen on the menu form.
        Call Limpar_Formulario_Saida_Funcionario()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(NovoComando("Select * from empresa where id_empresa = ?", frm_menu.TXT_ID_EMPRESA.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The five values are kept in shared variables for the amount calculations. If no company
        ' row matches, they keep whatever they held before.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            vMedia_Consumo = TB.Fields("media_consumo").Value
            vValor_Combustivel = TB.Fields("valor_combustivel").Value
            vAditivo_Consumo = TB.Fields("aditivo_consumo").Value
            vMedida_Dc = TB.Fields("medida_dc").Value
            vMedida_Fc = TB.Fields("medida_fc").Value
        End If
        TB.Close()
    End Sub

    Private Sub Limpar_Formulario_Saida_Funcionario()
        dt_data_emissao.Value = Now
        txt_id_usuario.Text = ""
        txt_nome.Text = ""
        txt_id_atendimento.Text = ""
        txt_id_venda.Text = ""
        txt_valor.Text = "0,00"
        txt_comentario.Text = ""
        cmb_tipo_saida.Text = ""
        txt_km_inicial.Text = "0,00"
        txt_km_final.Text = "0,00"
        cmb_motivo.Text = ""
        ' The km fields stay disabled until "Km" is chosen as the type of exit.
        txt_km_inicial.Enabled = False
        txt_km_final.Enabled = False

    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click

        ' Checks run in a fixed order: comment of at least 30 characters, type, user, service
        ' code, amount above zero, then reason. The first check that fails shows its message,
        ' moves focus to that field and stops the save.
        If Len(txt_comentario.Text) < 30 Then
            MsgBox("Informe o motivo da saida em pelo menos 30 caracteres", vbInformation, "Informação.")
            txt_comentario.Focus()

        Else
            If (cmb_tipo_saida.Text <> "") Then
                If (txt_id_usuario.Text <> "") Then
                    If (txt_id_atendimento.Text <> "") Then
                        If CDbl(txt_valor.Text) > 0 Then
                            If (cmb_motivo.Text <> "") Then
                                If (cmb_motivo.Text = "Problema" And txt_comentario.Text = "") Then
                                    MsgBox("Informe o problema ocorrido", vbInformation, "Informação.")
                                Else
                                    If txt_id_atendimento.Text = "" Then
                                        txt_id_atendimento.Text = "000000"
                                    End If
                                    If txt_id_venda.Text = "" Then
                                        txt_id_venda.Text = "000000000"
                                    End If

                                    Call Rotina_Salvar()


                                End If
                            Else
                                MsgBox("Informe o motivo da saída", vbInformation, "Informação.")
                                cmb_motivo.Focus()
                            End If

                        Else
                            MsgBox("Informe um valor maior que 0,00 ( zero ) para esta saída.", vbInformation, "Informação.")
                            txt_valor.Focus()
                        End If

                    Else

                        MsgBox("Informe o código de atendimento relativo a saída.", vbInformation, "Informação.")
                        txt_id_atendimento.Focus()


                    End If
                Else
                    MsgBox("Informe o codigo de usuário.", vbInformation, "Informaçã.")
                    txt_id_usuario.Focus()
                End If
            Else
                MsgBox("Informe o tipo de saída.", vbInformation, "Informação.")
                cmb_tipo_saida.Focus()
            End If
        End If
    End Sub


    Private Sub Rotina_Salvar()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(NovoComando("Select * from saida_funcionario where id_usuario = ? and data_emissao = ?", txt_id_usuario.Text, Format(dt_data_emissao.Value, "yyyy/MM/dd")), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Counts this user's rows for the chosen date. With three or more already stored, the save
        ' is refused, so at most three rows per user per day get through here.
        If TB.RecordCount > 2 Then
            TB.Close()
            MsgBox("Limite de lançamento diário esgotado.", vbInformation, "Informação.")
            Exit Sub
        Else
            TB.Close()

            ' The 12 columns take 11 placeholders plus the literal 'Nao' for pago, and the 11
            ' values below must keep that column order.
            sql = "insert into saida_funcionario (data_emissao,id_usuario,nome,id_atendimento,id_venda,valor,comentario,pago,tipo_saida,km_inicial,km_final,motivo_saida) value " & _
            "(?, ?,?,?,?,?,?,'Nao', ?,?,?,?)"
            NovoComando(sql, _
                Format(dt_data_emissao.Value, "yyyy-MM-dd"), _
                txt_id_usuario.Text, _
                txt_nome.Text, _
                txt_id_atendimento.Text, _
                txt_id_venda.Text, _
                Replace(txt_valor.Text, ",", "."), _
                txt_comentario.Text, _
                cmb_tipo_saida.Text, _
                txt_km_inicial.Text, _
                txt_km_final.Text, _
                cmb_motivo.Text).Execute()
            ' After a successful insert the form is reset and focus returns to the user code for
            ' the next entry.
            Call Limpar_Formulario_Saida_Funcionario()
            txt_id_usuario.Focus()


        End If

    End Sub

    Private Sub Rotina_Alterar()
        ' Updates the record identified by id_interno. The eight placeholders match the eight
        ' values below, position by position, and both valor markers get the same converted
        ' amount.
        sql = "update saida_funcionario set " & _
              "valor = ?, " & _
              "tipo_saida = ?, " & _
              "km_inicial = ?, " & _
              "km_final = ?, " & _
              "valor = ?, " & _
              "motivo_saida = ?," & _
              "comentario = ? " & _
              "where id_interno = ?"
        NovoComando(sql, _
            Replace(txt_valor.Text, ",", "."), _
            cmb_tipo_saida.Text, _
            txt_km_inicial.Text, _
            txt_km_final.Text, _
            Replace(txt_valor.Text, ",", "."), _
            cmb_motivo.Text, _
            txt_comentario.Text, _
            txt_id_interno.Text).Execute()
    End Sub

    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        Call Rotina_Excluir()
    End Sub

    Private Sub Rotina_Excluir()
        ' Runs only when a record is loaded in txt_id_interno. Answering No just clears the form.
        If txt_id_interno.Text <> "" Then
            vPergunta = MsgBox("Deseja realmente excluir?", vbYesNo + vbInformation, "Informação.")
            If vPergunta = vbNo Then
                Call Limpar_Formulario_Saida_Funcionario()
                txt_id_usuario.Focus()
            Else
                ' CInt followed by CStr normalises the id, so "007" is sent as "7".
                NovoComando("Delete from saida_funcionario where id_interno = ?", CStr(CInt(txt_id_interno.Text))).Execute()
            End If
        End If
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        frm_pesq_saida_funcionario.MdiParent = frm_menu
        frm_pesq_saida_funcionario.Show()
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        frm_cad_atendimento_pesq.MdiParent = frm_menu
        frm_cad_atendimento_pesq.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Stores this form's name in a shared variable before the sales search opens.
        vNome_Formulario = "frm_cad_saida_funcionario"
        frm_cad_vendas_pesq.MdiParent = frm_menu
        frm_cad_vendas_pesq.Show()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Call Limpar_Formulario_Saida_Funcionario()
    End Sub

    Private Sub cmb_tipo_saida_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_tipo_saida.LostFocus
        ' "Km" resets both readings to 0, enables them and moves focus to the first one. The
        ' amount is then computed by Efetuar_Soma when the final reading loses focus.
        If cmb_tipo_saida.Text = "Km" Then
            txt_km_inicial.Text = "0"
            txt_km_final.Text = "0"
            txt_km_inicial.Enabled = True
            txt_km_final.Enabled = True
            txt_km_inicial.Focus()
        Else
            If cmb_tipo_saida.Text = "Dentro Cidade" Then
                ' The fixed types take their amount from the company's in-town or out-of-town
                ' value loaded in Load. Any other text only shows a warning and leaves the amount
                ' unchanged.
                txt_valor.Text = Format(vMedida_Dc, "#0.00")
            Else
                If cmb_tipo_saida.Text = "Fora Cidade" Then
                    txt_valor.Text = Format(vMedida_Fc, "#0.00")
                Else
                    MsgBox("Escolha uma alternativa válida.", vbInformation, "Informação.")
                End If
            End If
            ' For every type other than "Km", the km fields are disabled again.
            txt_km_inicial.Enabled = False
            txt_km_final.Enabled = False
        End If
    End Sub

    Private Sub cmb_tipo_saida_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_tipo_saida.SelectedIndexChanged

    End Sub

    Private Sub txt_valor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_valor.TextChanged

    End Sub

    Private Sub txt_km_inicial_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_km_inicial.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_km_final_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_km_final.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_km_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_km_final.LostFocus
        ' Recomputes the amount each time the final reading loses focus.
        Call Efetuar_Soma()
    End Sub

    Private Sub Efetuar_Soma()
        ' Both readings must be present and above zero, or the amount is left as it was.
        If txt_km_inicial.Text <> "" AndAlso CInt(txt_km_inicial.Text) > 0 Then
            If txt_km_final.Text <> "" AndAlso CInt(txt_km_final.Text) > 0 Then
                ' The amount is the distance divided by 10, times the fuel price, times the
                ' additive factor. For example, readings 1000 and 1150 give 150 / 10 = 15, and
                ' with a price of 5.5 and a factor of 1.2 the result is 99, shown as 99.00 with
                ' two decimals.
                txt_valor.Text = Format(((CInt(txt_km_final.Text) - CInt(txt_km_inicial.Text)) / 10) * vValor_Combustivel * vAditivo_Consumo, "#0.00")
            End If
        End If
    End Sub

    Private Sub txt_id_atendimento_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_id_atendimento.TextChanged

    End Sub
End Class
