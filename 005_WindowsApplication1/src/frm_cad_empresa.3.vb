Imports ADODB
Imports System.Security.Cryptography
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports System.Net.Mail
Imports System.Data.OleDb

Partial Public Class frm_cad_empresa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets every field to its blank state. Numeric fields get "0,00", with a comma decimal
    ''' separator, so they hold a value in the Brazilian number format instead of an empty string.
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
        ' The code labels are cleared with the rest, so Verificar_Preenchimento warns about UF,
        ' city and country until the LostFocus handlers fill them again.
        lbl_codigo_cidade.Text = ""
        lbl_codigo_pais.Text = ""
        lbl_codigo_uf.Text = ""
        cmb_id_atendimento_na_venda.Text = "Sim"
        cmb_alterar_coeficiente.Text = "Não"
        ' Focus moves to the first field here, but the assignments after this line still run, so
        ' their values are set on a form that already has focus.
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
        ' OC auto-numbering is on ("Sim") by default, while most other Sim/Não choices start at
        ' "Não" or blank.
        cmb_autonumeracao_oc.Text = "Sim"
        txt_percentual_vale_funcionario.Text = "0,00"
        cmb_modelo_montagem.Text = ""
        cmb_imprimir_no_pdv.Text = ""
        cmb_porta.Text = ""
        cmb_na_vez.Text = ""
        txt_contrato.Text = ""
    End Sub

    ''' <summary>
    ''' Binds a fixed list of state abbreviations. Dim a(24) holds 25 entries, indexes 0 to 24. SP
    ''' comes first, so it is the item shown when the combo is first bound.
    ''' </summary>
    Private Sub Carregar_Estado()
        Dim a(24) As String
        a(0) = "SP"
        a(1) = "AC"
        a(2) = "AL"
        a(3) = "AM"
        a(4) = "BA"
        a(5) = "CE"
        a(6) = "DF"
        a(7) = "ES"
        a(8) = "GO"
        a(9) = "MA"
        a(10) = "MT"
        a(11) = "MS"
        a(12) = "MG"
        a(13) = "PA"
        a(14) = "PR"
        a(15) = "PE"
        a(16) = "PI"
        a(17) = "RJ"
        a(18) = "RN"
        a(19) = "RS"
        a(20) = "RO"
        a(21) = "RR"
        a(22) = "SC"
        a(23) = "SE"
        a(24) = "TO"
        cmb_uf.DataSource = a
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Leaving the state field reloads the city list from the bacen table and sets the state code
    ''' for the NF-e. The city list is always cleared first, even when the query returns nothing.
    ''' </summary>
    Private Sub cmb_uf_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_uf.LostFocus
        cmb_cidade.Items.Clear()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount hold the real row count. The > 0 test below
        ' depends on this.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Backslashes are doubled before quotes are doubled. In MySQL a backslash escapes the next
        ' character, so a trailing backslash left alone would escape the closing quote.
        TB.Open("Select * from bacen where uf = '" & Replace(Replace(cmb_uf.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The state code is only written inside this loop. If bacen has no rows for the typed
        ' state, or the text matches none of the branches, lbl_codigo_uf keeps its previous value.
        If TB.RecordCount > 0 Then
            Do While Not TB.EOF
                ' Each branch maps the abbreviation to its two-digit numeric code. For example,
                ' "SP" gives "35" and "RJ" gives "33". The same value is written on every row of
                ' the loop.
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
                cmb_cidade.Items.Add(TB.Fields.Item("municipio").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' An empty city is skipped, and the previous codes stay in place. Otherwise the city name is
    ''' looked up to get the municipality code the NF-e requires.
    ''' </summary>
    Private Sub cmb_cidade_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_cidade.LostFocus
        If cmb_cidade.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The match is on the municipality name only, not on the state. If the same name
            ' exists in several states, the code is taken from whichever row comes first.
            TB.Open("Select * from bacen where municipio = '" & Replace(Replace(cmb_cidade.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' The code goes both to the label, which Verificar_Preenchimento checks, and to
                ' txt_codigo_municipio, so the two always agree after a lookup.
                lbl_codigo_cidade.Text = TB.Fields("codigo").Value
                txt_codigo_municipio.Text = TB.Fields("codigo").Value
            Else
                MsgBox("Não encontrado código para este município. Para emissão da NF-e é obrigatório a informação do campo código.", MsgBoxStyle.Information, "Informação")
                lbl_codigo_cidade.Text = ""
                txt_codigo_municipio.Text = ""
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' "Brasil" is the only country offered, and cmb_pais_LostFocus has a code only for that name.
    ''' </summary>
    Private Sub Carregar_Pais()
        Dim a(0) As String
        a(0) = "Brasil"
        cmb_pais.DataSource = a
    End Sub

    ''' <summary>
    ''' Only the exact text "Brasil" sets the code 1058. Any other non-empty text, or an empty
    ''' field, leaves lbl_codigo_pais unchanged.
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
    ''' Items are appended without clearing the list first. Calling this again adds every entry a
    ''' second time, and entries repeated in the list below also show twice.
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
    ''' The checks only warn the user, and saving always follows. Nothing in Verificar_Preenchimento
    ''' stops Rotina_Salvar from running.
    ''' </summary>
    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Verificar_Preenchimento()
        Rotina_Salvar()
    End Sub

    ''' <summary>
    ''' Shows one message box for each missing NF-e or printing field. It then fills every empty
    ''' workflow deadline field with "1", so the save never writes a blank deadline.
    ''' </summary>
    Private Sub Verificar_Preenchimento()
        ' This checks the code labels, not the combo texts. A state or city typed but never left
        ' by focus has no code yet and still triggers the warning.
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
        ' Each of the seven deadline fields defaults to "1" on its own. A field that is already
        ' filled is never changed.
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
    ''' Uses txt_empresa as the id_empresa key to choose between updating the existing row and
    ''' inserting a new one.
    ''' </summary>
    Private Sub Rotina_Salvar()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The key is escaped the same way as the state and city lookups. Backslashes are doubled
        ' first, then quotes.
        TB.Open("Select * from empresa where id_empresa = '" & Replace(Replace(txt_empresa.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            ' MoveFirst puts the recordset on the matching row before alterar_bd runs on the
            ' still-open TB.
            TB.MoveFirst()
            alterar_bd()
        Else
            Gravar_BD()
        End If
        ' The form always closes after saving, whichever path was taken.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Makes a value fit between single quotes in MySQL. Backslashes are doubled because MySQL
    ''' reads them as escape characters inside string literals. Each quote is doubled so it stays
    ''' part of the text. Nothing becomes an empty string, so the column receives '' instead of
    ''' breaking the concatenation.
    ''' </summary>
    Private Function EscaparSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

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

        Conexao.Execute(sql)

    End Sub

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

        Conexao.Execute(sql)

        ' Set only after Execute returns, so a failed insert leaves the old value in place. CDbl
        ' reads the raw comma-decimal text under the current culture, not the dot version sent to
        ' the database.
        vPercentual_Vale_Funcionario = CDbl(txt_percentual_vale_funcionario.Text)

    End Sub

    Private Sub txt_maior_desconto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_maior_desconto.KeyPress

        ' A zero from SoNumeros marks the key as rejected, and setting Handled keeps the character
        ' out of the box. The other KeyPress handlers below repeat this pattern.
        Dim tecla As Short = CShort(Asc(e.KeyChar))
        tecla = SoNumeros(tecla)
        If (tecla = 0) Then

            e.Handled = True

        End If


    End Sub

    Private Sub txt_maior_desconto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_maior_desconto.LostFocus

        ' Normalizes to two decimals on leaving the field, so 7,5 becomes "7,50" under a
        ' comma-decimal culture. Text that CDbl cannot parse under the current culture throws
        ' here. Empty becomes "0,00" so alterar_bd and Gravar_BD always receive a number, which
        ' they send as '0.00'. The margin and ICMS fields below follow the same rule.
        If txt_maior_desconto.Text <> "" Then

            Dim desconto As Double = CDbl(txt_maior_desconto.Text)
            txt_maior_desconto.Text = desconto.ToString("#0.00")

        Else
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

    Private Sub txt_margem_minima_atacado_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_margem_minima_atacado.LostFocus
        If txt_margem_minima_atacado.Text <> "" Then

            Dim margem_minima_atacado As Double = CDbl(txt_margem_minima_atacado.Text)
            txt_margem_minima_atacado.Text = margem_minima_atacado.ToString("#0.00")

        Else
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

    Private Sub txt_margem_minima_varejo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_margem_minima_varejo.LostFocus
        If txt_margem_minima_varejo.Text <> "" Then

            Dim margem_minima_varejo As Double = CDbl(txt_margem_minima_varejo.Text)
            txt_margem_minima_varejo.Text = margem_minima_varejo.ToString("#0.00")

        Else
            txt_margem_minima_varejo.Text = "0,00"
        End If
    End Sub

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
        ' an empty field saves 1 instead of 0.
        If txt_qtd_max_parc_vista.Text <> "" Then

            Dim qtd_max_parc_vista As Integer = CInt(txt_qtd_max_parc_vista.Text)
            txt_qtd_max_parc_vista.Text = qtd_max_parc_vista.ToString("00")

        Else
            txt_qtd_max_parc_vista.Text = "1"
        End If

    End Sub

    Private Sub txt_aliquota_icms_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_aliquota_icms.KeyPress
        Dim tecla As Short = CShort(Asc(e.KeyChar))
        tecla = SoNumeros(tecla)
        If (tecla = 0) Then

            e.Handled = True

        End If

    End Sub

    Private Sub txt_aliquota_icms_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_aliquota_icms.LostFocus
        If txt_aliquota_icms.Text <> "" Then

            Dim aliquota_icms As Double = CDbl(txt_aliquota_icms.Text)
            txt_aliquota_icms.Text = aliquota_icms.ToString("#0.00")

        Else
            txt_aliquota_icms.Text = "0,00"
        End If

    End Sub

    Private Sub frm_cad_empresa_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' F2 saves but leaves the form open. Only Escape closes it.
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub frm_cad_empresa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' Marking Enter handled stops the default key handling, such as the beep, and the TAB
            ' below moves to the next control in tab order.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_empresa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call limpar_form()
        Call Carregar_Estado()
        Call Carregar_Pais()
        Call Carregar_Bandeira()

    End Sub

    Private Sub Pesquisar_Empresa()
        TB = New ADODB.Recordset
        ' A client-side cursor is needed for RecordCount to return the real row count. A
        ' server-side cursor can report -1, and the check below would then never load a match.
        ' With a client cursor, ADO opens a static cursor even though adOpenDynamic is requested.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from empresa where id_empresa = ?"
        ' The company code is sent as a 255-character varchar parameter, so the typed text is
        ' never spliced into the SQL string.
        cmd.Parameters.Append(cmd.CreateParameter("id_empresa", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txt_empresa.Text))
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' When nothing matches, the form keeps its current contents and focus stays where it was.
        If TB.RecordCount > 0 Then
            ' Only the first matching row is shown if the code is not unique.
            TB.MoveFirst()
            Call atualizar_form()
            txt_razao_social.Focus()
        End If
        ' TB is closed as soon as the form is filled, so atualizar_form must copy every field it
        ' needs before returning. Later code that uses TB has to open it again.
        TB.Close()
    End Sub

End Class
