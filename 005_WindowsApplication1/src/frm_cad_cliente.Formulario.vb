' Runs a customer registration form: it fills pick lists from the database and from fixed arrays,
' clears the form, copies one customer row into the controls, and checks input or moves focus as
' fields are left. The shared recordset TB carries data between these steps. Atualizar_Form reads
' whatever row TB is positioned on, while the lookup and loading routines assign a new recordset
' to TB and close it. If any of them runs between positioning TB and calling Atualizar_Form, its
' reads fail and its On Error Resume Next skips them. Secondary lookups inside Atualizar_Form go
' through TBPesq instead, and country and state lists are chained through Atualizar_Pais.
Imports WindowsApplication1.mod_declara_variavel
Imports WindowsApplication1.mod_abrir_mysql
Imports WindowsApplication1.mod_executa_mysql
Imports WindowsApplication1.mod_verifica_cnpj_cpf
Imports System.Math

Partial Public Class frm_cad_cliente
    Inherits System.Windows.Forms.Form

#Region "rotinas de apoio"

    ''' <summary>
    ''' Turns the typed condominium name into its code with a parameterized query on
    ''' nome_condominio; when a row matches, that row's ind_codigo goes into txt_id_condominio. With
    ''' no match the id box keeps whatever it held, and an empty name skips the lookup. It replaces
    ''' the shared TB with its own recordset and closes it.
    ''' </summary>
    Private Sub cmb_condominio_LostFocus(sender As Object, e As EventArgs) Handles cmb_condominio.LostFocus
        If cmb_condominio.Text <> "" Then
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from condominio where nome_condominio = ?"
            ' The name travels as an adVarChar parameter of size 255 bound to the ? placeholder
            ' rather than being joined into the SQL text.
            cmd.Parameters.Append(cmd.CreateParameter("nome_condominio", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, cmb_condominio.Text))
            TB = New ADODB.Recordset
            ' A client-side cursor makes RecordCount report the real row count, which the > 0 test
            ' below depends on.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_id_condominio.Text = TB.Fields("ind_codigo").Value
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Fills cmb_condominio in name order, with a blank first entry so that no condominium need be
    ''' chosen; the blank is added only when the table has rows. Each call appends the whole list
    ''' again to the items already present.
    ''' </summary>
    Private Sub Carregar_Condominio()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("select * from condominio order by nome_condominio", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            cmb_condominio.Items.Add("")
            While Not TB.EOF
                cmb_condominio.Items.Add(TB.Fields("nome_condominio").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()

    End Sub


    ''' <summary>
    ''' Fills cmb_condicao_pagamento_cobranca with every descricao_cp in the order the query returns
    ''' them, with no blank entry; items are appended, not replaced.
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

    ''' <summary>
    ''' Each combo binds to its own copy of the array, so each has its own position in the form's
    ''' BindingContext and moves independently.
    ''' </summary>
    Private Sub Carregar_Pais()
        ' Declaring pais(1) gives two elements, indexes 0 and 1. The single-space entry looks
        ' blank but is non-empty text, so cmb_pais_LostFocus still treats it as a choice.
        Dim pais(1) As String
        pais(0) = " "
        pais(1) = "Brasil"
        cmb_pais.DataSource = pais
        cmb_pais_cobranca.DataSource = pais.Clone()
        cmb_pais_profissional.DataSource = pais.Clone()

    End Sub

    ''' <summary>
    ''' Resets every input to empty, resets money boxes to "0,00" and returns to the first tab. The
    ''' final Atualizar_Pais call puts "Brasil" and its code back into cmb_pais and lbl_codigo_pais
    ''' and rebinds the state list, so those two are not left blank after a reset.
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
        ' "0,00" is zero in the comma-decimal form that Atualizar_Form and
        ' txt_outras_rendas_LostFocus also produce.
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
        tab_dados.SelectedTab = TabPage1
        txt_id_condominio.Text = ""
        cmb_condominio.Text = ""
        txt_ponto_referencia.Text = ""
        ' Runs last so that the country and state it sets are not wiped by the clears above.
        Atualizar_Pais()
    End Sub


    ''' <summary>
    ''' Copies the current row of the shared TB into the controls, so TB must already be open and
    ''' positioned on a customer row. Under On Error Resume Next any failing assignment is skipped,
    ''' such as a Null column written to Text or Value, or a column the row lacks, and that control
    ''' keeps its previous contents. Three stored codes are turned into display names by separate
    ''' queries through TBPesq, which leaves TB's position untouched.
    ''' </summary>
    Private Sub Atualizar_Form()

        On Error Resume Next
        Dim cmd As ADODB.Command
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
        ' The id has to be in this box before the lookup below, because the box's text is the
        ' query parameter.
        txt_forma_pagamento_cobranca.Text = TB.Fields("forma_pagamento_cobranca").Value
        txt_id_condominio.Text = TB.Fields("ind_codigo").Value
        cmb_condominio.Text = TB.Fields("nome_condominio").Value
        ' A fresh Command for each lookup keeps its Parameters collection to this query's single
        ' value; appending to the previous command would add a second parameter for one
        ' placeholder.
        cmd = New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from forma_pagamento where id_fp = ?"
        cmd.Parameters.Append(cmd.CreateParameter("id_fp", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txt_forma_pagamento_cobranca.Text))
        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' When no forma_pagamento row matches, the combo keeps its earlier text.
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            cmb_forma_pagamento_cobranca.Text = TBPesq.Fields("descricao_fp").Value
        End If
        TBPesq.Close()

        ' Same pattern as the payment-form lookup: the stored id is written first, then resolved
        ' to descricao_cp.
        txt_condicao_pagamento_cobranca.Text = TB.Fields("condicao_pagamento_cobranca").Value
        cmd = New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from condicao_pagamento where id_cp = ?"
        cmd.Parameters.Append(cmd.CreateParameter("id_cp", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txt_condicao_pagamento_cobranca.Text))
        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            cmb_condicao_pagamento_cobranca.Text = TBPesq.Fields("descricao_cp").Value
        End If
        TBPesq.Close()
        ' Every loaded row sets the status to "Ativo"; no column is read for it.
        cmb_status_cliente.Text = "Ativo"
        ' "####0.00" gives two decimals and no thousands grouping, with the decimal sign taken
        ' from the current culture, so 1234.5 shows as "1234,50" under a comma culture, matching
        ' the "0,00" defaults.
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
        txt_codigo_transportadora.Text = TB.Fields("codigo_transportadora").Value
        cmd = New ADODB.Command
        cmd.ActiveConnection = Conexao
        ' Resolves the carrier code to razao_social_transportadora; cmb_transportadora keeps its
        ' text when nothing matches.
        cmd.CommandText = "Select * from transportadora where id_transportadora = ?"
        cmd.Parameters.Append(cmd.CreateParameter("id_transportadora", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txt_codigo_transportadora.Text))
        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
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
        ' These codes come from the stored row and replace the country code that Atualizar_Pais
        ' may have set.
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
#End Region

    ''' <summary>
    ''' Brings the first tab forward before Rotina_Salvar runs.
    ''' </summary>
    Private Sub bt_salvar_Click(sender As Object, e As EventArgs)
        tab_dados.SelectedTab = TabPage1
        Rotina_Salvar()
    End Sub


    ''' <summary>
    ''' Each typed character's code goes through SoNumeros, and a result of 0 marks the key handled
    ''' so it never reaches the box.
    ''' </summary>
    Private Sub txt_cnpj_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_cnpj.KeyPress
        Dim k As Short = Asc(e.KeyChar)
        k = SoNumeros(k)
        If k = 0 Then e.Handled = True

    End Sub

    ''' <summary>
    ''' Checks the document number by its length and then looks for returned cheques under the same
    ''' text, warning when any row exists. The query replaces the shared TB and closes it.
    ''' </summary>
    Private Sub txt_cnpj_LostFocus(sender As Object, e As EventArgs) Handles txt_cnpj.LostFocus
        If txt_cnpj.Text <> "" Then
            ' An 11-character entry takes the CPF check and a 14-character one the CNPJ check; 12
            ' or 13 characters fall to the message that sends focus back to the box.
            If Len(txt_cnpj.Text) = 11 Then
                If Not CheckCPF(txt_cnpj.Text) Then
                    vMensagem = MsgBox("CPF inválido", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Aviso")

                End If
            ElseIf Len(txt_cnpj.Text) = 14 Then
                If Not checkCGC(txt_cnpj.Text) Then
                    vMensagem = MsgBox("CNPJ inválido", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Aviso")
                End If
            Else
                MsgBox("Quantidade de caracteres inválida.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Informação.")
                txt_cnpj.Focus()
            End If
            ' The returned-cheques query sits outside the If chain, so it runs after a failed
            ' check or a wrong length as well.
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from cheques_devolvidos where cnpj = ?"
            cmd.Parameters.Append(cmd.CreateParameter("cnpj", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txt_cnpj.Text))
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                MsgBox("Existem cheques devolvidos para este C.P.F./C.N.P.J.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Informação.")
            End If
            TB.Close()
        End If


    End Sub

    Private Sub txt_observacao_LostFocus(sender As Object, e As EventArgs) Handles txt_observacao.LostFocus

    End Sub

    ''' <summary>
    ''' Leaving this box by any means, keyboard or mouse, switches to TabPage3 and focuses
    ''' txt_empresa_profissional, carrying entry on to the next tab.
    ''' </summary>
    Private Sub txt_valor_aberto_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_aberto.LostFocus

        tab_dados.SelectedTab = TabPage3
        txt_empresa_profissional.Focus()
    End Sub

    ''' <summary>
    ''' Same key filter as txt_cnpj: keys for which SoNumeros returns 0 are discarded.
    ''' </summary>
    Private Sub txt_outras_rendas_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_outras_rendas.KeyPress
        Dim k As Short = Asc(e.KeyChar)
        k = SoNumeros(k)
        If k = 0 Then e.Handled = True

    End Sub

    ''' <summary>
    ''' Checks and normalizes the other-income amount, then moves entry to TabPage4. Non-numeric
    ''' text is reported and cleared first, so the conversion below only sees numeric text or an
    ''' empty box.
    ''' </summary>
    Private Sub txt_outras_rendas_LostFocus(sender As Object, e As EventArgs) Handles txt_outras_rendas.LostFocus
        Dim resultado As Double
        If txt_outras_rendas.Text <> "" AndAlso Not IsNumeric(txt_outras_rendas.Text) Then
            MsgBox("Dado inválido", MsgBoxStyle.Critical, "Erro.")
            txt_outras_rendas.Text = ""
        End If
        If txt_outras_rendas.Text <> "" Then
            ' CDbl parses with the current culture; text it cannot convert was cleared above. For
            ' example, "1500" becomes "1500,00" under a comma culture.
            resultado = CDbl(txt_outras_rendas.Text)
            txt_outras_rendas.Text = resultado.ToString("#0.00")
        Else
            ' An empty box gets the same "0,00" that limpar_form writes.
            txt_outras_rendas.Text = "0,00"
        End If
        ' As with txt_valor_aberto, leaving this box continues entry on the next tab.
        tab_dados.SelectedTab = TabPage4
        txt_endereco_entrega.Focus()

    End Sub

    ''' <summary>
    ''' Any non-empty text, including the single-space entry, is overwritten with "Brasil" by
    ''' Atualizar_Pais. The state shown before is chosen again after the state list is rebound.
    ''' </summary>
    Private Sub cmb_pais_LostFocus(sender As Object, e As EventArgs) Handles cmb_pais.LostFocus
        If cmb_pais.Text <> "" Then
            ' Rebinding cmb_uf in Carregar_Estado moves its selection to the first entry, SP, so
            ' the state shown before is kept here and put back only if it was non-empty.
            Dim uf_atual As String = cmb_uf.Text
            Atualizar_Pais()
            If uf_atual <> "" Then cmb_uf.Text = uf_atual
        End If
    End Sub

    ''' <summary>
    ''' Fixes the country to "Brasil" with 1058 in lbl_codigo_pais, then rebinds the main state
    ''' list; limpar_form and cmb_pais_LostFocus both go through here.
    ''' </summary>
    Private Sub Atualizar_Pais()
        cmb_pais.Text = "Brasil"
        lbl_codigo_pais.Text = "1058"
        Carregar_Estado()

    End Sub

    ''' <summary>
    ''' Binds cmb_uf to a new 27-entry array of state abbreviations with SP first and AP last; SP is
    ''' therefore what each fresh binding selects.
    ''' </summary>
    Private Sub Carregar_Estado()
        Dim uf(26) As String
        uf(0) = "SP"
        uf(1) = "AC"
        uf(2) = "AL"
        uf(3) = "AM"
        uf(4) = "BA"
        uf(5) = "CE"
        uf(6) = "DF"
        uf(7) = "ES"
        uf(8) = "GO"
        uf(9) = "MA"
        uf(10) = "MT"
        uf(11) = "MS"
        uf(12) = "MG"
        uf(13) = "PA"
        uf(14) = "PB"
        uf(15) = "PR"
        uf(16) = "PE"
        uf(17) = "PI"
        uf(18) = "RJ"
        uf(19) = "RN"
        uf(20) = "RS"
        uf(21) = "RO"
        uf(22) = "RR"
        uf(23) = "SC"
        uf(24) = "SE"
        uf(25) = "TO"
        uf(26) = "AP"
        cmb_uf.DataSource = uf

    End Sub

    ''' <summary>
    ''' The same list bound to cmb_uf_cobranca; building a separate array keeps this combo's
    ''' selection apart from cmb_uf, as with the country combos.
    ''' </summary>
    Private Sub Carregar_Estado_Cobranca()
        Dim uf(26) As String
        uf(0) = "SP"
        uf(1) = "AC"
        uf(2) = "AL"
        uf(3) = "AM"
        uf(4) = "BA"
        uf(5) = "CE"
        uf(6) = "DF"
        uf(7) = "ES"
        uf(8) = "GO"
        uf(9) = "MA"
        uf(10) = "MT"
        uf(11) = "MS"
        uf(12) = "MG"
        uf(13) = "PA"
        uf(14) = "PB"
        uf(15) = "PR"
        uf(16) = "PE"
        uf(17) = "PI"
        uf(18) = "RJ"
        uf(19) = "RN"
        uf(20) = "RS"
        uf(21) = "RO"
        uf(22) = "RR"
        uf(23) = "SC"
        uf(24) = "SE"
        uf(25) = "TO"
        uf(26) = "AP"
        cmb_uf_cobranca.DataSource = uf

    End Sub

    ''' <summary>
    ''' The same list again for cmb_uf_profissional, in its own array so its position is independent
    ''' of the other two state combos.
    ''' </summary>
    Private Sub Carregar_Estado_Profissional()
        Dim uf(26) As String
        uf(0) = "SP"
        uf(1) = "AC"
        uf(2) = "AL"
        uf(3) = "AM"
        uf(4) = "BA"
        uf(5) = "CE"
        uf(6) = "DF"
        uf(7) = "ES"
        uf(8) = "GO"
        uf(9) = "MA"
        uf(10) = "MT"
        uf(11) = "MS"
        uf(12) = "MG"
        uf(13) = "PA"
        uf(14) = "PB"
        uf(15) = "PR"
        uf(16) = "PE"
        uf(17) = "PI"
        uf(18) = "RJ"
        uf(19) = "RN"
        uf(20) = "RS"
        uf(21) = "RO"
        uf(22) = "RR"
        uf(23) = "SC"
        uf(24) = "SE"
        uf(25) = "TO"
        uf(26) = "AP"
        cmb_uf_profissional.DataSource = uf

    End Sub


End Class
