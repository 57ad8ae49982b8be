' Drives a client registration form backed by an ADO connection. Loader routines fill the
' condominium, payment-condition and country combo boxes, limpar_form resets every field to blank
' or zero amounts, and Atualizar_Form copies the current row of the shared recordset TB into the
' controls. TB is form-wide state used by the loaders, by Atualizar_Form and by the CPF/CNPJ
' check, so each replaces or closes whatever TB held before, and Atualizar_Form must run while TB
' is still open on a client row. Lookups that turn stored codes into descriptions go through
' TBPesq, with their values passed as parameters built by Comando_Parametro. Key and focus
' handlers filter keystrokes through SoNumeros, check the CPF/CNPJ when focus leaves it, and move
' focus between tabs.
Partial Public Class frm_cad_cliente
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills cmb_condominio with every condominium name in alphabetical order. A blank entry is put
    ''' first only when at least one row exists, so an empty table leaves the list empty rather than
    ''' holding a lone blank.
    ''' </summary>
    Private Sub Carregar_Condominio()
        TB = New ADODB.Recordset
        ' A client-side cursor is what makes RecordCount report the real number of rows here; a
        ' server-side forward cursor can report -1, which would skip the loop entirely.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("select * from condominio order by nome_condominio", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            cmb_condominio.Items.Add("")
            While Not TB.EOF
                cmb_condominio.Items.Add(TB.Fields("nome_condominio").Value)
                TB.MoveNext()
            End While
        End If
        ' After this, the shared TB holds a closed recordset, so any later code that needs a row
        ' must open TB again.
        TB.Close()
    End Sub

    ''' <summary>
    ''' Loads payment-condition descriptions into cmb_condicao_pagamento_cobranca in whatever order
    ''' the database returns them, with no leading blank entry, unlike the condominium list.
    ''' </summary>
    Private Sub Carregar_Condicao_Pagamento()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from condicao_pagamento", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                cmb_condicao_pagamento_cobranca.Items.Add(TB.Fields("descricao_cp").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    Private Sub Carregar_Pais()
        ' Dim Lista(1) sets an upper bound of 1, so the array holds two entries: a single space as
        ' the no-choice item and the one country offered.
        Dim Lista(1) As String
        Lista(0) = " " : Lista(1) = "Brasil"
        ' Each combo gets its own copy of this array as DataSource, so under the form's
        ' BindingContext each has its own CurrencyManager and moves independently.
        cmb_pais.DataSource = Lista
        cmb_pais_cobranca.DataSource = Lista.Clone()
        cmb_pais_profissional.DataSource = Lista.Clone()
    End Sub

    ''' <summary>
    ''' Builds a command on the shared connection Conexao whose ? markers are filled left to right
    ''' from valores. Callers pass the command straight to Recordset.Open with no connection
    ''' argument, so the query runs on the command's own connection.
    ''' </summary>
    Private Function Comando_Parametro(ByVal sql As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        ' Each value goes in as a parameter rather than being joined into the SQL text. Its size is
        ' at least 1, so "" gets size 1 and an 11-digit CPF gets size 11.
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("valor", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Resets the form for a new entry. Text fields and combos go to empty, and the four money
    ''' fields go to 0,00, written with a comma decimal, so they still show a number after a reset.
    ''' </summary>
    Private Sub limpar_form()
        txt_id_cliente.Text = ""
        dt_data_cadastro.Text = ""
        txt_cnpj.Text = ""
        txt_razao_social.Text = ""
        txt_endereco.Text = ""
        txt_complemento.Text = ""
        txt_numero.Text = ""
        txt_bairro.Text = ""
        cmb_pais.Text = ""
        cmb_uf.Text = ""
        cmb_cidade.Text = ""
        txt_cep.Text = ""
        txt_ie_rg.Text = ""
        dt_data_nascimento.Text = ""
        txt_telefone_1.Text = ""
        txt_telefone_2.Text = ""
        txt_fax.Text = ""
        txt_contato.Text = ""
        txt_celular.Text = ""
        txt_nome_fantasia.Text = ""
        txt_cod_municipio.Text = ""
        txt_email_nfe.Text = ""
        txt_observacao.Text = ""
        txt_site.Text = ""
        txt_endereco_cobranca.Text = ""
        txt_numero_cobranca.Text = ""
        txt_bairro_cobranca.Text = ""
        cmb_pais.Text = ""
        cmb_uf_cobranca.Text = ""
        cmb_cidade_cobranca.Text = ""
        txt_cep_cobranca.Text = ""
        txt_forma_pagamento_cobranca.Text = ""
        txt_condicao_pagamento_cobranca.Text = ""
        cmb_forma_pagamento_cobranca.Text = ""
        cmb_condicao_pagamento_cobranca.Text = ""
        cmb_status_cliente.Text = ""
        txt_limite_cobranca.Text = "0,00"
        txt_valor_aberto.Text = "0,00"
        txt_empresa_profissional.Text = ""
        txt_endereco_profissional.Text = ""
        txt_bairro_profissional.Text = ""
        txt_complemento_profissional.Text = ""
        cmb_pais_cobranca.Text = ""
        cmb_uf_profissional.Text = ""
        cmb_cidade_profissional.Text = ""
        txt_cargo_profissional.Text = ""
        txt_telefone_profissional_1.Text = ""
        txt_telefone_profissional_2.Text = ""
        txt_tempo_servico_profissional.Text = ""
        txt_renda_principal.Text = "0,00"
        txt_outras_rendas.Text = "0,00"
        txt_endereco_entrega.Text = ""
        txt_codigo_transportadora.Text = ""

        cmb_transportadora.Text = ""
        txt_filiacao_pai.Text = ""
        txt_filiacao_mae.Text = ""
        txt_conjuge.Text = ""
        txt_referencia_pessoal_1.Text = ""
        txt_referencia_pessoal_2.Text = ""
        txt_referencia_comercial_1.Text = ""
        txt_referencia_comercial_2.Text = ""
        txt_telefone_referencia_pessoal_1.Text = ""
        txt_telefone_referencia_pessoal_2.Text = ""
        txt_telefone_referencia_comercial_1.Text = ""
        txt_telefone_referencia_comercial_2.Text = ""
        txt_observacao_referencia_comercial_1.Text = ""
        txt_observacao_referencia_comercial_2.Text = ""
        lbl_codigo_pais.Text = ""
        lbl_codigo_uf.Text = ""
        cmb_estado_civil.Text = ""
        cmb_status_cliente.Text = ""
        cmb_pais_cobranca.Text = ""

        cmb_forma_pagamento_cobranca.Text = ""
        cmb_condicao_pagamento_cobranca.Text = ""

        cmb_pais_profissional.Text = ""

        txt_email.Text = ""
        txt_telefone_conjuge.Text = ""
        dt_dn_conjuge.Text = ""
        txt_nextel.Text = ""
        txt_agencia.Text = ""
        txt_numero_conta.Text = ""
        txt_banco.Text = ""
        txt_cliente_desde.Text = ""
        txt_gerente.Text = ""
        ' Brings TabPage1 forward so the user starts again on the first page, whichever tab was
        ' open.
        tab_dados.SelectedTab = TabPage1
        txt_id_condominio.Text = ""
        cmb_condominio.Text = ""
        txt_ponto_referencia.Text = ""

        ' Atualizar_Pais runs last, after every field has been emptied, so whatever it sets is
        ' laid over the cleared values.
        Atualizar_Pais()
    End Sub

    ''' <summary>
    ''' Copies the current row of TB into the controls. TB must already be open and positioned on a
    ''' client row when this is called, since nothing here opens or moves it.
    ''' </summary>
    Private Sub Atualizar_Form()

        ' With On Error Resume Next, any assignment that raises an error, for example from a null
        ' column, is skipped and the next line runs. One bad field therefore does not stop the
        ' rest of the form from loading, and the affected control keeps whatever it held before.
        On Error Resume Next

        dt_data_cadastro.Value = TB.Fields("data_cadastro").Value
        txt_cnpj.Text = TB.Fields("cnpj").Value
        txt_razao_social.Text = TB.Fields("razao_social").Value
        txt_endereco.Text = TB.Fields("endereco").Value
        txt_numero.Text = TB.Fields("numero").Value
        txt_complemento.Text = TB.Fields("complemento").Value
        txt_bairro.Text = TB.Fields("bairro").Value
        cmb_pais.Text = TB.Fields("pais").Value
        cmb_cidade.Text = TB.Fields("cidade").Value
        cmb_uf.Text = TB.Fields("uf").Value
        txt_cep.Text = TB.Fields("cep").Value
        txt_ie_rg.Text = TB.Fields("ie_rg").Value
        dt_data_nascimento.Value = TB.Fields("data_nascimento").Value
        txt_telefone_1.Text = TB.Fields("telefone_1").Value
        txt_telefone_2.Text = TB.Fields("telefone_2").Value
        txt_fax.Text = TB.Fields("fax").Value
        txt_contato.Text = TB.Fields("contato").Value
        txt_celular.Text = TB.Fields("celular").Value
        cmb_estado_civil.Text = TB.Fields("estado_civil").Value
        txt_email.Text = TB.Fields("e_mail").Value
        txt_site.Text = TB.Fields("site").Value
        txt_nome_fantasia.Text = TB.Fields("nome_fantasia").Value
        txt_cod_municipio.Text = TB.Fields("codigo_municipio").Value

        txt_email_nfe.Text = TB.Fields("e_mail_nfe").Value
        txt_observacao.Text = TB.Fields("observacao").Value
        txt_endereco_cobranca.Text = TB.Fields("endereco_cobranca").Value
        txt_numero_cobranca.Text = TB.Fields("numero_cobranca").Value
        txt_bairro_cobranca.Text = TB.Fields("bairro_cobranca").Value
        cmb_pais_cobranca.Text = TB.Fields("pais_cobranca").Value
        cmb_uf_cobranca.Text = TB.Fields("uf_cobranca").Value
        cmb_cidade_cobranca.Text = TB.Fields("cidade_cobranca").Value
        txt_cep_cobranca.Text = TB.Fields("cep_cobranca").Value
        ' The payment-form code is written to its text box first because the lookup just below
        ' reads the id from that text box, not from TB. If the two steps are swapped, the query
        ' would use the previous value.
        txt_forma_pagamento_cobranca.Text = TB.Fields("forma_pagamento_cobranca").Value
        txt_id_condominio.Text = TB.Fields("ind_codigo").Value
        cmb_condominio.Text = TB.Fields("nome_condominio").Value
        ' TBPesq is opened separately so TB stays on the client row while the code is turned into
        ' a description. The combo is changed only when a matching row is found.
        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open(Comando_Parametro("Select * from forma_pagamento where id_fp = ?", txt_forma_pagamento_cobranca.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            cmb_forma_pagamento_cobranca.Text = TBPesq.Fields("descricao_fp").Value
        End If
        TBPesq.Close()
        ' The payment condition follows the same pattern: the id lands in the text box and is then
        ' used as the lookup parameter for descricao_cp.
        txt_condicao_pagamento_cobranca.Text = TB.Fields("condicao_pagamento_cobranca").Value
        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open(Comando_Parametro("Select * from condicao_pagamento where id_cp = ?", txt_condicao_pagamento_cobranca.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            cmb_condicao_pagamento_cobranca.Text = TBPesq.Fields("descricao_cp").Value
        End If
        TBPesq.Close()
        cmb_status_cliente.Text = TB.Fields("status_cliente").Value
        ' Format with ####0.00 always gives two decimals and no thousands separator, using the
        ' current culture's decimal mark. For example, 1234.5 becomes 1234,50 under a
        ' comma-decimal culture and 1234.50 otherwise.
        txt_limite_cobranca.Text = Format(TB.Fields("limite_cobranca").Value, "####0.00")
        txt_valor_aberto.Text = Format(TB.Fields("valor_aberto").Value, "####0.00")
        txt_empresa_profissional.Text = TB.Fields("empresa_profissional").Value
        txt_endereco_profissional.Text = TB.Fields("endereco_profissional").Value
        txt_bairro_profissional.Text = TB.Fields("bairro_profissional").Value
        txt_complemento_profissional.Text = TB.Fields("complemento_profissional").Value
        cmb_pais_profissional.Text = TB.Fields("pais_profissional").Value
        cmb_uf_profissional.Text = TB.Fields("uf_profissional").Value
        cmb_cidade_profissional.Text = TB.Fields("cidade_profissional").Value
        txt_cargo_profissional.Text = TB.Fields("cargo_profissional").Value
        txt_telefone_profissional_1.Text = TB.Fields("telefone_profissional_1").Value
        txt_telefone_profissional_2.Text = TB.Fields("telefone_profissional_2").Value
        txt_tempo_servico_profissional.Text = TB.Fields("tempo_servico_profissional").Value
        txt_renda_principal.Text = Format(TB.Fields("renda_principal").Value, "####0.00")
        txt_outras_rendas.Text = Format(TB.Fields("outras_rendas").Value, "####0.00")
        txt_endereco_entrega.Text = TB.Fields("endereco_entrega").Value

        ' The carrier code also goes through its text box before the lookup, which puts the
        ' matching razao_social_transportadora into cmb_transportadora.
        txt_codigo_transportadora.Text = TB.Fields("codigo_transportadora").Value
        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open(Comando_Parametro("Select * from transportadora where id_transportadora = ?", txt_codigo_transportadora.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            cmb_transportadora.Text = TBPesq.Fields("razao_social_transportadora").Value
        End If
        TBPesq.Close()
        txt_filiacao_pai.Text = TB.Fields("filiacao_pai").Value
        txt_filiacao_mae.Text = TB.Fields("filiacao_mae").Value
        txt_conjuge.Text = TB.Fields("conjuge").Value
        txt_referencia_pessoal_1.Text = TB.Fields("referencia_pessoal_1").Value
        txt_telefone_referencia_pessoal_1.Text = TB.Fields("telefone_referencia_pessoal_1").Value
        txt_referencia_pessoal_2.Text = TB.Fields("referencia_pessoal_2").Value
        txt_telefone_referencia_pessoal_2.Text = TB.Fields("telefone_referencia_pessoal_2").Value
        txt_referencia_comercial_1.Text = TB.Fields("referencia_comercial_1").Value
        txt_telefone_referencia_comercial_1.Text = TB.Fields("telefone_referencia_comercial_1").Value
        txt_observacao_referencia_comercial_1.Text = TB.Fields("observacao_referencia_comercial_1").Value
        txt_referencia_comercial_2.Text = TB.Fields("referencia_comercial_2").Value
        txt_telefone_referencia_comercial_2.Text = TB.Fields("telefone_referencia_comercial_2").Value
        txt_observacao_referencia_comercial_2.Text = TB.Fields("observacao_referencia_comercial_2").Value
        ' These labels take the stored country and state codes straight from the row, with no
        ' lookup.
        lbl_codigo_pais.Text = TB.Fields("codigo_pais").Value
        lbl_codigo_uf.Text = TB.Fields("codigo_uf").Value

        txt_telefone_conjuge.Text = TB.Fields("telefone_conjuge").Value
        dt_dn_conjuge.Text = TB.Fields("dn_conjuge").Value
        txt_nextel.Text = TB.Fields("nextel").Value
        txt_agencia.Text = TB.Fields("agencia").Value
        txt_numero_conta.Text = TB.Fields("numero_conta").Value
        txt_banco.Text = TB.Fields("banco").Value
        txt_cliente_desde.Text = TB.Fields("cliente_desde").Value
        txt_gerente.Text = TB.Fields("gerente").Value
        txt_ponto_referencia.Text = TB.Fields("ponto_referencia").Value

    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The first tab is brought forward before saving starts, so whatever Rotina_Salvar does
        ' next happens with TabPage1 showing.
        tab_dados.SelectedTab = TabPage1


        Rotina_Salvar()

    End Sub


    ''' <summary>
    ''' Each key is turned into its character code (Backspace gives 8, the digit 5 gives 53) and
    ''' passed to SoNumeros. A result of 0 marks the key as handled, so it never reaches the text
    ''' box.
    ''' </summary>
    Private Sub txt_cnpj_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_cnpj.KeyPress
        Dim ch As Short
        ch = Asc(e.KeyChar)
        ch = SoNumeros(ch)
        If ch = 0 Then e.Handled = True
    End Sub


    ''' <summary>
    ''' Checks the CPF/CNPJ when focus leaves, choosing the check by length: 11 characters go to
    ''' CheckCPF, 14 go to checkCGC, and any other length shows a message and pulls focus back. An
    ''' empty box skips everything, including the database checks.
    ''' </summary>
    Private Sub txt_cnpj_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_cnpj.LostFocus
        If Not txt_cnpj.Text = "" Then
            If Len(txt_cnpj.Text) = 11 Then
                If Not CheckCPF(txt_cnpj.Text) Then
                    ' Invalid check digits only produce a warning. The value stays, and the
                    ' duplicate search below still runs.
                    vMensagem = (MsgBox("CPF inválido", MsgBoxStyle.Critical, "Aviso"))
                End If
            ElseIf Len(txt_cnpj.Text) = 14 Then
                If Not checkCGC(txt_cnpj.Text) Then
                    vMensagem = MsgBox("CNPJ inválido", MsgBoxStyle.Critical, "Aviso")
                End If
            Else
                MsgBox("Quantidade de caracteres inválida.", MsgBoxStyle.Information, "Informação.")
                txt_cnpj.Focus()
            End If
            ' This reuses the shared TB, so any client row opened earlier is replaced by this
            ' query and then closed.
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The id_cliente <> ? condition excludes the record being edited, so a client saved
            ' again with its own document does not count as a duplicate. For a new client the id
            ' box is empty, and the value passed is an empty string.
            TB.Open(Comando_Parametro("Select * from cliente where cnpj = ? and id_cliente <> ?", txt_cnpj.Text, txt_id_cliente.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                MsgBox("Já existe registro com esse C.P.F./C.N.P.J.", MsgBoxStyle.Information, "Informação.")
                ' On a duplicate, the whole form is cleared and focus goes to the client id field.
                limpar_form()
                txt_id_cliente.Focus()
            End If
            TB.Close()
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Returned-cheque records only produce a message; they neither block nor clear the
            ' entry.
            TB.Open(Comando_Parametro("Select * from cheques_devolvidos where cnpj = ?", txt_cnpj.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                MsgBox("Existem cheques devolvidos para este C.P.F./C.N.P.J.", MsgBoxStyle.Information, "Informação.")
            End If
            TB.Close()
        End If

    End Sub
    Private Sub txt_observacao_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_observacao.LostFocus

    End Sub

    ''' <summary>
    ''' Whenever focus leaves the open-amount field, the form switches to TabPage3 and puts the
    ''' cursor in the employer field, so data entry continues on the professional tab. This also
    ''' happens when the user clicks elsewhere, because LostFocus fires on any change of focus.
    ''' </summary>
    Private Sub txt_valor_aberto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor_aberto.LostFocus
        tab_dados.SelectedTab = TabPage3
        txt_empresa_profissional.Focus()
    End Sub

    ''' <summary>
    ''' Applies the same SoNumeros key filter as txt_cnpj, so only keys for which it returns a
    ''' non-zero value reach the box.
    ''' </summary>
    Private Sub txt_outras_rendas_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_outras_rendas.KeyPress
        Dim ch As Short
        ch = Asc(e.KeyChar)
        ch = SoNumeros(ch)
        If ch = 0 Then e.Handled = True
    End Sub

End Class
