' Drives the customer form's behaviour as each field loses focus. State lists are bound to the UF
' combos, a chosen UF fills its city combo from the bacen table, and names typed into the city,
' payment, condition and carrier combos are turned into codes in nearby text boxes. Each database
' lookup puts a new recordset in the form-level TB on the shared Conexao, opens it with a
' client-side cursor so RecordCount is known, and closes it before the handler returns. Leaving
' txt_id_cliente loads a matching record or clears the form, and Rotina_Salvar checks the required
' fields, gives a new record the next six-digit id and then inserts or updates it.
Partial Public Class frm_cad_cliente
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Backslashes are doubled first and then single quotes, so a value can sit inside a quoted SQL
    ''' literal: O'Brien becomes O''Brien and a\b becomes a\\b. Every value this file joins into an
    ''' SQL string goes through here.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Non-numeric text is reported and cleared, and any other non-empty text goes through CDbl. Both
    ''' CDbl and "#0.00" follow the current culture. Under a comma-decimal culture, "1234,5" becomes
    ''' "1234,50".
    ''' </summary>
    Private Sub txt_outras_rendas_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_outras_rendas.LostFocus
        If txt_outras_rendas.Text <> "" AndAlso Not IsNumeric(txt_outras_rendas.Text) Then
            MsgBox("Dado inválido", vbCritical + vbOKOnly, "Erro.")
            txt_outras_rendas.Text = ""
        End If
        If txt_outras_rendas.Text <> "" Then
            Dim IndiceString As Double = CDbl(txt_outras_rendas.Text)
            txt_outras_rendas.Text = IndiceString.ToString("#0.00")
        Else
            ' This literal does not follow the culture, unlike the "#0.00" branch, so an empty or
            ' rejected entry always shows "0,00".
            txt_outras_rendas.Text = "0,00"
        End If
        ' After leaving this field, focus moves to the delivery address on TabPage4, so the tab
        ' has to be selected before Focus is called.
        tab_dados.SelectedTab = TabPage4
        txt_endereco_entrega.Focus()
    End Sub

    ''' <summary>
    ''' The state shown before is chosen again after Atualizar_Pais rebinds the state list.
    ''' </summary>
    Private Sub cmb_pais_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_pais.LostFocus
        If cmb_pais.Text <> "" Then
            Dim uf_atual As String = cmb_uf.Text
            Atualizar_Pais()
            If uf_atual <> "" Then cmb_uf.Text = uf_atual
        End If
    End Sub

    ''' <summary>
    ''' Any non-empty country the user types is replaced with "Brasil", and the fixed code 1058 goes
    ''' into lbl_codigo_pais. The state list is then rebound, which is why cmb_pais_LostFocus saves
    ''' cmb_uf.Text first.
    ''' </summary>
    Private Sub Atualizar_Pais()
        cmb_pais.Text = "Brasil"
        lbl_codigo_pais.Text = "1058"
        Carregar_Estado()
    End Sub

    ''' <summary>
    ''' The VB bound 26 gives 27 slots, indices 0 to 26. Binding the array as DataSource puts SP
    ''' first, so SP is what a new binding shows selected.
    ''' </summary>
    Private Sub Carregar_Estado()
        Dim vetor_estado(26) As String
        vetor_estado(0) = "SP"
        vetor_estado(1) = "AC"
        vetor_estado(2) = "AL"
        vetor_estado(3) = "AM"
        vetor_estado(4) = "BA"
        vetor_estado(5) = "CE"
        vetor_estado(6) = "DF"
        vetor_estado(7) = "ES"
        vetor_estado(8) = "GO"
        vetor_estado(9) = "MA"
        vetor_estado(10) = "MT"
        vetor_estado(11) = "MS"
        vetor_estado(12) = "MG"
        vetor_estado(13) = "PA"
        vetor_estado(14) = "PR"
        vetor_estado(15) = "PE"
        vetor_estado(16) = "PI"
        vetor_estado(17) = "RJ"
        vetor_estado(18) = "RN"
        vetor_estado(19) = "RS"
        vetor_estado(20) = "RO"
        vetor_estado(21) = "RR"
        vetor_estado(22) = "SC"
        vetor_estado(23) = "SE"
        vetor_estado(24) = "TO"
        vetor_estado(25) = "AP"
        vetor_estado(26) = "PB"
        cmb_uf.DataSource = vetor_estado
    End Sub
    ''' <summary>
    ''' Same 27-entry list as Carregar_Estado, bound to the billing UF combo. A change to the list
    ''' has to be made in all three loaders.
    ''' </summary>
    Private Sub Carregar_Estado_Cobranca()
        Dim vetor_estado(26) As String
        vetor_estado(0) = "SP"
        vetor_estado(1) = "AC"
        vetor_estado(2) = "AL"
        vetor_estado(3) = "AM"
        vetor_estado(4) = "BA"
        vetor_estado(5) = "CE"
        vetor_estado(6) = "DF"
        vetor_estado(7) = "ES"
        vetor_estado(8) = "GO"
        vetor_estado(9) = "MA"
        vetor_estado(10) = "MT"
        vetor_estado(11) = "MS"
        vetor_estado(12) = "MG"
        vetor_estado(13) = "PA"
        vetor_estado(14) = "PR"
        vetor_estado(15) = "PE"
        vetor_estado(16) = "PI"
        vetor_estado(17) = "RJ"
        vetor_estado(18) = "RN"
        vetor_estado(19) = "RS"
        vetor_estado(20) = "RO"
        vetor_estado(21) = "RR"
        vetor_estado(22) = "SC"
        vetor_estado(23) = "SE"
        vetor_estado(24) = "TO"
        vetor_estado(25) = "AP"
        vetor_estado(26) = "PB"
        cmb_uf_cobranca.DataSource = vetor_estado
    End Sub

    ''' <summary>
    ''' Same 27-entry list again, bound to the professional-address UF combo.
    ''' </summary>
    Private Sub Carregar_Estado_Profissional()
        Dim vetor_estado(26) As String
        vetor_estado(0) = "SP"
        vetor_estado(1) = "AC"
        vetor_estado(2) = "AL"
        vetor_estado(3) = "AM"
        vetor_estado(4) = "BA"
        vetor_estado(5) = "CE"
        vetor_estado(6) = "DF"
        vetor_estado(7) = "ES"
        vetor_estado(8) = "GO"
        vetor_estado(9) = "MA"
        vetor_estado(10) = "MT"
        vetor_estado(11) = "MS"
        vetor_estado(12) = "MG"
        vetor_estado(13) = "PA"
        vetor_estado(14) = "PR"
        vetor_estado(15) = "PE"
        vetor_estado(16) = "PI"
        vetor_estado(17) = "RJ"
        vetor_estado(18) = "RN"
        vetor_estado(19) = "RS"
        vetor_estado(20) = "RO"
        vetor_estado(21) = "RR"
        vetor_estado(22) = "SC"
        vetor_estado(23) = "SE"
        vetor_estado(24) = "TO"
        vetor_estado(25) = "AP"
        vetor_estado(26) = "PB"
        cmb_uf_profissional.DataSource = vetor_estado
    End Sub


    Private Sub cmb_uf_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_uf.LostFocus
        ' The city list is cleared before the query, so a UF with no bacen rows leaves the combo
        ' empty and not holding the previous state's cities.
        cmb_cidade.Items.Clear()
        ' The text is uppercased before it is used in the query or compared below, so typing "sp"
        ' gives "SP", finds SP rows and sets lbl_codigo_uf to "35".
        cmb_uf.Text = UCase(cmb_uf.Text)
        ' Cleared up front so a UF that matches no rows leaves no code from an earlier choice.
        lbl_codigo_uf.Text = ""
        TB = New ADODB.RecordsetClass
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from bacen where uf = '" & Texto_Sql(cmb_uf.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' RecordCount can be trusted here because of the client-side cursor set just above.
        If TB.RecordCount > 0 Then
            Do While TB.EOF = False

                ' This is set inside the loop, so lbl_codigo_uf stays empty when bacen has no
                ' row for the UF, as it does for a UF not listed below.
                If cmb_uf.Text = "AC" Then
                    lbl_codigo_uf.Text = "12"
                ElseIf cmb_uf.Text = "AL" Then
                    lbl_codigo_uf.Text = "27"
                ElseIf cmb_uf.Text = "AM" Then
                    lbl_codigo_uf.Text = "13"
                ElseIf cmb_uf.Text = "AP" Then
                    lbl_codigo_uf.Text = "16"
                ElseIf cmb_uf.Text = "BA" Then
                    lbl_codigo_uf.Text = "29"
                ElseIf cmb_uf.Text = "CE" Then
                    lbl_codigo_uf.Text = "23"
                ElseIf cmb_uf.Text = "DF" Then
                    lbl_codigo_uf.Text = "53"
                ElseIf cmb_uf.Text = "ES" Then
                    lbl_codigo_uf.Text = "32"
                ElseIf cmb_uf.Text = "GO" Then
                    lbl_codigo_uf.Text = "52"
                ElseIf cmb_uf.Text = "MA" Then
                    lbl_codigo_uf.Text = "21"
                ElseIf cmb_uf.Text = "MG" Then
                    lbl_codigo_uf.Text = "31"
                ElseIf cmb_uf.Text = "MS" Then
                    lbl_codigo_uf.Text = "50"
                ElseIf cmb_uf.Text = "MT" Then
                    lbl_codigo_uf.Text = "51"
                ElseIf cmb_uf.Text = "PA" Then
                    lbl_codigo_uf.Text = "15"
                ElseIf cmb_uf.Text = "PB" Then
                    lbl_codigo_uf.Text = "25"
                ElseIf cmb_uf.Text = "PE" Then
                    lbl_codigo_uf.Text = "26"
                ElseIf cmb_uf.Text = "PI" Then
                    lbl_codigo_uf.Text = "22"
                ElseIf cmb_uf.Text = "PR" Then
                    lbl_codigo_uf.Text = "41"
                ElseIf cmb_uf.Text = "RJ" Then
                    lbl_codigo_uf.Text = "33"
                ElseIf cmb_uf.Text = "RN" Then
                    lbl_codigo_uf.Text = "24"
                ElseIf cmb_uf.Text = "RO" Then
                    lbl_codigo_uf.Text = "11"
                ElseIf cmb_uf.Text = "RR" Then
                    lbl_codigo_uf.Text = "14"
                ElseIf cmb_uf.Text = "RS" Then
                    lbl_codigo_uf.Text = "43"
                ElseIf cmb_uf.Text = "SC" Then
                    lbl_codigo_uf.Text = "42"
                ElseIf cmb_uf.Text = "SE" Then
                    lbl_codigo_uf.Text = "28"
                ElseIf cmb_uf.Text = "SP" Then
                    lbl_codigo_uf.Text = "35"
                ElseIf cmb_uf.Text = "TO" Then
                    lbl_codigo_uf.Text = "17"
                End If
                ' Each bacen row adds one municipality name in the order the query returns them.
                ' No sort or duplicate check is done here.
                cmb_cidade.Items.Add(TB.Fields.Item("municipio").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub cmb_cidade_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_cidade.LostFocus
        If cmb_cidade.Text <> "" Then
            TB = New ADODB.RecordsetClass
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The match is by municipality name within the chosen UF. If several rows share the name,
            ' MoveFirst takes the first one's code.
            TB.Open(Comando_Parametro("Select * from bacen where municipio = ? and uf = ?", cmb_cidade.Text, cmb_uf.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' Only a match writes the code. On a miss the message is shown, but
                ' txt_cod_municipio keeps whatever code it had before.
                txt_cod_municipio.Text = TB.Fields.Item("codigo").Value
            Else
                MsgBox("Município não encontrado.", vbCritical + vbOKOnly, "Erro.")
            End If
            TB.Close()
        End If
    End Sub



    Private Sub cmb_pais_cobranca_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_pais_cobranca.LostFocus
        If Me.cmb_pais_cobranca.Text <> "" Then
            ' Only the exact text "Brasil" loads the billing states. Any other country leaves
            ' cmb_uf_cobranca's current list as it is.
            If Me.cmb_pais_cobranca.Text = "Brasil" Then
                Carregar_Estado_Cobranca()
            End If
        End If
    End Sub


    Private Sub cmb_uf_cobranca_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_uf_cobranca.LostFocus
        ' Works like cmb_uf_LostFocus for the billing address, except the UF is not uppercased and
        ' no UF code label is filled. Lowercase input therefore reaches the query unchanged.
        cmb_cidade_cobranca.Items.Clear()
        TB = New ADODB.RecordsetClass
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from bacen where uf = '" & Texto_Sql(cmb_uf_cobranca.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            Do While TB.EOF = False
                cmb_cidade_cobranca.Items.Add(TB.Fields.Item("municipio").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub cmb_pais_profissional_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_pais_profissional.LostFocus
        If Me.cmb_pais_profissional.Text <> "" Then
            ' As with billing, only "Brasil" binds the professional state list.
            If Me.cmb_pais_profissional.Text = "Brasil" Then
                Carregar_Estado_Profissional()
            End If
        End If
    End Sub

    Private Sub cmb_uf_profissional_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_uf_profissional.LostFocus
        ' Fills the professional city combo from bacen for the selected UF, clearing it first so
        ' an unmatched UF leaves it empty.
        cmb_cidade_profissional.Items.Clear()
        TB = New ADODB.RecordsetClass
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from bacen where uf = '" & Texto_Sql(cmb_uf_profissional.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            Do While TB.EOF = False
                cmb_cidade_profissional.Items.Add(TB.Fields.Item("municipio").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub cmb_forma_pagamento_cobranca_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_forma_pagamento_cobranca.LostFocus
        If cmb_forma_pagamento_cobranca.Text <> "" Then
            TB = New ADODB.RecordsetClass
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The payment method is matched by its exact description. On a match, the first row's
            ' id_fp goes to the text box. On a miss, the text box keeps its old value.
            TB.Open("Select * from forma_pagamento where descricao_fp = '" & Texto_Sql(cmb_forma_pagamento_cobranca.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_forma_pagamento_cobranca.Text = TB.Fields.Item("id_fp").Value
            Else
                MsgBox("Registro não encontrado.", vbCritical + vbOKOnly, "Erro.")
            End If
            TB.Close()
        End If
    End Sub

    Private Sub cmb_condicao_pagamento_cobranca_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_condicao_pagamento_cobranca.LostFocus
        If Me.cmb_condicao_pagamento_cobranca.Text <> "" Then
            TB = New ADODB.RecordsetClass
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Same pattern for the payment condition, which is matched by descricao_cp and gives
            ' id_cp.
            TB.Open("Select * from condicao_pagamento where descricao_cp = '" & Texto_Sql(cmb_condicao_pagamento_cobranca.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_condicao_pagamento_cobranca.Text = TB.Fields.Item("id_cp").Value
            Else
                MsgBox("Registro não encontrado.", vbCritical + vbOKOnly, "Erro.")
            End If
            TB.Close()
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Any exception from Process.Start, for example an empty or unusable txt_site value, is
        ' ignored, and the click then does nothing visible.
        On Error Resume Next
        System.Diagnostics.Process.Start(txt_site.Text)
    End Sub

    Private Sub cmb_transportadora_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_transportadora.LostFocus
        If cmb_transportadora.Text <> "" Then
            TB = New ADODB.RecordsetClass
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The carrier is matched by exact company name. This handler differs from the payment
            ' lookups: a miss also blanks the combo text.
            TB.Open("Select * from transportadora where razao_social_transportadora = '" & Texto_Sql(cmb_transportadora.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' When the lookup fails, the carrier name and txt_codigo_transportadora are
                ' both cleared.
                txt_codigo_transportadora.Text = TB.Fields.Item("id_transportadora").Value
            Else
                MsgBox("Registro não encontrado.", vbCritical + vbOKOnly, "Erro.")
                cmb_transportadora.Text = ""
                txt_codigo_transportadora.Text = ""
            End If
            TB.Close()
        End If
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Rotina_Limpar()
    End Sub

    ''' <summary>
    ''' Focus returns to txt_id_cliente after clearing, so the next entry starts at the id field.
    ''' </summary>
    Private Sub Rotina_Limpar()
        limpar_form()
        txt_id_cliente.Focus()
    End Sub

    Private Sub txt_limite_cobranca_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_limite_cobranca.KeyPress
        ' SoNumeros takes the key's character code and returns a code. A result of 0 marks the key
        ' as handled, so that character is not put into the box.
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = CShort(SoNumeros(KeyAscii))
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_renda_principal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_renda_principal.KeyPress
        ' Same key filter as txt_limite_cobranca, applied to the main income field.
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = CShort(SoNumeros(KeyAscii))
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_id_cliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_cliente.LostFocus
        On Error GoTo Erros

        If txt_id_cliente.Text <> "" Then
            ' Ids are zero-padded to six digits, so "42" becomes "000042" and matches the stored
            ' form. PadLeft never truncates, so "1234567" stays seven characters.
            txt_id_cliente.Text = txt_id_cliente.Text.PadLeft(6, "0"c)
            TB = New ADODB.RecordsetClass
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from cliente where id_cliente = '" & Texto_Sql(txt_id_cliente.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Atualizar_Form is called while TB is still open and on the first match, and only
            ' then is TB closed. An id with no row clears the form through limpar_form.
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Atualizar_Form()
            Else
                limpar_form()
            End If
            TB.Close()
        End If

        ' This resets error handling before the normal exit, so the Erros block is reached only by
        ' a raised error.
        On Error GoTo 0
        Exit Sub

Erros:

        ' The State bit test closes TB only if it was actually opened, because the error may come
        ' before or after Open.
        If Not TB Is Nothing AndAlso (TB.State And ADODB.ObjectStateEnum.adStateOpen) <> 0 Then
            TB.Close()
        End If
        MsgBox("Dado inválido", vbCritical + vbOKOnly, "Erro.")
        txt_id_cliente.Focus()

    End Sub

    Private Sub Rotina_Salvar()
        ' The checks run in this order: email (only when vObrigatorio_Email_Cliente is "Sim"),
        ' then txt_cnpj, then status, then razao social. The first failing check shows its
        ' message, moves focus and stops the save.
        If vObrigatorio_Email_Cliente = "Sim" And txt_email.Text = "" Then
            MsgBox("Obrigatório informar o email do cliente.", vbInformation + vbOKOnly, "Informação.")
            txt_email.Focus()
            Exit Sub
        End If

        If txt_cnpj.Text = "" Then
            MsgBox("Obrigatório informar o cpf do cliente.", vbInformation + vbOKOnly, "Informação.")
            txt_cnpj.Focus()
            Exit Sub
        End If


        If cmb_status_cliente.Text = "" Then
            MsgBox("Informe o status do cliente.", vbInformation + vbOKOnly, "Infomação.")
            ' The status combo sits on TabPage2, so that tab is selected before focus is set.
            tab_dados.SelectedTab = TabPage2
            cmb_status_cliente.Focus()
            Exit Sub
        End If


        If txt_razao_social.Text <> "" Then 'razao_social não pode aceitar nulos no bd
            ' An empty id means a new record. A filled id, usually set by
            ' txt_id_cliente_LostFocus, means the existing record is updated through Alterar_Bd.
            If txt_id_cliente.Text = "" Then
                TB = New ADODB.RecordsetClass
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' Because ids are stored zero-padded to six digits, ordering by id_cliente puts
                ' the highest id last, and MoveLast reads it.
                TB.Open("Select * from cliente order by id_cliente", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If TB.RecordCount > 0 Then
                    TB.MoveLast()
                    ' The stored id is read as a number and 1 is added, then it is padded again: a
                    ' last id of "000041" gives 42 and then "000042".
                    txt_id_cliente.Text = TB.Fields.Item("id_cliente").Value + 1
                    txt_id_cliente.Text = txt_id_cliente.Text.PadLeft(6, "0"c)
                Else
                    ' An empty cliente table starts numbering at "000001".
                    txt_id_cliente.Text = "000001"
                End If
                ' Gravar_Bd runs while this recordset is still open, and TB is closed only after
                ' it returns.
                Gravar_Bd()
                TB.Close()
            Else
                Alterar_Bd()
            End If
            ' After either an insert or an update, the form is cleared and focus returns to the id
            ' field ready for the next customer.
            limpar_form()
            txt_id_cliente.Focus()
        Else
            MsgBox("Informe o nome/razão social do cliente.", vbCritical + vbOKOnly, "Erro.")
            txt_razao_social.Focus()
        End If
    End Sub

End Class
