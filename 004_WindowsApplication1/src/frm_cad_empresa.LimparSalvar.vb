' Manages the company settings form: it resets every field to its defaults, fills the state,
' country and brand lists, looks up state and municipality codes in the bacen table as focus
' leaves the state and city boxes, and writes the record on save. Leaving cmb_uf rebuilds the city
' list and sets lbl_codigo_uf. Leaving cmb_cidade then reads the city code for that city and the
' current state, so the state must be settled before the city. Saving runs the completeness check,
' then Rotina_Salvar updates or inserts depending on whether the empresa row exists, and closes
' the form. Every query goes through the shared recordset TB and the connection Conexao.
Partial Public Class frm_cad_empresa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the form to a blank new-company state. Text boxes become empty, money and percentage
    ''' boxes become "0,00" in comma-decimal form, and yes/no combos take their default answer.
    ''' </summary>
    Private Sub limpar_form()
        txt_razao_social.Text = ""
        txt_nome_fantasia.Text = ""
        txt_endereco.Text = ""
        txt_endereco_numero.Text = ""
        txt_bairro.Text = ""
        cmb_uf.Text = ""
        cmb_cidade.Text = ""
        txt_cep.Text = ""
        cmb_pais.Text = ""
        txt_telefone_1.Text = ""
        txt_telefone_2.Text = ""
        txt_fax.Text = ""
        txt_email.Text = ""
        txt_site.Text = ""
        txt_cnpj.Text = ""
        txt_ie.Text = ""
        txt_mensagem_sistema.Text = ""
        txt_mensagem_venda.Text = ""
        cmb_bandeira.Text = ""
        txt_maior_desconto.Text = "0,00"
        txt_margem_minima_atacado.Text = "0,00"
        txt_margem_minima_varejo.Text = "0,00"
        txt_qtd_max_parc_vista.Text = "0,00"
        cmb_descricao_obrigatoria_produto.Text = "Não"
        cmb_imprimir_em.Text = "Tela"
        cmb_obrigatorio_dados_cliente.Text = "Não"
        cmb_sistema_comissao.Text = "Simples"
        cmb_emitir_anexo.Text = "Não"
        cmb_emitir_contrato.Text = "Não"
        cmb_verificar_montagem.Text = "Não"
        ' The txt_prox_* boxes are emptied rather than set to zero.
        txt_prox_orcamento.Text = ""
        txt_prox_fecha_cx.Text = ""
        txt_prox_recibo.Text = ""
        txt_prox_venda.Text = ""
        txt_prox_os.Text = ""
        txt_prox_duplicata.Text = ""
        txt_prox_oc.Text = ""
        txt_prox_nfe.Text = ""
        txt_prox_lote.Text = ""
        cmb_optante_simples.Text = ""
        txt_aliquota_icms.Text = "0,00"
        txt_codigo_municipio.Text = ""
        txt_cod_mod_dcto_fiscal.Text = ""
        txt_serie.Text = ""
        cmb_crt.Text = ""
        txt_especie.Text = ""
        txt_marca.Text = ""
        cmb_imp_cupom_fiscal.Text = ""
        ' These labels hold the looked-up codes. Clearing them makes the matching warnings in
        ' Verificar_Preenchimento appear until a state, city and country are chosen again.
        lbl_codigo_cidade.Text = ""
        lbl_codigo_pais.Text = ""
        lbl_codigo_uf.Text = ""
        cmb_id_atendimento_na_venda.Text = "Sim"
        cmb_alterar_coeficiente.Text = "Não"
        ' Setting Text on the remaining controls does not move focus, so the caret stays in
        ' txt_razao_social after the method returns.
        txt_razao_social.Focus()
        cmb_agendamento_obrigatorio.Text = "Sim"
        txt_desconto_01.Text = "0,00"
        txt_desconto_02.Text = "0,00"
        txt_desconto_03.Text = "0,00"
        txt_desconto_04.Text = "0,00"
        txt_prox_montagem.Text = ""
        txt_prox_pos_venda.Text = ""
        cmb_modelo_venda.Text = ""
        cmb_solicitar_medida.Text = ""
        txt_endereco_numero.Text = ""
        txt_chave_nfe.Text = ""
        cmb_msg_limite_cliente.Text = ""
        cmb_obrigatorio_email_cliente.Text = ""
        txt_achar_promob_em.Text = ""
        txt_somar_dias_entrega.Text = ""
        cmb_uteis_corridos.Text = ""
        txt_identificacao_origem_sms.Text = ""
        txt_destino_1_sms.Text = ""
        txt_destino_2_sms.Text = ""
        cmb_venda_sms.Text = ""
        cmb_venda_cliente_sms.Text = ""
        cmb_usar_sms.Text = ""
        cmb_inicio_montagem_sms.Text = ""
        cmb_termino_montagem_sms.Text = ""
        cmb_entrega_mercadoria_sms.Text = ""
        txt_conferencia_medida.Text = ""
        txt_liberacao_financeira.Text = ""
        txt_revisao_projeto.Text = ""
        txt_implantacao_pedido.Text = ""
        txt_chegada_mercadoria.Text = ""
        txt_programacao_montagem.Text = ""
        txt_programacao_entrega.Text = ""
        cmb_autonumeracao_oc.Text = "Sim"
        txt_percentual_vale_funcionario.Text = "0,00"
        cmb_modelo_montagem.Text = ""
        cmb_imprimir_no_pdv.Text = ""
        cmb_porta.Text = ""
        cmb_na_vez.Text = ""
        txt_contrato.Text = ""
    End Sub

    ''' <summary>
    ''' Binds a fixed list of state abbreviations. lista_estado(26) holds 27 entries, indexes 0 to 26. SP
    ''' comes first, so it is the item shown when the combo is first bound.
    ''' </summary>
    Private Sub Carregar_Estado()
        Dim lista_estado(26) As String
        lista_estado(0) = "SP"
        lista_estado(1) = "AC"
        lista_estado(2) = "AL"
        lista_estado(3) = "AM"
        lista_estado(4) = "BA"
        lista_estado(5) = "CE"
        lista_estado(6) = "DF"
        lista_estado(7) = "ES"
        lista_estado(8) = "GO"
        lista_estado(9) = "MA"
        lista_estado(10) = "MT"
        lista_estado(11) = "MS"
        lista_estado(12) = "MG"
        lista_estado(13) = "PA"
        lista_estado(14) = "PR"
        lista_estado(15) = "PE"
        lista_estado(16) = "PI"
        lista_estado(17) = "RJ"
        lista_estado(18) = "RN"
        lista_estado(19) = "RS"
        lista_estado(20) = "RO"
        lista_estado(21) = "RR"
        lista_estado(22) = "SC"
        lista_estado(23) = "SE"
        lista_estado(24) = "TO"
        lista_estado(25) = "AP"
        lista_estado(26) = "PB"
        cmb_uf.DataSource = lista_estado
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs when focus leaves the state box. It rebuilds the city list from every bacen row with
    ''' that uf and sets lbl_codigo_uf from a fixed table of two-digit codes keyed by the
    ''' abbreviation. Example: leaving the box with "RJ" fills cmb_cidade with the RJ municipalities
    ''' and sets the label to "33".
    ''' </summary>
    Private Sub cmb_uf_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_uf.LostFocus
        ' The city list and state code are cleared first, so nothing from a previously chosen
        ' state survives a change of state.
        cmb_cidade.Items.Clear()
        lbl_codigo_uf.Text = ""
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The state text is placed inside the SQL string literal after doubling backslashes and
        ' single quotes, so a quote typed in the box still leaves the literal closed.
        TB.Open("Select * from bacen where uf = '" & Replace(Replace(cmb_uf.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The state code is cleared above and only written inside this loop. If bacen has no rows
        ' for the typed state, or the text matches none of the branches, lbl_codigo_uf stays empty.
        If TB.RecordCount > 0 Then
            ' cmb_uf.Text does not change inside the loop, so every pass writes the same code.
            ' What varies from row to row is the municipio added below.
            Do While Not TB.EOF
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
                ' Cities are appended in the order the query returns them, since the SQL has no
                ' ORDER BY.
                cmb_cidade.Items.Add(TB.Fields.Item("municipio").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Reads the code of the typed municipality for the current state and copies it to both the
    ''' display label and txt_codigo_municipio. An empty city skips the lookup entirely, and both
    ''' fields keep whatever they held before.
    ''' </summary>
    Private Sub cmb_cidade_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_cidade.LostFocus
        If cmb_cidade.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The match is on the municipality name and the selected state, so a name that
            ' exists in several states gives the code for the chosen state.
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            ' The ? placeholders are filled by position, so the Append calls must stay in the
            ' order municipio, then uf.
            cmd.CommandText = "Select * from bacen where municipio = ? and uf = ?"
            cmd.Parameters.Append(cmd.CreateParameter("municipio", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, cmb_cidade.Text))
            cmd.Parameters.Append(cmd.CreateParameter("uf", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, cmb_uf.Text))
            TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' If several rows match, the code comes from the first row of the result.
                lbl_codigo_cidade.Text = TB.Fields("codigo").Value
                txt_codigo_municipio.Text = TB.Fields("codigo").Value
            Else
                ' When no row matches, the user is told the code is required for NF-e. Both code
                ' fields are then emptied, so no code from an earlier city is kept.
                MsgBox("Não encontrado código para este município. Para emissão da NF-e é obrigatório a informação do campo código.", MsgBoxStyle.Information, "Informação")
                lbl_codigo_cidade.Text = ""
                txt_codigo_municipio.Text = ""
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Only Brasil is offered, so binding the one-element array makes it the initial selection.
    ''' </summary>
    Private Sub Carregar_Pais()
        Dim lista_pais(0) As String
        lista_pais(0) = "Brasil"
        cmb_pais.DataSource = lista_pais
    End Sub

    ''' <summary>
    ''' Only "Brasil" maps to a code, "1058". Both an empty box and any other text leave
    ''' lbl_codigo_pais as it was, which after limpar_form means empty.
    ''' </summary>
    Private Sub cmb_pais_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_pais.LostFocus
        If cmb_pais.Text = "" Then
        Else
            If cmb_pais.Text = "Brasil" Then
                lbl_codigo_pais.Text = "1058"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Names are added straight to cmb_bandeira.Items rather than through DataSource, so each call
    ''' appends to whatever the list already holds.
    ''' </summary>
    Private Sub Carregar_Bandeira()
        With cmb_bandeira.Items
            .Add("Romanzza")
            .Add("Inusitta")
            .Add("New")
            .Add("Favorita")
            .Add("Casa 10")
            .Add("Celmar")
            .Add("Bartzen")
            .Add("Simonetto")
            .Add("Bentec")
            .Add("EKO")
            .Add("Up")
            .Add("Italinea")
            .Add("Dimare")
            .Add("Dacco")
            .Add("Nuova Reale")
            .Add("Bartzen")
            .Add("Bentec")
            .Add("UP")
            .Add("Telasul")
        End With
    End Sub

    ''' <summary>
    ''' Verificar_Preenchimento returns nothing. It only shows warnings and fills default "1"
    ''' values, so Rotina_Salvar runs whether or not any warning appeared.
    ''' </summary>
    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Verificar_Preenchimento()
        Rotina_Salvar()
    End Sub

    ''' <summary>
    ''' Shows one message box for each missing item, so a blank form brings up to ten dialogs in
    ''' turn. None of them ends the method or the save.
    ''' </summary>
    Private Sub Verificar_Preenchimento()
        If lbl_codigo_uf.Text = "" Then
            MsgBox("U.F. não informado. Na emissão da NF-e é obrigatório.", MsgBoxStyle.Information, "Infomação")
        End If
        If lbl_codigo_cidade.Text = "" Then
            MsgBox("Cidade não informada. Na emissão da NF-e é obrigatório.", MsgBoxStyle.Information, "Informação")
        End If
        If lbl_codigo_pais.Text = "" Then
            MsgBox("Pais não informado. Na emissão da NF-e é obrigatório.", MsgBoxStyle.Information, "Informação")
        End If
        If txt_cnpj.Text = "" Then
            MsgBox("C.N.P.J. não informado. Na emissão da NF-e é obrigatório.", MsgBoxStyle.Information, "Informação")
        End If
        If txt_ie.Text = "" Then
            MsgBox("I.E. não informada. Na emissão da NF-e é obrigatório.", MsgBoxStyle.Information, "Informação")
        End If
        If txt_cod_mod_dcto_fiscal.Text = "" Then
            MsgBox("Modelo de documento não informado. Na emissão da NF-e é obrigatório.", MsgBoxStyle.Information, "Informação")
        End If
        If txt_serie.Text = "" Then
            MsgBox("Série de NF-e não informado. Na emissão é obrigatório.", MsgBoxStyle.Information, "Informação")
        End If
        If cmb_crt.Text = "" Then
            MsgBox("C.R.T. não informado. Na emissão da NF-e é obrigatório.", MsgBoxStyle.Information, "Informação")
        End If
        If cmb_modelo_venda.Text = "" Then
            MsgBox("Modelo de venda não informado. Para a impressão da venda, é obrigatório informar esse código.", MsgBoxStyle.Information, "Informação.")
        End If
        If cmb_obrigatorio_email_cliente.Text = "" Then
            MsgBox("Informe se é obrigatório o preenchimento do email do cliente.", MsgBoxStyle.Information, "Informação.")
        End If
        ' The seven fields from here on get no warning. Instead, an empty one is set to "1", so
        ' the value saved afterwards is never blank.
        If txt_conferencia_medida.Text = "" Then
            txt_conferencia_medida.Text = "1"
        End If
        If txt_liberacao_financeira.Text = "" Then
            txt_liberacao_financeira.Text = "1"
        End If
        If txt_revisao_projeto.Text = "" Then
            txt_revisao_projeto.Text = "1"
        End If
        If txt_implantacao_pedido.Text = "" Then
            txt_implantacao_pedido.Text = "1"
        End If
        If txt_chegada_mercadoria.Text = "" Then
            txt_chegada_mercadoria.Text = "1"
        End If
        If txt_programacao_entrega.Text = "" Then
            txt_programacao_entrega.Text = "1"
        End If
        If txt_programacao_montagem.Text = "" Then
            txt_programacao_montagem.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Chooses between update and insert by looking for an empresa row whose id_empresa equals
    ''' txt_empresa's text. The value goes into the SQL literal with backslashes and quotes doubled,
    ''' as in the state lookup.
    ''' </summary>
    Private Sub Rotina_Salvar()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from empresa where id_empresa = '" & Replace(Replace(txt_empresa.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            ' alterar_bd is called with the shared TB positioned on the found row. Gravar_BD runs
            ' when no row matched.
            TB.MoveFirst()
            alterar_bd()
        Else
            Gravar_BD()
        End If
        ' The form closes after either branch, so a save always ends the editing session.
        Me.Close()
    End Sub

End Class
