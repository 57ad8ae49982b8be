' Writes the company settings shown on the form to the empresa table over the shared Conexao
' connection, and keeps the numeric fields in a fixed text form while the user edits them.
' alterar_bd updates the row whose ID_EMPRESA equals txt_empresa, and Gravar_BD inserts a new row.
' Both build their statement in the shared sql field from the controls' text, pass free text
' through EscaparSql and turn comma decimals into dot decimals. The KeyPress handlers reject keys
' through SoNumeros, and the LostFocus handlers rewrite the decimal and installment fields, so by
' save time those fields hold plain numbers.
Imports ADODB
Imports System.Security.Cryptography
Imports System.Drawing.Printing


Partial Public Class frm_cad_empresa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes a value fit between single quotes in MySQL. Backslashes are doubled because MySQL
    ''' reads them as escape characters inside string literals. Each quote is doubled so it stays
    ''' part of the text. Nothing becomes an empty string, so the column receives '' instead of
    ''' breaking the concatenation.
    ''' </summary>
    Private Function EscaparSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        ' Worked example: the text a\b'c becomes a\\b''c, which MySQL reads back inside the quotes
        ' as a\b'c. Neither replacement adds the character the other one looks for, so the order
        ' of the two Replace calls does not change the result.
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' The statement overwrites the shared sql field, so whatever an earlier statement left there
    ''' is lost. Any exception from the CInt conversions or from Execute leaves this method at once.
    ''' codigo_uf and codigo_pais are read from labels, not text boxes, so they save whatever
    ''' atualizar_form last put there; for codigo_pais that is the fixed "1058".
    ''' </summary>
    Private Sub alterar_bd()

        ' Every value is sent as a quoted literal, numbers included, and MySQL converts it to the
        ' column type. Decimal fields swap the comma for a dot because the form shows comma
        ' decimals, so "7,50" is sent as '7.50'. The stage deadline fields go through CInt instead
        ' of EscaparSql. Empty or non-numeric text there throws before the statement is complete,
        ' so nothing is written, and "007" is sent as '7'. Only the row whose ID_EMPRESA equals
        ' txt_empresa is changed; if none matches, the statement changes nothing.
        sql = "update empresa set " & _
        "razao_social = '" & EscaparSql(txt_razao_social.Text) & "', " & _
        "nome_fantasia = '" & EscaparSql(txt_nome_fantasia.Text) & "', " & _
        "endereco =  '" & EscaparSql(txt_endereco.Text) & "', " & _
        "bairro = '" & EscaparSql(txt_bairro.Text) & "', " & _
        "uf = '" & EscaparSql(cmb_uf.Text) & "', " & _
        "cidade = '" & EscaparSql(cmb_cidade.Text) & "', " & _
        "cep = '" & EscaparSql(txt_cep.Text) & "', " & _
        "pais = '" & EscaparSql(cmb_pais.Text) & "', " & _
        "telefone_1 = '" & EscaparSql(txt_telefone_1.Text) & "', " & _
        "telefone_2 = '" & EscaparSql(txt_telefone_2.Text) & "', " & _
        "fax = '" & EscaparSql(txt_fax.Text) & "', " & _
        "email = '" & EscaparSql(txt_email.Text) & "', " & _
        "site = '" & EscaparSql(txt_site.Text) & "', " & _
        "cnpj = '" & EscaparSql(txt_cnpj.Text) & "', " & _
        "ie = '" & EscaparSql(txt_ie.Text) & "', " & _
        "mensagem_sistema = '" & EscaparSql(txt_mensagem_sistema.Text) & "', " & _
        "mensagem_venda = '" & EscaparSql(txt_mensagem_venda.Text) & "', " & _
        "bandeira = '" & EscaparSql(cmb_bandeira.Text) & "', " & _
        "maior_desconto ='" & EscaparSql(Replace(txt_maior_desconto.Text, ",", ".")) & "', " & _
        "margem_minima_atacado = '" & EscaparSql(Replace(txt_margem_minima_atacado.Text, ",", ".")) & "', " & _
        "margem_minima_varejo = '" & EscaparSql(Replace(txt_margem_minima_varejo.Text, ",", ".")) & "', " & _
        "qtde_max_parc_vista = '" & EscaparSql(Replace(txt_qtd_max_parc_vista.Text, ",", ".")) & "', " & _
        "imprimir_em = '" & EscaparSql(cmb_imprimir_em.Text) & "', " & _
        "obrigatorio_dados_cliente = '" & EscaparSql(cmb_obrigatorio_dados_cliente.Text) & "', " & _
        "sistema_comissao = '" & EscaparSql(cmb_sistema_comissao.Text) & "', " & _
        "emitir_contrato = '" & EscaparSql(cmb_emitir_contrato.Text) & "', " & _
        "emitir_anexo = '" & EscaparSql(cmb_emitir_anexo.Text) & "', " & _
        "verificar_montagem = '" & EscaparSql(cmb_verificar_montagem.Text) & "', " & _
        "prox_orcamento = '" & EscaparSql(txt_prox_orcamento.Text) & "', " & _
        "prox_venda = '" & EscaparSql(txt_prox_venda.Text) & "', " & _
        "prox_duplicata = '" & EscaparSql(txt_prox_duplicata.Text) & "', " & _
        "prox_fecha_cx = '" & EscaparSql(txt_prox_fecha_cx.Text) & "', " & _
        "prox_os = '" & EscaparSql(txt_prox_os.Text) & "', " & _
        "prox_oc = '" & EscaparSql(txt_prox_oc.Text) & "', " & _
        "prox_recibo = '" & EscaparSql(txt_prox_recibo.Text) & "', " & _
        "prox_nfe = '" & EscaparSql(txt_prox_nfe.Text) & "', " & _
        "prox_lote = '" & EscaparSql(txt_prox_lote.Text) & "', " & _
        "optante_simples = '" & EscaparSql(cmb_optante_simples.Text) & "', " & _
        "aliquota_icms = '" & EscaparSql(Replace(txt_aliquota_icms.Text, ",", ".")) & "', " & _
        "codigo_municipio = '" & EscaparSql(txt_codigo_municipio.Text) & "', " & _
        "cod_mod_dcto_fiscal = '" & EscaparSql(txt_cod_mod_dcto_fiscal.Text) & "', " & _
        "serie = '" & EscaparSql(txt_serie.Text) & "', " & _
        "crt = '" & EscaparSql(cmb_crt.Text) & "', " & _
        "especie = '" & EscaparSql(txt_especie.Text) & "', " & _
        "marca = '" & EscaparSql(txt_marca.Text) & "', " & _
        "imp_cupom_fiscal = '" & EscaparSql(cmb_imp_cupom_fiscal.Text) & "', " & _
        "codigo_uf = '" & EscaparSql(lbl_codigo_uf.Text) & "', " & _
        "codigo_pais = '" & EscaparSql(lbl_codigo_pais.Text) & "', " & _
        "id_atendimento_na_venda = '" & EscaparSql(cmb_id_atendimento_na_venda.Text) & "', " & _
        "alterar_coeficiente = '" & EscaparSql(cmb_alterar_coeficiente.Text) & "', " & _
        "agendamento_obrigatorio = '" & EscaparSql(cmb_agendamento_obrigatorio.Text) & "', " & _
        "desconto_01 = '" & EscaparSql(Replace(txt_desconto_01.Text, ",", ".")) & "', " & _
        "desconto_02 = '" & EscaparSql(Replace(txt_desconto_02.Text, ",", ".")) & "', " & _
        "desconto_03 = '" & EscaparSql(Replace(txt_desconto_03.Text, ",", ".")) & "', " & _
        "desconto_04 = '" & EscaparSql(Replace(txt_desconto_04.Text, ",", ".")) & "', " & _
        "prox_montagem = '" & EscaparSql(txt_prox_montagem.Text) & "', " & _
        "prox_pos_venda = '" & EscaparSql(txt_prox_pos_venda.Text) & "', " & _
        "modelo_venda = '" & EscaparSql(cmb_modelo_venda.Text) & "', " & _
        "solicitar_medida = '" & EscaparSql(cmb_solicitar_medida.Text) & "', " & _
        "numero = '" & EscaparSql(txt_endereco_numero.Text) & "', " & _
        "chave_nfe = '" & EscaparSql(txt_chave_nfe.Text) & "', " & _
        "mensagem_limite_cliente = '" & EscaparSql(cmb_msg_limite_cliente.Text) & "', " & _
        "obrigatorio_email_cliente = '" & EscaparSql(cmb_obrigatorio_email_cliente.Text) & "', " & _
        "achar_promob_em = '" & EscaparSql(txt_achar_promob_em.Text) & "', " & _
        "qtde_dias_entrega = '" & EscaparSql(txt_somar_dias_entrega.Text) & "', " & _
        "dias_corridos_uteis_entrega = '" & EscaparSql(cmb_uteis_corridos.Text) & "', " & _
        "identificacao_origem_sms = '" & EscaparSql(txt_identificacao_origem_sms.Text) & "', " & _
        "destino_1_sms = '" & EscaparSql(txt_destino_1_sms.Text) & "', " & _
        "destino_2_sms = '" & EscaparSql(txt_destino_2_sms.Text) & "', " & _
        "venda_sms = '" & EscaparSql(cmb_venda_sms.Text) & "', " & _
        "venda_cliente_sms = '" & EscaparSql(cmb_venda_cliente_sms.Text) & "', " & _
        "usar_sms = '" & EscaparSql(cmb_usar_sms.Text) & "', " & _
        "inicio_montagem_sms = '" & EscaparSql(cmb_inicio_montagem_sms.Text) & "', " & _
        "termino_montagem_sms = '" & EscaparSql(cmb_termino_montagem_sms.Text) & "', " & _
        "entrega_mercadoria_sms = '" & EscaparSql(cmb_entrega_mercadoria_sms.Text) & "', " & _
        "conferencia_medida = '" & CStr(CInt(txt_conferencia_medida.Text)) & "', " & _
        "liberacao_financeira = '" & CStr(CInt(txt_liberacao_financeira.Text)) & "', " & _
        "revisao_projeto = '" & CStr(CInt(txt_revisao_projeto.Text)) & "', " & _
        "implantacao_pedido = '" & CStr(CInt(txt_implantacao_pedido.Text)) & "', " & _
        "chegada_mercadoria = '" & CStr(CInt(txt_chegada_mercadoria.Text)) & "', " & _
        "programacao_entrega = '" & CStr(CInt(txt_programacao_entrega.Text)) & "', " & _
        "programacao_montagem = '" & CStr(CInt(txt_programacao_montagem.Text)) & "', " & _
        "autonumeracao_oc = '" & EscaparSql(cmb_autonumeracao_oc.Text) & "', " & _
        "percentual_vale_funcionario = '" & EscaparSql(Replace(txt_percentual_vale_funcionario.Text, ",", ".")) & "', " & _
        "modelo_montagem = '" & EscaparSql(cmb_modelo_montagem.Text) & "', " & _
        "imprimir_no_pdv = '" & EscaparSql(cmb_imprimir_no_pdv.Text) & "', " & _
        "porta_impressao = '" & EscaparSql(cmb_porta.Text) & "', " & _
        "contrato = '" & EscaparSql(txt_contrato.Text) & "', " & _
        "na_vez = '" & EscaparSql(cmb_na_vez.Text) & "' " & _
        "WHERE ID_EMPRESA = '" & EscaparSql(txt_empresa.Text) & "'"

        ' Execute reports no affected-row count that this method checks, so an update that matches
        ' no row finishes without any message to the user.
        Conexao.Execute(sql)

    End Sub

    ''' <summary>
    ''' id_empresa is stored exactly as txt_empresa reads, so after its LostFocus padding a code
    ''' typed as "7" is stored as "007", the same text alterar_bd later matches in its WHERE. The
    ''' seven stage fields go through CInt here too, so an empty one throws while the string is
    ''' being built and no row is created. The prox_ counters and the other free fields are sent as
    ''' typed.
    ''' </summary>
    Private Sub Gravar_BD()
        ' The column list and the values list pair up by position. A field added or moved in one
        ' must be added or moved at the same place in the other; the update above names its
        ' fields, so order only matters here. contrato is not in this list, so a new row gets
        ' whatever the table supplies for it until the first update.
        sql = "insert into " & _
        "empresa(id_empresa,razao_social,nome_fantasia,endereco,bairro,uf,cidade,cep,pais,telefone_1,telefone_2,fax, email,site,cnpj,ie, mensagem_sistema,mensagem_venda,bandeira,maior_desconto,margem_minima_atacado,margem_minima_varejo, qtde_max_parc_vista,imprimir_em,obrigatorio_dados_cliente,sistema_comissao,emitir_contrato,emitir_anexo,verificar_montagem, prox_orcamento,prox_venda,prox_duplicata,prox_fecha_cx,prox_os,prox_oc,prox_recibo,prox_nfe,prox_lote,optante_simples,aliquota_icms, codigo_municipio,cod_mod_dcto_fiscal,serie,crt,especie,marca,imp_cupom_fiscal,codigo_uf,codigo_pais,id_atendimento_na_venda,alterar_coeficiente,agendamento_obrigatorio, desconto_01,desconto_02,desconto_03,desconto_04,prox_montagem,prox_pos_venda,modelo_venda,solicitar_medida,numero,chave_nfe,mensagem_limite_cliente, obrigatorio_email_cliente,achar_promob_em,qtde_dias_entrega,dias_corridos_uteis_entrega,identificacao_origem_sms,destino_1_sms,destino_2_sms,venda_sms,venda_cliente_sms, usar_sms,inicio_montagem_sms,termino_montagem_sms,entrega_mercadoria_sms,conferencia_medida,liberacao_financeira,revisao_projeto,implantacao_pedido,chegada_mercadoria, programacao_entrega,programacao_montagem,autonumeracao_oc,percentual_vale_funcionario,modelo_montagem,imprimir_no_pdv,porta_impressao,na_vez) " & _
        "values ('" & EscaparSql(txt_empresa.Text) & "', '" & _
        "" & EscaparSql(txt_razao_social.Text) & "','" & _
        "" & EscaparSql(txt_nome_fantasia.Text) & "', '" & _
        "" & EscaparSql(txt_endereco.Text) & "','" & _
        "" & EscaparSql(txt_bairro.Text) & "','" & _
        "" & EscaparSql(cmb_uf.Text) & "','" & _
        "" & EscaparSql(cmb_cidade.Text) & "','" & _
        "" & EscaparSql(txt_cep.Text) & "','" & _
        "" & EscaparSql(cmb_pais.Text) & "', '" & _
        "" & EscaparSql(txt_telefone_1.Text) & "','" & _
        "" & EscaparSql(txt_telefone_2.Text) & "','" & _
        "" & EscaparSql(txt_fax.Text) & "','" & _
        "" & EscaparSql(txt_email.Text) & "','" & _
        "" & EscaparSql(txt_site.Text) & "','" & _
        "" & EscaparSql(txt_cnpj.Text) & "', '" & _
        "" & EscaparSql(txt_ie.Text) & "','" & _
        "" & EscaparSql(txt_mensagem_sistema.Text) & "','" & _
        "" & EscaparSql(txt_mensagem_venda.Text) & "','" & _
        "" & EscaparSql(cmb_bandeira.Text) & "','" & _
        "" & EscaparSql(Replace(txt_maior_desconto.Text, ",", ".")) & "', '" & _
        "" & EscaparSql(Replace(txt_margem_minima_atacado.Text, ",", ".")) & "', '" & _
        "" & EscaparSql(Replace(txt_margem_minima_varejo.Text, ",", ".")) & "','" & _
        "" & EscaparSql(Replace(txt_qtd_max_parc_vista.Text, ",", ".")) & "', '" & _
        "" & EscaparSql(cmb_imprimir_em.Text) & "','" & _
        "" & EscaparSql(cmb_obrigatorio_dados_cliente.Text) & "','" & _
        "" & EscaparSql(cmb_sistema_comissao.Text) & "','" & _
        "" & EscaparSql(cmb_emitir_contrato.Text) & "','" & _
        "" & EscaparSql(cmb_emitir_anexo.Text) & "', '" & _
        "" & EscaparSql(cmb_verificar_montagem.Text) & "','" & _
        "" & EscaparSql(txt_prox_orcamento.Text) & "','" & _
        "" & EscaparSql(txt_prox_venda.Text) & "', '" & _
        "" & EscaparSql(txt_prox_duplicata.Text) & "','" & _
        "" & EscaparSql(txt_prox_fecha_cx.Text) & "', '" & _
        "" & EscaparSql(txt_prox_os.Text) & "','" & _
        "" & EscaparSql(txt_prox_oc.Text) & "','" & _
        "" & EscaparSql(txt_prox_recibo.Text) & "','" & _
        "" & EscaparSql(txt_prox_nfe.Text) & "','" & _
        "" & EscaparSql(txt_prox_lote.Text) & "','" & _
        "" & EscaparSql(cmb_optante_simples.Text) & "', '" & _
        "" & EscaparSql(Replace(txt_aliquota_icms.Text, ",", ".")) & "','" & _
        "" & EscaparSql(txt_codigo_municipio.Text) & "','" & _
        "" & EscaparSql(txt_cod_mod_dcto_fiscal.Text) & "','" & _
        "" & EscaparSql(txt_serie.Text) & "','" & _
        "" & EscaparSql(cmb_crt.Text) & "', '" & _
        "" & EscaparSql(txt_especie.Text) & "','" & _
        "" & EscaparSql(txt_marca.Text) & "','" & _
        "" & EscaparSql(cmb_imp_cupom_fiscal.Text) & "','" & _
        "" & EscaparSql(lbl_codigo_uf.Text) & "','" & _
        "" & EscaparSql(lbl_codigo_pais.Text) & "','" & _
        "" & EscaparSql(cmb_id_atendimento_na_venda.Text) & "', '" & _
        "" & EscaparSql(cmb_alterar_coeficiente.Text) & "','" & _
        "" & EscaparSql(cmb_agendamento_obrigatorio.Text) & "','" & _
        "" & EscaparSql(Replace(txt_desconto_01.Text, ",", ".")) & "', '" & _
        "" & EscaparSql(Replace(txt_desconto_02.Text, ",", ".")) & "', '" & _
        "" & EscaparSql(Replace(txt_desconto_03.Text, ",", ".")) & "','" & _
        "" & EscaparSql(Replace(txt_desconto_04.Text, ",", ".")) & "','" & _
        "" & EscaparSql(txt_prox_montagem.Text) & "','" & _
        "" & EscaparSql(txt_prox_pos_venda.Text) & "','" & _
        "" & EscaparSql(cmb_modelo_venda.Text) & "', '" & _
        "" & EscaparSql(cmb_solicitar_medida.Text) & "','" & _
        "" & EscaparSql(txt_endereco_numero.Text) & "','" & _
        "" & EscaparSql(txt_chave_nfe.Text) & "','" & _
        "" & EscaparSql(cmb_msg_limite_cliente.Text) & "','" & _
        "" & EscaparSql(cmb_obrigatorio_email_cliente.Text) & "','" & _
        "" & EscaparSql(txt_achar_promob_em.Text) & "', '" & _
        "" & EscaparSql(txt_somar_dias_entrega.Text) & "','" & _
        "" & EscaparSql(cmb_uteis_corridos.Text) & "','" & _
        "" & EscaparSql(txt_identificacao_origem_sms.Text) & "','" & _
        "" & EscaparSql(txt_destino_1_sms.Text) & "','" & _
        "" & EscaparSql(txt_destino_2_sms.Text) & "','" & _
        "" & EscaparSql(cmb_venda_sms.Text) & "', '" & _
        "" & EscaparSql(cmb_venda_cliente_sms.Text) & "','" & _
        "" & EscaparSql(cmb_usar_sms.Text) & "','" & _
        "" & EscaparSql(cmb_inicio_montagem_sms.Text) & "','" & _
        "" & EscaparSql(cmb_termino_montagem_sms.Text) & "','" & _
        "" & EscaparSql(cmb_entrega_mercadoria_sms.Text) & "', '" & _
        "" & CStr(CInt(txt_conferencia_medida.Text)) & "','" & _
        "" & CStr(CInt(txt_liberacao_financeira.Text)) & "', '" & _
        "" & CStr(CInt(txt_revisao_projeto.Text)) & "', '" & _
        "" & CStr(CInt(txt_implantacao_pedido.Text)) & "','" & _
        "" & CStr(CInt(txt_chegada_mercadoria.Text)) & "','" & _
        "" & CStr(CInt(txt_programacao_entrega.Text)) & "', '" & _
        "" & CStr(CInt(txt_programacao_montagem.Text)) & "','" & _
        "" & EscaparSql(cmb_autonumeracao_oc.Text) & "','" & _
        "" & EscaparSql(Replace(txt_percentual_vale_funcionario.Text, ",", ".")) & "','" & _
        "" & EscaparSql(cmb_modelo_montagem.Text) & "', '" & _
        "" & EscaparSql(cmb_imprimir_no_pdv.Text) & "','" & _
        "" & EscaparSql(cmb_porta.Text) & "','" & _
        "" & EscaparSql(cmb_na_vez.Text) & "')"

        ' Debug.Print calls are compiled only into debug builds, so release builds never write the
        ' statement out.
        Debug.Print(sql)

        ' The statement is printed before it runs, so in a debug build it appears in the output
        ' even when Execute then raises an error.
        Conexao.Execute(sql)

        ' Set only after Execute returns, so a failed insert leaves the old value in place. CDbl
        ' reads the raw comma-decimal text under the current culture, not the dot version sent to
        ' the database.
        vPercentual_Vale_Funcionario = CDbl(txt_percentual_vale_funcionario.Text)

    End Sub

    ''' <summary>
    ''' The same handler shape repeats for the margin, installment and ICMS boxes below, so a change
    ''' to how keys are filtered has to be made in each of them.
    ''' </summary>
    Private Sub txt_maior_desconto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_maior_desconto.KeyPress

        ' A zero from SoNumeros marks the key as rejected, and setting Handled keeps the character
        ' out of the box. The other KeyPress handlers below repeat this pattern.
        Dim tecla As Short = CShort(Asc(e.KeyChar))
        ' Only a zero result is acted on. If SoNumeros returns any other code, that value is
        ' dropped, and the box receives the key the user actually pressed, not the returned one.
        tecla = SoNumeros(tecla)
        If (tecla = 0) Then

            ' Handled set to True stops the TextBox from inserting the character. The event still
            ' ends normally, so later key presses are filtered one by one in the same way.
            e.Handled = True

        End If


    End Sub

    Private Sub txt_maior_desconto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_maior_desconto.LostFocus

        ' Normalizes to two decimals on leaving the field, so 7,5 becomes "7,50" under a
        ' comma-decimal culture. Text that is no number under the current culture becomes "0,00",
        ' as empty text does, so alterar_bd and Gravar_BD always receive a number, which
        ' they send as '0.00'. The margin and ICMS fields below follow the same rule.
        If txt_maior_desconto.Text <> "" Then

            ' The If operator evaluates only the branch it picks, so CDbl runs only on text that
            ' IsNumeric accepted. Text such as "abc" therefore yields 0 and never reaches CDbl,
            ' which would otherwise throw.
            Dim desconto As Double = If(IsNumeric(txt_maior_desconto.Text), CDbl(txt_maior_desconto.Text), 0)
            ' "#0.00" rounds to two places and uses the current culture's separator, so 7,456
            ' typed under a comma-decimal culture shows "7,46". Under a dot-decimal culture the
            ' result is "7.46", which the saves send unchanged because they only replace commas.
            txt_maior_desconto.Text = desconto.ToString("#0.00")

        Else
            ' This literal always uses a comma, whatever the culture, and matches the separator
            ' that alterar_bd and Gravar_BD replace with a dot.
            txt_maior_desconto.Text = "0,00"
        End If

    End Sub

    Private Sub txt_margem_minima_atacado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_margem_minima_atacado.KeyPress
        Dim tecla As Short = CShort(Asc(e.KeyChar))
        tecla = SoNumeros(tecla)
        If (tecla = 0) Then

            e.Handled = True

        End If
    End Sub

    ''' <summary>
    ''' The wholesale margin follows the same rule as txt_maior_desconto, and its text feeds
    ''' margem_minima_atacado in both save methods.
    ''' </summary>
    Private Sub txt_margem_minima_atacado_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_margem_minima_atacado.LostFocus
        If txt_margem_minima_atacado.Text <> "" Then

            ' Worked example: "15" is numeric, so CDbl gives 15 and the next line shows "15,00"
            ' under a comma-decimal culture; "x" gives 0 and shows "0,00".
            Dim margem_minima_atacado As Double = If(IsNumeric(txt_margem_minima_atacado.Text), CDbl(txt_margem_minima_atacado.Text), 0)
            txt_margem_minima_atacado.Text = margem_minima_atacado.ToString("#0.00")

        Else
            ' An empty field is written as zero, so the saves never send an empty string for this
            ' column.
            txt_margem_minima_atacado.Text = "0,00"
        End If
    End Sub

    Private Sub txt_margem_minima_varejo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_margem_minima_varejo.KeyPress
        Dim tecla As Short = CShort(Asc(e.KeyChar))
        tecla = SoNumeros(tecla)
        If (tecla = 0) Then

            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' The retail margin uses the same normalisation, and its text feeds margem_minima_varejo in
    ''' both saves.
    ''' </summary>
    Private Sub txt_margem_minima_varejo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_margem_minima_varejo.LostFocus
        If txt_margem_minima_varejo.Text <> "" Then

            ' Only text that IsNumeric accepts reaches CDbl; anything else counts as 0.
            Dim margem_minima_varejo As Double = If(IsNumeric(txt_margem_minima_varejo.Text), CDbl(txt_margem_minima_varejo.Text), 0)
            txt_margem_minima_varejo.Text = margem_minima_varejo.ToString("#0.00")

        Else
            txt_margem_minima_varejo.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' The key filter only limits what can be typed; turning the text into a whole number happens
    ''' on LostFocus below.
    ''' </summary>
    Private Sub txt_qtd_max_parc_vista_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_qtd_max_parc_vista.KeyPress
        Dim tecla As Short = CShort(Asc(e.KeyChar))
        tecla = SoNumeros(tecla)
        If (tecla = 0) Then

            e.Handled = True

        End If

    End Sub

    Private Sub txt_qtd_max_parc_vista_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_qtd_max_parc_vista.LostFocus
        ' CInt rounds to the nearest even whole number, so "2,5" becomes 2 and "3,5" becomes 4.
        ' The "00" format pads to two digits, so 3 shows as "03". Empty becomes "1", not "01", so
        ' an empty field saves 1 instead of 0. Text that is no number becomes "01".
        If txt_qtd_max_parc_vista.Text <> "" Then

            ' Text that is numeric but outside the Integer range, such as 3000000000, passes
            ' IsNumeric and then makes CInt throw, and this handler does not catch it.
            Dim qtd_max_parc_vista As Integer = If(IsNumeric(txt_qtd_max_parc_vista.Text), CInt(txt_qtd_max_parc_vista.Text), 1)
            ' "00" pads but never cuts digits, so 123 stays "123". The saves send this text after
            ' replacing commas, and an integer here never contains a comma.
            txt_qtd_max_parc_vista.Text = qtd_max_parc_vista.ToString("00")

        Else
            ' Because this branch writes "1" without padding, an emptied field shows "1" while a
            ' typed 1 shows "01". Both are saved as a value of one.
            txt_qtd_max_parc_vista.Text = "1"
        End If

    End Sub

    ''' <summary>
    ''' The ICMS rate box uses the same key filter as the other decimal fields.
    ''' </summary>
    Private Sub txt_aliquota_icms_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_aliquota_icms.KeyPress
        Dim tecla As Short = CShort(Asc(e.KeyChar))
        tecla = SoNumeros(tecla)
        If (tecla = 0) Then

            e.Handled = True

        End If

    End Sub

    ''' <summary>
    ''' When cmb_optante_simples is not "Sim", its handler hides this box and writes "0,00"
    ''' directly, text that is already in the form this handler produces.
    ''' </summary>
    Private Sub txt_aliquota_icms_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_aliquota_icms.LostFocus
        If txt_aliquota_icms.Text <> "" Then

            ' Same guarded conversion as the discount field: non-numeric text counts as 0 instead
            ' of throwing.
            Dim aliquota_icms As Double = If(IsNumeric(txt_aliquota_icms.Text), CDbl(txt_aliquota_icms.Text), 0)
            txt_aliquota_icms.Text = aliquota_icms.ToString("#0.00")

        Else
            ' An empty rate is saved as zero, since the saves turn "0,00" into '0.00' for
            ' aliquota_icms.
            txt_aliquota_icms.Text = "0,00"
        End If

    End Sub

End Class
