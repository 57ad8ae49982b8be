' Code-behind for the company registration form: it copies one company's stored settings from TB
' into the text boxes and combo boxes, then tidies or checks what the user types. Decimal boxes
' filter each keystroke through SoNumeros and are rewritten to two decimals when they lose focus,
' while the name boxes are upper-cased. The unlock button enables grp_dados_empresa and grp_sms
' after a two-click password step. Leaving the company-code box pads the code and calls
' Pesquisar_Empresa. Other handlers open frm_cad_comissao_variavel or reset the stored SMS count
' and report it through the SMS web service.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Data.Odbc
Imports System.Net.Mail
Imports SyroVo.clsClassesNFe
Imports System.Security.Cryptography.X509Certificates
Imports System.Data.OleDb
Imports SyroVo

Partial Public Class frm_cad_empresa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the current empresa record in TB into the form. limpar_form clears it first, so a field
    ''' it clears that then fails to read or convert keeps its cleared value, not the company shown
    ''' before. On Error Resume Next lets the remaining fields still load.
    ''' </summary>
    Private Sub atualizar_form()
        Call limpar_form()
        On Error Resume Next

        ' Plain text and combo fields take the stored value as is. A field holding null cannot
        ' convert to String, so that control stays as limpar_form left it.
        txt_razao_social.Text = TB.Fields.Item("razao_social").Value
        txt_nome_fantasia.Text = TB.Fields.Item("nome_fantasia").Value
        txt_endereco.Text = TB.Fields.Item("endereco").Value
        txt_bairro.Text = TB.Fields.Item("bairro").Value
        cmb_uf.Text = TB.Fields.Item("uf").Value
        cmb_cidade.Text = TB.Fields.Item("cidade").Value
        txt_cep.Text = TB.Fields.Item("cep").Value
        cmb_pais.Text = TB.Fields.Item("pais").Value
        txt_telefone_1.Text = TB.Fields.Item("telefone_1").Value
        txt_telefone_2.Text = TB.Fields.Item("telefone_2").Value
        txt_fax.Text = TB.Fields.Item("fax").Value
        txt_email.Text = TB.Fields.Item("email").Value
        txt_site.Text = TB.Fields.Item("site").Value
        txt_cnpj.Text = TB.Fields.Item("cnpj").Value
        txt_ie.Text = TB.Fields.Item("ie").Value
        txt_mensagem_sistema.Text = TB.Fields.Item("mensagem_sistema").Value
        txt_mensagem_venda.Text = TB.Fields.Item("mensagem_venda").Value
        cmb_bandeira.Text = TB.Fields.Item("bandeira").Value
        ' #0.00 keeps at least one integer digit, rounds to two decimals and uses the culture's
        ' separator: a stored 7.129 shows as 7,13 under a comma culture and 0.5 as 0,50.
        txt_maior_desconto.Text = Format(TB.Fields.Item("maior_desconto").Value, "#0.00")
        txt_margem_minima_atacado.Text = Format(TB.Fields.Item("margem_minima_atacado").Value, "#0.00")
        txt_margem_minima_varejo.Text = Format(TB.Fields.Item("margem_minima_varejo").Value, "#0.00")
        ' qtde_max_parc_vista is also shown with two decimals, so a stored 3 reads 3,00 under a
        ' comma culture.
        txt_qtd_max_parc_vista.Text = Format(TB.Fields.Item("qtde_max_parc_vista").Value, "#0.00")
        cmb_imprimir_em.Text = TB.Fields.Item("imprimir_em").Value
        cmb_obrigatorio_dados_cliente.Text = TB.Fields.Item("obrigatorio_dados_cliente").Value
        cmb_sistema_comissao.Text = TB.Fields.Item("sistema_comissao").Value
        cmb_emitir_contrato.Text = TB.Fields.Item("emitir_contrato").Value
        cmb_emitir_anexo.Text = TB.Fields.Item("emitir_anexo").Value
        cmb_verificar_montagem.Text = TB.Fields.Item("verificar_montagem").Value
        ' The prox_ counters below are copied without Format, so they appear exactly as TB returns
        ' them.
        txt_prox_orcamento.Text = TB.Fields.Item("prox_orcamento").Value
        txt_prox_venda.Text = TB.Fields.Item("prox_venda").Value
        txt_prox_duplicata.Text = TB.Fields.Item("prox_duplicata").Value
        txt_prox_fecha_cx.Text = TB.Fields.Item("prox_fecha_cx").Value
        txt_prox_os.Text = TB.Fields.Item("prox_os").Value
        txt_prox_oc.Text = TB.Fields.Item("prox_oc").Value
        txt_prox_recibo.Text = TB.Fields.Item("prox_recibo").Value
        txt_prox_nfe.Text = TB.Fields.Item("prox_nfe").Value
        txt_prox_lote.Text = TB.Fields.Item("prox_lote").Value
        ' Setting the combo's Text here does not raise cmb_optante_simples_LostFocus, so loading a
        ' record leaves the visibility of the ICMS rate box and its labels as it was.
        cmb_optante_simples.Text = TB.Fields.Item("optante_simples").Value
        txt_aliquota_icms.Text = Format(TB.Fields.Item("aliquota_icms").Value, "#0.00")
        txt_codigo_municipio.Text = TB.Fields.Item("codigo_municipio").Value
        txt_cod_mod_dcto_fiscal.Text = TB.Fields.Item("cod_mod_dcto_fiscal").Value
        txt_serie.Text = TB.Fields.Item("serie").Value
        cmb_crt.Text = TB.Fields.Item("crt").Value
        txt_especie.Text = TB.Fields.Item("especie").Value
        txt_marca.Text = TB.Fields.Item("marca").Value
        cmb_imp_cupom_fiscal.Text = TB.Fields.Item("imp_cupom_fiscal").Value
        cmb_id_atendimento_na_venda.Text = TB.Fields.Item("id_atendimento_na_venda").Value
        cmb_alterar_coeficiente.Text = TB.Fields.Item("alterar_coeficiente").Value
        cmb_agendamento_obrigatorio.Text = TB.Fields.Item("agendamento_obrigatorio").Value
        ' ##0.00 yields the same text as #0.00, since leading # positions add no padding: 5 shows
        ' as 5,00 under either pattern.
        txt_desconto_01.Text = Format(TB.Fields.Item("desconto_01").Value, "##0.00")
        txt_desconto_02.Text = Format(TB.Fields.Item("desconto_02").Value, "##0.00")
        txt_desconto_03.Text = Format(TB.Fields.Item("desconto_03").Value, "##0.00")
        txt_desconto_04.Text = Format(TB.Fields.Item("desconto_04").Value, "##0.00")
        txt_prox_montagem.Text = TB.Fields.Item("prox_montagem").Value
        txt_prox_pos_venda.Text = TB.Fields.Item("prox_pos_venda").Value
        cmb_modelo_venda.Text = TB.Fields.Item("modelo_venda").Value
        cmb_solicitar_medida.Text = TB.Fields.Item("solicitar_medida").Value
        txt_endereco_numero.Text = TB.Fields.Item("numero").Value
        txt_chave_nfe.Text = TB.Fields.Item("chave_nfe").Value
        cmb_msg_limite_cliente.Text = TB.Fields.Item("mensagem_limite_cliente").Value
        cmb_obrigatorio_email_cliente.Text = TB.Fields.Item("obrigatorio_email_cliente").Value
        txt_achar_promob_em.Text = TB.Fields.Item("achar_promob_em").Value
        txt_somar_dias_entrega.Text = TB.Fields.Item("qtde_dias_entrega").Value
        cmb_uteis_corridos.Text = TB.Fields.Item("dias_corridos_uteis_entrega").Value
        txt_identificacao_origem_sms.Text = TB.Fields.Item("identificacao_origem_sms").Value
        txt_destino_1_sms.Text = TB.Fields.Item("destino_1_sms").Value
        txt_destino_2_sms.Text = TB.Fields.Item("destino_2_sms").Value
        cmb_venda_sms.Text = TB.Fields.Item("venda_sms").Value
        cmb_venda_cliente_sms.Text = TB.Fields.Item("venda_cliente_sms").Value
        txt_quantidade_sms.Text = TB.Fields.Item("quantidade_sms").Value
        cmb_usar_sms.Text = TB.Fields.Item("usar_sms").Value
        cmb_inicio_montagem_sms.Text = TB.Fields.Item("inicio_montagem_sms").Value
        cmb_termino_montagem_sms.Text = TB.Fields.Item("termino_montagem_sms").Value
        cmb_entrega_mercadoria_sms.Text = TB.Fields.Item("entrega_mercadoria_sms").Value
        txt_conferencia_medida.Text = TB.Fields.Item("conferencia_medida").Value
        txt_liberacao_financeira.Text = TB.Fields.Item("liberacao_financeira").Value
        txt_revisao_projeto.Text = TB.Fields.Item("revisao_projeto").Value
        txt_implantacao_pedido.Text = TB.Fields.Item("implantacao_pedido").Value
        txt_chegada_mercadoria.Text = TB.Fields.Item("chegada_mercadoria").Value
        txt_programacao_entrega.Text = TB.Fields.Item("programacao_entrega").Value
        txt_programacao_montagem.Text = TB.Fields.Item("programacao_montagem").Value
        cmb_autonumeracao_oc.Text = TB.Fields.Item("autonumeracao_oc").Value
        txt_percentual_vale_funcionario.Text = Format(TB.Fields.Item("percentual_vale_funcionario").Value, "##0.00")
        cmb_modelo_montagem.Text = TB.Fields.Item("modelo_montagem").Value
        cmb_imprimir_no_pdv.Text = TB.Fields.Item("imprimir_no_pdv").Value
        cmb_porta.Text = TB.Fields.Item("porta_impressao").Value
        lbl_codigo_uf.Text = TB.Fields.Item("codigo_uf").Value
        ' The city-code label reads the same codigo_municipio column as txt_codigo_municipio, so
        ' both show one value.
        lbl_codigo_cidade.Text = TB.Fields.Item("codigo_municipio").Value
        ' The country-code label is set to a fixed literal rather than read from TB, so it never
        ' changes with the record loaded.
        lbl_codigo_pais.Text = "1058"
        cmb_na_vez.Text = TB.Fields.Item("na_vez").Value
        txt_contrato.Text = TB.Fields.Item("contrato").Value
        TXT_SMTP_EMPRESA.Text = TB.Fields.Item("smtp_empresa").Value
        TXT_PORTA.Text = TB.Fields.Item("porta").Value
        txt_comissao_montador.Text = Format(TB.Fields.Item("comissao_montador").Value, "##0.00")
        txt_imposto_acumulado.Text = Format(TB.Fields.Item("imposto_acumulado").Value, "##0.00")
        cmb_ref_obrigatoria.Text = TB.Fields.Item("referencia_obrigatoria").Value
        cmb_sistema_comissao_montador.Text = TB.Fields.Item("sistema_comissao_montador").Value
        txt_valor_acrescimo_nota.Text = Format(TB.Fields.Item("valor_acrescimo_nota").Value, "##0.00")

        txt_media_consumo.Text = Format(TB.Fields.Item("media_consumo").Value, "##0.00")
        txt_valor_combustivel.Text = Format(TB.Fields.Item("valor_combustivel").Value, "##0.00")
        txt_aditivo_consumo.Text = Format(TB.Fields.Item("aditivo_consumo").Value, "##0.00")
        txt_medida_dc.Text = Format(TB.Fields.Item("medida_dc").Value, "##0.00")
        txt_medida_fc.Text = Format(TB.Fields.Item("medida_fc").Value, "##0.00")
        txt_prazo_entrega_futura.Text = TB.Fields.Item("prazo_entrega_futura").Value
        txt_contrato_banco.Text = TB.Fields.Item("contrato_banco").Value
        ' taxa_juros is copied unformatted, unlike the taxa_promob_ fields further down, which are
        ' forced to two decimals.
        txt_taxa_juros.Text = TB.Fields.Item("taxa_juros").Value
        cmb_dados_ate.Text = TB.Fields.Item("obrigatorio_dados_ate").Value
        cmb_data_entrega_automatica.Text = TB.Fields.Item("data_entrega_automatica").Value

        cmb_agenda_vendas.Text = TB.Fields.Item("agenda_vendas").Value
        txt_taxa_promob_30.Text = Format(TB.Fields.Item("taxa_promob_30").Value, "##0.00")
        txt_taxa_promob_60.Text = Format(TB.Fields.Item("taxa_promob_60").Value, "##0.00")
        txt_taxa_promob_90.Text = Format(TB.Fields.Item("taxa_promob_90").Value, "##0.00")

    End Sub

    Private Sub cmb_optante_simples_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_optante_simples.LostFocus
        ' The test is an exact, case-sensitive match on Sim; any other text, including an empty
        ' box or sim, takes the Else branch.
        If cmb_optante_simples.Text = "Sim" Then
            Label41.Visible = True
            Label42.Visible = True
            txt_aliquota_icms.Visible = True
        Else
            Label41.Visible = False
            Label42.Visible = False
            txt_aliquota_icms.Visible = False
            ' Hiding the rate also zeroes it, so a hidden rate is never kept. The notice appears
            ' on every exit from the combo while it is not Sim, even when the rate was already
            ' zero.
            txt_aliquota_icms.Text = "0,00"
            MsgBox("O valor da alíquota do ICMS esta sendo zerado.", vbInformation, "Informação")
        End If
    End Sub

    Private Sub bt_sair_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_desbloquear.Click
        ' The first click only reveals the password box; a later click, made while the box is
        ' visible, checks the entry.
        If Not grp_senha.Visible Then
            grp_senha.Visible = True
            txt_senha.Focus()
        ElseIf grp_senha.Visible Then
            ' On a mismatch nothing changes and no message is shown, so the box stays open for
            ' another try. On a match the two groups are enabled and focus moves to the company
            ' code.
            If txt_senha.Text = vSenha_Geral Then
                grp_senha.Visible = False
                grp_dados_empresa.Enabled = True
                grp_sms.Enabled = True
                txt_empresa.Focus()
            End If
        End If
    End Sub

    Private Sub txt_cnpj_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_cnpj.LostFocus
        ' The warning neither holds focus nor clears the box, so an invalid CNPJ stays in the
        ' field. The MsgBox result is kept in vMensagem.
        If Not checkCGC(txt_cnpj.Text) Then
            vMensagem = MsgBox("CNPJ inválido", vbCritical, "Aviso")
        End If
    End Sub

    Private Sub txt_desconto_01_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_desconto_01.KeyPress
        Dim C As Short
        ' Asc gives the key's character code. Whenever SoNumeros returns 0, setting Handled keeps
        ' that character out of the box; any other result lets the key through.
        C = Microsoft.VisualBasic.Asc(e.KeyChar)
        C = SoNumeros(C)
        If C = 0 Then e.Handled = True
    End Sub
    ''' <summary>
    ''' Normalises the entry to two decimals. CDbl and ToString both use the current culture, so
    ''' under a comma-decimal culture "12,5" becomes "12,50" and ",5" becomes "0,50". An empty box
    ''' becomes "0,00", and so does text that is no number.
    ''' </summary>
    Private Sub txt_desconto_01_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_desconto_01.LostFocus
        If Not txt_desconto_01.Text = "" Then
            ' Text that never passes through KeyPress, such as a context-menu paste, can still be
            ' non-numeric, so IsNumeric guards CDbl against an exception.
            Dim valor As Double = If(IsNumeric(Me.txt_desconto_01.Text), CDbl(Me.txt_desconto_01.Text), 0)
            ' Under a comma culture 7.129 becomes 7,13 and 12 becomes 12,00.
            txt_desconto_01.Text = valor.ToString("#0.00")
        Else
            ' The empty case writes a comma literal directly rather than formatting zero, so it
            ' matches the numeric branch only under a comma-decimal culture.
            Me.txt_desconto_01.Text = "0,00"
        End If
    End Sub

    Private Sub txt_desconto_02_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_desconto_02.KeyPress
        Dim C As Short
        C = Microsoft.VisualBasic.Asc(e.KeyChar)
        C = SoNumeros(C)
        If C = 0 Then e.Handled = True
    End Sub
    Private Sub txt_desconto_02_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_desconto_02.LostFocus
        ' Same two-decimal normalisation as txt_desconto_01_LostFocus, including the comma literal
        ' for an empty box.
        If Not txt_desconto_02.Text = "" Then
            Dim valor As Double = If(IsNumeric(Me.txt_desconto_02.Text), CDbl(Me.txt_desconto_02.Text), 0)
            txt_desconto_02.Text = valor.ToString("#0.00")
        Else
            Me.txt_desconto_02.Text = "0,00"
        End If
    End Sub

    Private Sub txt_desconto_03_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_desconto_03.KeyPress
        Dim C As Short
        C = Microsoft.VisualBasic.Asc(e.KeyChar)
        C = SoNumeros(C)
        If C = 0 Then e.Handled = True
    End Sub
    Private Sub txt_desconto_03_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_desconto_03.LostFocus
        ' Same normalisation again; only the control differs.
        If Not txt_desconto_03.Text = "" Then
            Dim valor As Double = If(IsNumeric(Me.txt_desconto_03.Text), CDbl(Me.txt_desconto_03.Text), 0)
            txt_desconto_03.Text = valor.ToString("#0.00")
        Else
            Me.txt_desconto_03.Text = "0,00"
        End If
    End Sub

    Private Sub txt_desconto_04_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_desconto_04.KeyPress
        Dim C As Short
        C = Microsoft.VisualBasic.Asc(e.KeyChar)
        C = SoNumeros(C)
        If C = 0 Then e.Handled = True
    End Sub
    Private Sub txt_desconto_04_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_desconto_04.LostFocus
        If Not txt_desconto_04.Text = "" Then
            Dim valor As Double = If(IsNumeric(Me.txt_desconto_04.Text), CDbl(Me.txt_desconto_04.Text), 0)
            txt_desconto_04.Text = valor.ToString("#0.00")
        Else
            Me.txt_desconto_04.Text = "0,00"
        End If
    End Sub

    Private Sub txt_razao_social_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_razao_social.LostFocus
        ' Upper-casing follows the current culture and runs on every focus loss, so text typed or
        ' pasted in lower case is rewritten each time.
        txt_razao_social.Text = txt_razao_social.Text.ToUpper
    End Sub

    Private Sub txt_nome_fantasia_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_nome_fantasia.LostFocus
        txt_nome_fantasia.Text = txt_nome_fantasia.Text.ToUpper
    End Sub

    Private Sub bt_enviar_quantidade_sms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_enviar_quantidade_sms.Click
        ' The update has no WHERE clause, so quantidade_sms is set to 1.00 on every empresa row.
        ' It runs before the send, so the count is already reset if the service call then throws.
        sql = "update empresa set quantidade_sms = '1.00'"
        Conexao.Execute(sql)
        Dim ServicoSMS As New WebServicePelvatec.ServicosPelvatec
        ' The message quotes txt_quantidade_sms as the form still shows it, which is the count
        ' before the reset because the box is not reloaded here. The service's return value is
        ' kept in vPesquisa0 and is not inspected.
        vPesquisa0 = ServicoSMS.enviarSMS(vUsuarioSMS, vSenhaSMS, vTelefoneSMS, "Cliente " & txt_identificacao_origem_sms.Text & " emitiu " & txt_quantidade_sms.Text & " SMS.")
    End Sub

    Private Sub cmb_sistema_comissao_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_sistema_comissao.LostFocus
        ' This is an exact match on Progressiva. The company code must be filled; otherwise a
        ' prompt is shown instead. frm_cad_comissao_variavel opens through Show, so it is not
        ' modal and this form stays usable.
        If cmb_sistema_comissao.Text = "Progressiva" Then
            If txt_empresa.Text <> "" Then
                frm_cad_comissao_variavel.Show()
            Else
                MsgBox("Informe a empresa.", vbInformation, "Informação.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same keystroke filter as the discount fields.
    ''' </summary>
    Private Sub txt_conferencia_medida_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_conferencia_medida.KeyPress
        Dim C As Short
        C = Microsoft.VisualBasic.Asc(e.KeyChar)
        C = SoNumeros(C)
        If C = 0 Then e.Handled = True
    End Sub

    Private Sub txt_liberacao_financeira_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_liberacao_financeira.KeyPress
        Dim C As Short
        C = Microsoft.VisualBasic.Asc(e.KeyChar)
        C = SoNumeros(C)
        If C = 0 Then e.Handled = True
    End Sub

    Private Sub txt_revisao_projeto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_revisao_projeto.KeyPress
        Dim C As Short
        C = Microsoft.VisualBasic.Asc(e.KeyChar)
        C = SoNumeros(C)
        If C = 0 Then e.Handled = True
    End Sub

    Private Sub txt_implantacao_pedido_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_implantacao_pedido.KeyPress
        Dim C As Short
        C = Microsoft.VisualBasic.Asc(e.KeyChar)
        C = SoNumeros(C)
        If C = 0 Then e.Handled = True
    End Sub

    Private Sub txt_chegada_mercadoria_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_chegada_mercadoria.KeyPress
        Dim C As Short
        C = Microsoft.VisualBasic.Asc(e.KeyChar)
        C = SoNumeros(C)
        If C = 0 Then e.Handled = True
    End Sub

    Private Sub txt_programacao_entrega_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_programacao_entrega.KeyPress
        Dim C As Short
        C = Microsoft.VisualBasic.Asc(e.KeyChar)
        C = SoNumeros(C)
        If C = 0 Then e.Handled = True
    End Sub

    Private Sub txt_programacao_montagem_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_programacao_montagem.KeyPress
        Dim C As Short
        C = Microsoft.VisualBasic.Asc(e.KeyChar)
        C = SoNumeros(C)
        If C = 0 Then e.Handled = True
    End Sub

    Private Sub txt_percentual_vale_funcionario_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_percentual_vale_funcionario.KeyPress
        Dim C As Short
        C = Microsoft.VisualBasic.Asc(e.KeyChar)
        C = SoNumeros(C)
        If C = 0 Then e.Handled = True
    End Sub
    Private Sub txt_percentual_vale_funcionario_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_percentual_vale_funcionario.LostFocus
        ' Same two-decimal normalisation as the discount boxes: 15 becomes 15,00 and an empty box
        ' becomes 0,00.
        If Not txt_percentual_vale_funcionario.Text = "" Then
            Dim valor As Double = If(IsNumeric(Me.txt_percentual_vale_funcionario.Text), CDbl(Me.txt_percentual_vale_funcionario.Text), 0)
            txt_percentual_vale_funcionario.Text = valor.ToString("#0.00")
        Else
            Me.txt_percentual_vale_funcionario.Text = "0,00"
        End If
    End Sub

    Private Sub txt_empresa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_empresa.LostFocus
        If Not txt_empresa.Text = "" Then
            ' Codes shorter than three characters get leading zeros, so 7 becomes 007 and 42
            ' becomes 042, while 1234 stays as typed. Pesquisar_Empresa then sees the padded text.
            ' An empty box skips both steps.
            txt_empresa.Text = txt_empresa.Text.PadLeft(3, "0"c)
            Pesquisar_Empresa()
        End If
    End Sub

End Class
