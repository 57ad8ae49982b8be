' Loads one company record from the shared recordset TB into the form's controls and cleans up
' user input as the fields lose focus. atualizar_form clears the form through limpar_form, then
' copies each column into a text box, combo box or label, formatting the numeric columns with two
' decimals. KeyPress handlers pass each typed character through SoNumeros and discard it when that
' returns 0. LostFocus handlers reformat numbers, upper-case names, check the CNPJ or toggle the
' ICMS fields. The data and SMS groups stay disabled until the unlock button's second click
' matches vSenha_Geral, and leaving the company code pads it to three digits before
' Pesquisar_Empresa runs.
Partial Public Class frm_cad_empresa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads whatever row TB is currently positioned on, so the caller must move TB to the wanted
    ''' company first. The error mode set below lasts until End Sub, so each assignment succeeds or
    ''' fails on its own.
    ''' </summary>
    Private Sub atualizar_form()
        ' The form is cleared first, so a field that fails to load (a missing column or a DBNull
        ' that cannot become a String) keeps its cleared value, not the company shown before. With
        ' On Error Resume Next the rest still load.
        Call limpar_form()
        On Error Resume Next
        txt_razao_social.Text = TB.Fields("razao_social").Value
        txt_nome_fantasia.Text = TB.Fields("nome_fantasia").Value
        txt_endereco.Text = TB.Fields("endereco").Value
        txt_bairro.Text = TB.Fields("bairro").Value
        cmb_uf.Text = TB.Fields("uf").Value
        cmb_cidade.Text = TB.Fields("cidade").Value
        txt_cep.Text = TB.Fields("cep").Value
        cmb_pais.Text = TB.Fields("pais").Value
        txt_telefone_1.Text = TB.Fields("telefone_1").Value
        txt_telefone_2.Text = TB.Fields("telefone_2").Value
        txt_fax.Text = TB.Fields("fax").Value
        txt_email.Text = TB.Fields("email").Value
        txt_site.Text = TB.Fields("site").Value
        txt_cnpj.Text = TB.Fields("cnpj").Value
        txt_ie.Text = TB.Fields("ie").Value
        txt_mensagem_sistema.Text = TB.Fields("mensagem_sistema").Value
        txt_mensagem_venda.Text = TB.Fields("mensagem_venda").Value
        cmb_bandeira.Text = TB.Fields("bandeira").Value
        ' Format with "#0.00" always gives at least one integer digit and exactly two decimals,
        ' rounding as needed, with the decimal separator of the current culture. Under a comma
        ' culture, 0.5 becomes "0,50".
        txt_maior_desconto.Text = Format(TB.Fields("maior_desconto").Value, "#0.00")
        txt_margem_minima_atacado.Text = Format(TB.Fields("margem_minima_atacado").Value, "#0.00")
        txt_margem_minima_varejo.Text = Format(TB.Fields("margem_minima_varejo").Value, "#0.00")
        txt_qtd_max_parc_vista.Text = Format(TB.Fields("qtde_max_parc_vista").Value, "#0.00")
        cmb_imprimir_em.Text = TB.Fields("imprimir_em").Value
        cmb_obrigatorio_dados_cliente.Text = TB.Fields("obrigatorio_dados_cliente").Value
        cmb_sistema_comissao.Text = TB.Fields("sistema_comissao").Value
        cmb_emitir_contrato.Text = TB.Fields("emitir_contrato").Value
        cmb_emitir_anexo.Text = TB.Fields("emitir_anexo").Value
        cmb_verificar_montagem.Text = TB.Fields("verificar_montagem").Value
        txt_prox_orcamento.Text = TB.Fields("prox_orcamento").Value
        txt_prox_venda.Text = TB.Fields("prox_venda").Value
        txt_prox_duplicata.Text = TB.Fields("prox_duplicata").Value
        txt_prox_fecha_cx.Text = TB.Fields("prox_fecha_cx").Value
        txt_prox_os.Text = TB.Fields("prox_os").Value
        txt_prox_oc.Text = TB.Fields("prox_oc").Value
        txt_prox_recibo.Text = TB.Fields("prox_recibo").Value
        txt_prox_nfe.Text = TB.Fields("prox_nfe").Value
        txt_prox_lote.Text = TB.Fields("prox_lote").Value
        cmb_optante_simples.Text = TB.Fields("optante_simples").Value
        txt_aliquota_icms.Text = Format(TB.Fields("aliquota_icms").Value, "#0.00")
        txt_codigo_municipio.Text = TB.Fields("codigo_municipio").Value
        txt_cod_mod_dcto_fiscal.Text = TB.Fields("cod_mod_dcto_fiscal").Value
        txt_serie.Text = TB.Fields("serie").Value
        cmb_crt.Text = TB.Fields("crt").Value
        txt_especie.Text = TB.Fields("especie").Value
        txt_marca.Text = TB.Fields("marca").Value
        cmb_imp_cupom_fiscal.Text = TB.Fields("imp_cupom_fiscal").Value
        cmb_id_atendimento_na_venda.Text = TB.Fields("id_atendimento_na_venda").Value
        cmb_alterar_coeficiente.Text = TB.Fields("alterar_coeficiente").Value
        cmb_agendamento_obrigatorio.Text = TB.Fields("agendamento_obrigatorio").Value
        ' "##0.00" gives the same result as "#0.00" here, because the extra # adds no padding. For
        ' example, 12.3 becomes "12,30".
        txt_desconto_01.Text = Format(TB.Fields("desconto_01").Value, "##0.00")
        txt_desconto_02.Text = Format(TB.Fields("desconto_02").Value, "##0.00")
        txt_desconto_03.Text = Format(TB.Fields("desconto_03").Value, "##0.00")
        txt_desconto_04.Text = Format(TB.Fields("desconto_04").Value, "##0.00")
        txt_prox_montagem.Text = TB.Fields("prox_montagem").Value
        txt_prox_pos_venda.Text = TB.Fields("prox_pos_venda").Value
        cmb_modelo_venda.Text = TB.Fields("modelo_venda").Value
        cmb_solicitar_medida.Text = TB.Fields("solicitar_medida").Value
        ' The column names do not always match the control names. Here "numero" feeds
        ' txt_endereco_numero, and below "qtde_dias_entrega" and "dias_corridos_uteis_entrega"
        ' feed the delivery-day controls.
        txt_endereco_numero.Text = TB.Fields("numero").Value
        txt_chave_nfe.Text = TB.Fields("chave_nfe").Value
        cmb_msg_limite_cliente.Text = TB.Fields("mensagem_limite_cliente").Value
        cmb_obrigatorio_email_cliente.Text = TB.Fields("obrigatorio_email_cliente").Value
        txt_achar_promob_em.Text = TB.Fields("achar_promob_em").Value
        txt_somar_dias_entrega.Text = TB.Fields("qtde_dias_entrega").Value
        cmb_uteis_corridos.Text = TB.Fields("dias_corridos_uteis_entrega").Value
        txt_identificacao_origem_sms.Text = TB.Fields("identificacao_origem_sms").Value
        txt_destino_1_sms.Text = TB.Fields("destino_1_sms").Value
        txt_destino_2_sms.Text = TB.Fields("destino_2_sms").Value
        cmb_venda_sms.Text = TB.Fields("venda_sms").Value
        cmb_venda_cliente_sms.Text = TB.Fields("venda_cliente_sms").Value
        txt_quantidade_sms.Text = TB.Fields("quantidade_sms").Value
        cmb_usar_sms.Text = TB.Fields("usar_sms").Value
        cmb_inicio_montagem_sms.Text = TB.Fields("inicio_montagem_sms").Value
        cmb_termino_montagem_sms.Text = TB.Fields("termino_montagem_sms").Value
        cmb_entrega_mercadoria_sms.Text = TB.Fields("entrega_mercadoria_sms").Value
        txt_conferencia_medida.Text = TB.Fields("conferencia_medida").Value
        txt_liberacao_financeira.Text = TB.Fields("liberacao_financeira").Value
        txt_revisao_projeto.Text = TB.Fields("revisao_projeto").Value
        txt_implantacao_pedido.Text = TB.Fields("implantacao_pedido").Value
        txt_chegada_mercadoria.Text = TB.Fields("chegada_mercadoria").Value
        txt_programacao_entrega.Text = TB.Fields("programacao_entrega").Value
        txt_programacao_montagem.Text = TB.Fields("programacao_montagem").Value

        cmb_autonumeracao_oc.Text = TB.Fields("autonumeracao_oc").Value
        txt_percentual_vale_funcionario.Text = Format(TB.Fields("percentual_vale_funcionario").Value, "##0.00")

        cmb_modelo_montagem.Text = TB.Fields("modelo_montagem").Value

        cmb_imprimir_no_pdv.Text = TB.Fields("imprimir_no_pdv").Value
        cmb_porta.Text = TB.Fields("porta_impressao").Value

        ' lbl_codigo_cidade is read from the same codigo_municipio column as txt_codigo_municipio,
        ' so both show the same value after a load.
        lbl_codigo_uf.Text = TB.Fields("codigo_uf").Value
        lbl_codigo_cidade.Text = TB.Fields("codigo_municipio").Value
        ' The country code label is not read from the record; it is set to this fixed text on
        ' every load.
        lbl_codigo_pais.Text = "1058"
        cmb_na_vez.Text = TB.Fields("na_vez").Value
        txt_contrato.Text = TB.Fields("contrato").Value
    End Sub

    ''' <summary>
    ''' Only the text "Sim" shows the ICMS rate label and box. Any other value, including empty,
    ''' hides them, resets the rate to zero and shows the notice each time the combo loses focus.
    ''' </summary>
    Private Sub cmb_optante_simples_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_optante_simples.LostFocus
        If cmb_optante_simples.Text = "Sim" Then
            Label41.Visible = True
            Label42.Visible = True
            txt_aliquota_icms.Visible = True

        Else
            Label41.Visible = False
            Label42.Visible = False
            txt_aliquota_icms.Visible = False
            ' The zero uses a comma as the decimal separator, matching the culture-formatted
            ' values elsewhere on the form.
            txt_aliquota_icms.Text = "0,00"
            MsgBox("O valor da alíquota do ICMS esta sendo zerado.", vbInformation, "Informação")
        End If

    End Sub

    Private Sub bt_sair_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Works in two clicks. The first click shows the password group and focuses its box. The
    ''' second compares txt_senha with vSenha_Geral and, on a match, hides the group and enables the
    ''' company and SMS groups. A wrong password changes nothing, and the group stays open for
    ''' another try.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_desbloquear.Click

        If grp_senha.Visible = False Then
            grp_senha.Visible = True
            txt_senha.Focus()
        Else

            If grp_senha.Visible = True Then
                If txt_senha.Text = vSenha_Geral Then
                    grp_senha.Visible = False
                    grp_dados_empresa.Enabled = True
                    grp_sms.Enabled = True
                    txt_empresa.Focus()
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Only warns: the invalid CNPJ stays in the box and focus is allowed to move on. The message
    ''' box result goes into the shared vMensagem.
    ''' </summary>
    Private Sub txt_cnpj_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_cnpj.LostFocus
        If checkCGC(txt_cnpj.Text) = False Then
            vMensagem = MsgBox("CNPJ inválido", MsgBoxStyle.Critical, "Aviso")

        End If

    End Sub
    ''' <summary>
    ''' Turns the typed character into its code and lets SoNumeros decide whether to keep it. A
    ''' return of 0 marks the key as handled, so the character never reaches the box. The other
    ''' KeyPress handlers below use the same filter.
    ''' </summary>
    Private Sub txt_desconto_01_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_desconto_01.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' Rewrites the box with two decimals when focus leaves. For example, "12" becomes "12,00" and
    ''' 3.456 becomes "3,46" under a comma culture.
    ''' </summary>
    Private Sub txt_desconto_01_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_desconto_01.LostFocus
        If IsNumeric(txt_desconto_01.Text) Then
            ' The implicit String-to-Double conversion follows the current culture, e.g. "7,5"
            ' becomes 7.5 and is shown as "7,50".
            Dim valor As Double = txt_desconto_01.Text
            txt_desconto_01.Text = valor.ToString("#0.00")
        Else
            ' An empty field, or text that is not a number, is normalised to zero so that it is
            ' never left blank.
            txt_desconto_01.Text = "0,00"

        End If

    End Sub

    Private Sub txt_desconto_02_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_desconto_02.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' Same normalisation as txt_desconto_01: a number is rewritten with two decimals, and anything
    ''' else becomes zero.
    ''' </summary>
    Private Sub txt_desconto_02_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_desconto_02.LostFocus
        If IsNumeric(txt_desconto_02.Text) Then
            Dim valor As Double = txt_desconto_02.Text
            txt_desconto_02.Text = valor.ToString("#0.00")
        Else
            txt_desconto_02.Text = "0,00"

        End If

    End Sub

    Private Sub txt_desconto_03_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_desconto_03.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' Same normalisation as txt_desconto_01 for the third discount.
    ''' </summary>
    Private Sub txt_desconto_03_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_desconto_03.LostFocus
        If IsNumeric(txt_desconto_03.Text) Then
            Dim valor As Double = txt_desconto_03.Text
            txt_desconto_03.Text = valor.ToString("#0.00")
        Else
            txt_desconto_03.Text = "0,00"

        End If
    End Sub

    Private Sub txt_desconto_04_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_desconto_04.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' Same normalisation as txt_desconto_01 for the fourth discount.
    ''' </summary>
    Private Sub txt_desconto_04_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_desconto_04.LostFocus
        If IsNumeric(txt_desconto_04.Text) Then
            Dim valor As Double = txt_desconto_04.Text
            txt_desconto_04.Text = valor.ToString("#0.00")
        Else
            txt_desconto_04.Text = "0,00"

        End If
    End Sub

    ''' <summary>
    ''' Upper-cases the legal name on leaving the field, so it is saved in capitals however it was
    ''' typed.
    ''' </summary>
    Private Sub txt_razao_social_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_razao_social.LostFocus
        txt_razao_social.Text = txt_razao_social.Text.ToUpper()

    End Sub

    Private Sub txt_nome_fantasia_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_nome_fantasia.LostFocus
        txt_nome_fantasia.Text = txt_nome_fantasia.Text.ToUpper()
    End Sub

    ''' <summary>
    ''' Resets the stored SMS count first, then reports the count still shown on the form, which
    ''' atualizar_form loaded earlier. The UPDATE has no WHERE clause, so it changes quantidade_sms
    ''' on every row of empresa. Because the reset runs before the web service call, it has already
    ''' happened even if the send throws.
    ''' </summary>
    Private Sub bt_enviar_quantidade_sms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_enviar_quantidade_sms.Click

        sql = "update empresa set quantidade_sms = '1.00'"
        Conexao.Execute(sql)
        Dim WS As WebServicePelvatec.ServicosPelvatec = New WebServicePelvatec.ServicosPelvatec()
        ' The message is built from the origin identification and the quantity text as they are on
        ' screen. Credentials and target phone come from the shared vUsuarioSMS, vSenhaSMS and
        ' vTelefoneSMS, and the service's reply is kept in vPesquisa0.
        vPesquisa0 = WS.enviarSMS(vUsuarioSMS, vSenhaSMS, vTelefoneSMS, "Cliente " + txt_identificacao_origem_sms.Text + " emitiu " + txt_quantidade_sms.Text + " SMS.")

    End Sub

    ''' <summary>
    ''' Only "Progressiva" has an effect. It opens frm_cad_comissao_variavel when a company code is
    ''' filled in, and otherwise asks for the company first.
    ''' </summary>
    Private Sub cmb_sistema_comissao_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_sistema_comissao.LostFocus
        If cmb_sistema_comissao.Text = "Progressiva" Then
            If txt_empresa.Text <> "" Then
                frm_cad_comissao_variavel.Show()
            Else
                MsgBox("Informe a empresa.", vbInformation, "Informação.")
            End If

        End If


    End Sub
    ''' <summary>
    ''' The day-count fields below get only the keystroke filter, with no LostFocus normalisation,
    ''' so unlike the discount fields they can be left blank.
    ''' </summary>
    Private Sub txt_conferencia_medida_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_conferencia_medida.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True

        End If
    End Sub

    Private Sub txt_liberacao_financeira_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_liberacao_financeira.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True

        End If
    End Sub
    Private Sub txt_revisao_projeto_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_revisao_projeto.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True

        End If
    End Sub

    Private Sub txt_implantacao_pedido_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_implantacao_pedido.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True

        End If
    End Sub
    Private Sub txt_chegada_mercadoria_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_chegada_mercadoria.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True

        End If
    End Sub

    Private Sub txt_programacao_entrega_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_programacao_entrega.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True

        End If
    End Sub

    Private Sub txt_programacao_montagem_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_programacao_montagem.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' The employee voucher percentage uses the same keystroke filter and two-decimal normalisation
    ''' as the discount fields.
    ''' </summary>
    Private Sub txt_percentual_vale_funcionario_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_percentual_vale_funcionario.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' A non-numeric or empty value is replaced by "0,00". For example, "10" becomes "10,00".
    ''' </summary>
    Private Sub txt_percentual_vale_funcionario_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_percentual_vale_funcionario.LostFocus
        If IsNumeric(txt_percentual_vale_funcionario.Text) Then
            Dim valor As Double = txt_percentual_vale_funcionario.Text
            txt_percentual_vale_funcionario.Text = valor.ToString("#0.00")
        Else
            txt_percentual_vale_funcionario.Text = "0,00"

        End If
    End Sub

    ''' <summary>
    ''' An empty code skips both the padding and the lookup.
    ''' </summary>
    Private Sub txt_empresa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_empresa.LostFocus
        If txt_empresa.Text <> "" Then
            ' PadLeft only lengthens the text and never cuts it. "7" becomes "007", while "1234"
            ' stays as it is.
            txt_empresa.Text = txt_empresa.Text.PadLeft(3, "0")

            ' The lookup runs with the padded code, so "7" and "007" search for the same company.
            Pesquisar_Empresa()

        End If

    End Sub

End Class
