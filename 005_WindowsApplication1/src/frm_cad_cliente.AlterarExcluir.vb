' Saves edits to a client record, deletes it, links related clients, pulls client data from a
' service call, and formats and checks fields as the user moves between them. Each database write
' or lookup goes through Criar_Comando, which turns the form's text into positional parameters on
' the shared Conexao. Shared fields carry state between forms and routines: sql holds the last
' statement, TB the open recordset, and vPesquisa0 the service call id that
' Importar_Cliente_Atendimento reads. Verificar_Dados clears and reuses vPesquisa0, so the service
' id must be set in it right before the import is called.
Partial Public Class frm_cad_cliente
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds each value, in argument order, to the ? placeholders from left to right as a unicode
    ''' varchar input parameter on the shared connection. The size is the string's length but never
    ''' below 1, so an empty text still gets a size-1 parameter. For example, Criar_Comando("delete
    ''' from cliente where id_cliente = ?", "42") yields one parameter of size 2 holding "42". The
    ''' caller runs the command with Execute or uses it as a recordset source.
    ''' </summary>
    Private Function Criar_Comando(ByVal comando As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = comando
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        Return cmd
    End Function
    ''' <summary>
    ''' Writes every editable column of the row whose id is in txt_id_cliente. Any runtime error
    ''' from here on jumps to L0. The only link between a column and a control is position: a new
    ''' column needs its ? and its argument at the same place in both lists.
    ''' </summary>
    Private Sub Alterar_Bd()
        On Error GoTo L0
        ' Only the date part is left in the picker.
        dt_data_nascimento.Value = dt_data_nascimento.Value.Date
        ' Kept in the shared sql field so the handler at L0 can display it.
        sql = "update cliente set cnpj = ?, razao_social = ?," &
            " endereco = ?, numero = ?," &
            " complemento = ?, bairro = ?," &
            " pais = ?, uf = ?," &
            " cidade = ?, cep = ?, ie_rg = ?," &
            " data_nascimento = ?, telefone_1 = ?, telefone_2 = ?," &
            " fax = ?, contato = ?, celular = ?," &
            " estado_civil = ?, e_mail = ?, site = ?," &
            " nome_fantasia = ?, codigo_municipio = ?," &
            " e_mail_nfe = ?, observacao = ?," &
            " endereco_cobranca = ?, numero_cobranca = ?," &
            " bairro_cobranca = ?, pais_cobranca = ?," &
            " uf_cobranca = ?, cidade_cobranca = ?, cep_cobranca = ?," &
            " forma_pagamento_cobranca = ?, condicao_pagamento_cobranca = ?," &
            " status_cliente = ?, limite_cobranca = ?, empresa_profissional = ?," &
            " endereco_profissional = ?, bairro_profissional = ?," &
            " complemento_profissional = ?, pais_profissional = ?," &
            " uf_profissional = ?, cidade_profissional = ?, cargo_profissional = ?," &
            " telefone_profissional_1 = ?, telefone_profissional_2 = ?, tempo_servico_profissional = ?," &
            " renda_principal = ?, outras_rendas = ?, endereco_entrega = ?," &
            " codigo_transportadora = ?, filiacao_pai = ?, filiacao_mae = ?," &
            " conjuge = ?, referencia_pessoal_1 = ?, telefone_referencia_pessoal_1 = ?," &
            " referencia_pessoal_2 = ?, telefone_referencia_pessoal_2 = ?," &
            " referencia_comercial_1 = ?, telefone_referencia_comercial_1 = ?, observacao_referencia_comercial_1 = ?," &
            " referencia_comercial_2 = ?, telefone_referencia_comercial_2 = ?, observacao_referencia_comercial_2 = ?," &
            " codigo_pais = ?, codigo_uf = ?, telefone_conjuge = ?," &
            " dn_conjuge = ?, agencia = ?, numero_conta = ?, banco = ?, cliente_desde = ?," &
            " gerente = ?, nextel = ?, ind_codigo = ?," &
            " ponto_referencia = ?, nome_condominio = ?" &
            " where id_cliente = ?"
        ' The last argument, txt_id_cliente.Text, feeds the where clause. Dates are sent as
        ' yyyy-MM-dd text, so 5 March 1990 becomes "1990-03-05". Money fields swap a comma for a
        ' dot, so "1500,00" is sent as "1500.00".
        Criar_Comando(sql,
            txt_cnpj.Text, txt_razao_social.Text,
            txt_endereco.Text, txt_numero.Text,
            txt_complemento.Text, txt_bairro.Text,
            cmb_pais.Text, cmb_uf.Text,
            cmb_cidade.Text, txt_cep.Text, txt_ie_rg.Text,
            Format(dt_data_nascimento.Value, "yyyy-MM-dd"), txt_telefone_1.Text, txt_telefone_2.Text,
            txt_fax.Text, txt_contato.Text, txt_celular.Text,
            cmb_estado_civil.Text, txt_email.Text, txt_site.Text,
            txt_nome_fantasia.Text, txt_cod_municipio.Text,
            txt_email_nfe.Text, txt_observacao.Text,
            txt_endereco_cobranca.Text, txt_numero.Text,
            txt_bairro_cobranca.Text, cmb_pais_cobranca.Text,
            cmb_uf_cobranca.Text, cmb_cidade_cobranca.Text, txt_cep_cobranca.Text,
            txt_forma_pagamento_cobranca.Text, txt_condicao_pagamento_cobranca.Text,
            cmb_status_cliente.Text, Replace(txt_limite_cobranca.Text, ",", "."), txt_empresa_profissional.Text,
            txt_endereco_profissional.Text, txt_bairro_profissional.Text,
            txt_complemento_profissional.Text, cmb_pais_profissional.Text,
            cmb_uf_profissional.Text, cmb_cidade_profissional.Text, txt_cargo_profissional.Text,
            txt_telefone_profissional_1.Text, txt_telefone_profissional_2.Text, txt_tempo_servico_profissional.Text,
            Replace(txt_renda_principal.Text, ",", "."), Replace(txt_outras_rendas.Text, ",", "."), txt_endereco_entrega.Text,
            txt_codigo_transportadora.Text, txt_filiacao_pai.Text, txt_filiacao_mae.Text,
            txt_conjuge.Text, txt_referencia_pessoal_1.Text, txt_telefone_referencia_pessoal_1.Text,
            txt_referencia_pessoal_2.Text, txt_telefone_referencia_pessoal_2.Text,
            txt_referencia_comercial_1.Text, txt_telefone_referencia_comercial_1.Text, txt_observacao_referencia_comercial_1.Text,
            txt_referencia_comercial_2.Text, txt_telefone_referencia_comercial_2.Text, txt_observacao_referencia_comercial_2.Text,
            lbl_codigo_pais.Text, lbl_codigo_uf.Text, txt_telefone_conjuge.Text,
            Format(dt_dn_conjuge.Value, "yyyy-MM-dd"), txt_agencia.Text, txt_numero_conta.Text, txt_banco.Text, txt_cliente_desde.Text,
            txt_gerente.Text, txt_nextel.Text, txt_id_condominio.Text,
            txt_ponto_referencia.Text, cmb_condominio.Text,
            txt_id_cliente.Text).Execute()
        ' Runs only after Execute succeeds, so its warning comes after the row is already saved.
        Verificar_Dados()
        ' Turns off the L0 handler before leaving normally.
        On Error GoTo 0
        Exit Sub
' Shows the error, then the SQL text. Because the values are parameters, that text shows only
' placeholders, not what was typed.
L0:
        MsgBox("Houve um problema na gravação do registro.Copie a próxima tela e envie para suporte@fornecedor.example", vbCritical, "Erro.")
        MsgBox(sql)
    End Sub
    ''' <summary>
    ''' An empty id gives an error and returns focus to the id box. Otherwise the row is deleted
    ''' only on Yes, then the form is cleared. No error handler is set here, so a failing delete
    ''' raises to the click handler.
    ''' </summary>
    Private Sub Rotina_Excluir()
        If (txt_id_cliente.Text <> "") Then
            vPergunta = MsgBox("Deseja realmente excluir?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Exclusão.")
            If vPergunta = vbYes Then
                Criar_Comando("delete from cliente where id_cliente = ?", txt_id_cliente.Text).Execute()
                limpar_form()
                txt_id_cliente.Focus()
            End If
        Else
            MsgBox("Selecione um registro para exclusão.", vbCritical, "Erro.")
            txt_id_cliente.Focus()
        End If
    End Sub
    Private Sub bt_excluir_Click(sender As System.Object, e As System.EventArgs)
        Rotina_Excluir()
    End Sub
    ''' <summary>
    ''' Rewrites the limit with two decimals in the current culture. Empty or non-numeric text
    ''' becomes "0,00". For example, "7" becomes "7,00" where comma is the decimal mark, and
    ''' Alterar_Bd later sends it as "7.00".
    ''' </summary>
    Private Sub txt_limite_cobranca_LostFocus(sender As Object, e As EventArgs) Handles txt_limite_cobranca.LostFocus
        If txt_limite_cobranca.Text <> "" Then
            Dim valor As Double

            If IsNumeric(txt_limite_cobranca.Text) Then
                valor = CDbl(txt_limite_cobranca.Text)

                txt_limite_cobranca.Text = valor.ToString("#0.00")
            Else
                MsgBox("Dado inválido", MsgBoxStyle.Critical, "Erro.")
                txt_limite_cobranca.Text = "0,00"
            End If
        Else
            txt_limite_cobranca.Text = "0,00"
        End If
    End Sub
    ''' <summary>
    ''' Same normalisation as the credit limit, applied to main income.
    ''' </summary>
    Private Sub txt_renda_principal_LostFocus(sender As Object, e As EventArgs) Handles txt_renda_principal.LostFocus
        If txt_renda_principal.Text <> "" Then
            Dim valor As Double

            If IsNumeric(txt_renda_principal.Text) Then
                valor = CDbl(txt_renda_principal.Text)

                txt_renda_principal.Text = valor.ToString("#0.00")
            Else
                MsgBox("Dado inválido", MsgBoxStyle.Critical, "Erro.")
                txt_renda_principal.Text = "0,00"
            End If
        Else
            txt_renda_principal.Text = "0,00"
        End If
    End Sub
    ''' <summary>
    ''' SoNumeros returns 0 for a key it rejects. Marking that key handled keeps the character
    ''' out of the box.
    ''' </summary>
    Private Sub txt_cep_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_cep.KeyPress
        Dim Keyascii As Short = CShort(Asc(e.KeyChar))
        Keyascii = SoNumeros(Keyascii)
        If Keyascii = 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds vPesquisa0 from scratch as the list of empty NFe fields, overwriting any value
    ''' another routine left there. Fields after the first are appended with a leading comma, and
    ''' the phone uses " e telefone." instead. For example, if razão social and telefone are
    ''' missing, the list is ",razão Social e telefone.".
    ''' </summary>
    Private Sub Verificar_Dados()
        vPesquisa0 = ""
        If txt_cnpj.Text = "" Then
            vPesquisa0 = "CNPJ"
        End If
        If txt_razao_social.Text = "" Then
            vPesquisa0 = vPesquisa0 & ",razão Social"
        End If
        If txt_endereco.Text = "" Then
            vPesquisa0 = vPesquisa0 & ",endereco"
        End If
        If txt_numero.Text = "" Then
            vPesquisa0 = vPesquisa0 & ",numero"
        End If
        If txt_bairro.Text = "" Then
            vPesquisa0 = vPesquisa0 & ",bairro"
        End If
        If cmb_pais.Text = "" Then
            vPesquisa0 = vPesquisa0 & ",pais"
        End If
        If cmb_uf.Text = "" Then
            vPesquisa0 = vPesquisa0 & ",uf"
        End If
        If cmb_cidade.Text = "" Then
            vPesquisa0 = vPesquisa0 & ",cidade"
        End If
        If txt_cod_municipio.Text = "" Then
            vPesquisa0 = vPesquisa0 & ",codigo do municipio"
        End If
        If txt_cep.Text = "" Then
            vPesquisa0 = vPesquisa0 & ",cep"
        End If
        If txt_ie_rg.Text = "" Then
            vPesquisa0 = vPesquisa0 & ",inscrição"
        End If
        If txt_telefone_1.Text = "" Then
            vPesquisa0 = vPesquisa0 & " e telefone."
        End If
        ' A non-empty list only informs the user; nothing is undone or blocked.
        If vPesquisa0 <> "" Then
            MsgBox("Seu cadastro foi salvo. Porem o(s) campo(s)" & vPesquisa0 & " ficaram faltando. Para emissão da NFe esses campos são obrigatórios.", vbInformation, "Informação")
        End If
    End Sub
    Private Sub bt_pesquisar_Click(sender As System.Object, e As System.EventArgs)
        frm_pesq_cliente_cadastro.Show()
    End Sub
    Private Sub bt_salvar_Click_1(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub
    Private Sub bt_excluir_Click_1(sender As Object, e As EventArgs) Handles bt_excluir.Click
        Rotina_Excluir()
    End Sub
    Private Sub bt_limpar_Click_1(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub
    Private Sub bt_pesquisar_Click_1(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        ' Modal, so this form waits until the search closes.
        frm_pesq_cliente_cadastro.ShowDialog()
    End Sub
    Private Sub bt_sair_Click_1(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
    Private Sub bt_ficha_cliente_Click(sender As Object, e As EventArgs) Handles bt_ficha_cliente.Click
        ' The id is checked here and again inside Imprimir_Ficha_cliente, so either entry point
        ' needs a client loaded.
        If txt_id_cliente.Text <> "" Then
            Imprimir_Ficha_cliente()
        End If
    End Sub
    Private Sub Imprimir_Ficha_cliente()
        If txt_id_cliente.Text <> "" Then
            ' Opened as an MDI child inside frm_menu and not modal, so the client form stays
            ' usable.
            frm_rel_ficha_cliente_mostra.MdiParent = frm_menu
            frm_rel_ficha_cliente_mostra.Show()
        End If
    End Sub
    ''' <summary>
    ''' ToUpper uses the current culture, so accented letters are uppercased too, such as ã to Ã.
    ''' </summary>
    Private Sub txt_razao_social_LostFocus(sender As Object, e As EventArgs) Handles txt_razao_social.LostFocus
        txt_razao_social.Text = txt_razao_social.Text.ToUpper
    End Sub
    Private Sub txt_endereco_LostFocus(sender As Object, e As EventArgs) Handles txt_endereco.LostFocus
        txt_endereco.Text = txt_endereco.Text.ToUpper
    End Sub
    Private Sub txt_complemento_LostFocus(sender As Object, e As EventArgs) Handles txt_complemento.LostFocus
        txt_complemento.Text = txt_complemento.Text.ToUpper
    End Sub
    Private Sub txt_bairro_LostFocus(sender As Object, e As EventArgs) Handles txt_bairro.LostFocus
        txt_bairro.Text = txt_bairro.Text.ToUpper
    End Sub
    Private Sub txt_nome_fantasia_LostFocus(sender As Object, e As EventArgs) Handles txt_nome_fantasia.LostFocus
        txt_nome_fantasia.Text = txt_nome_fantasia.Text.ToUpper
    End Sub
    Private Sub bt_mais_Click(sender As Object, e As EventArgs) Handles bt_mais.Click
        Carregar_Mais()
    End Sub
    ''' <summary>
    ''' Needs the client id, the related client's name and its id. The first missing one stops the
    ''' routine with a message, and the two related-client checks show the same text. Only when all
    ''' three are present is a link row inserted.
    ''' </summary>
    Private Sub Carregar_Mais()
        If txt_id_cliente.Text <> "" Then
            If cmb_cliente_relacionado.Text <> "" Then
                If txt_id_cliente_relacionado.Text <> "" Then
                    TB = New ADODB.Recordset
                    ' A client-side cursor makes RecordCount return the real row count instead of
                    ' -1.
                    TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TB.Open("Select * from cliente_cliente order by nome_relacionado", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    ' The lookup only decides whether the message shows: it does when
                    ' cliente_cliente already holds any link row.
                    If TB.RecordCount > 0 Then
                        MsgBox("Cliente relacionado salvo com sucesso.", vbInformation, "Informação.")
                    End If
                    TB.Close()
                    ' Inserts using the related id that was selected.
                    Rotina_Gravar()
                Else
                    MsgBox("Selecione o campo de Cliente Relacionado.", vbInformation, "Informação.")
                End If
            Else
                MsgBox("Selecione o campo de Cliente Relacionado.", vbInformation, "Informação.")
            End If
        Else
            MsgBox("Preencha o campo Código do Cliente na aba Dados Gerais", vbInformation, "Informação.")
        End If
    End Sub
    ''' <summary>
    ''' Adds one link row: this client's id and razão social as the principal, and the chosen
    ''' client's id and name as the related one. It overwrites the shared sql field. No handler is
    ''' set here, so an insert error reaches the click handler.
    ''' </summary>
    Private Sub Rotina_Gravar()

        sql = "insert into cliente_cliente (cliente_principal,nome_principal,cliente_relacionado,nome_relacionado) values (?, ?, ?, ?)"
        ' Prints only the placeholder text, not the values.
        Debug.Print(sql)
        Criar_Comando(sql, txt_id_cliente.Text, txt_razao_social.Text, txt_id_cliente_relacionado.Text, cmb_cliente_relacionado.Text).Execute()
        On Error GoTo 0
    End Sub
    Private Sub bt_cliente_relacionado_Click(sender As Object, e As EventArgs) Handles bt_cliente_relacionado.Click
        ' The id is placed in the shared vPesquisa2 before Show, so code that runs while the
        ' search form opens already sees it.
        vPesquisa2 = txt_id_cliente.Text
        frm_pesq_clientes_relacionados.Show()
    End Sub
    Private Sub dt_data_nascimento_LostFocus(sender As Object, e As EventArgs) Handles dt_data_nascimento.LostFocus

    End Sub
    ''' <summary>
    ''' The service call chosen in the search (frm_cad_atendimento_pesq) fills this client through
    ''' Importar_Cliente_Atendimento.
    ''' </summary>
    Private Sub bt_importar_Click(sender As Object, e As EventArgs) Handles bt_importar.Click
        ' Shared state: a later caller that opens the search replaces this name.
        vNome_Formulario = "frm_cad_cliente"
        frm_cad_atendimento_pesq.MdiParent = frm_menu
        frm_cad_atendimento_pesq.Show()
    End Sub
    ''' <summary>
    ''' The caller must put the id_atendimento value in vPesquisa0 before calling. If no service
    ''' call matches, the form is left unchanged.
    ''' </summary>
    Public Sub Importar_Cliente_Atendimento()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Opening with a Command as the source uses that command's connection, so the connection
        ' argument is left empty.
        TB.Open(Criar_Comando("Select * from atendimento where id_atendimento = ?", vPesquisa0), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Try
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' Convert.ToString turns a database null into an empty string, so missing columns
            ' clear the box instead of failing.
            txt_razao_social.Text = Convert.ToString(TB.Fields("nome_cliente").Value)
            txt_endereco.Text = Convert.ToString(TB.Fields("endereco").Value)
            txt_telefone_1.Text = Convert.ToString(TB.Fields("telefone_01").Value)
            txt_telefone_2.Text = Convert.ToString(TB.Fields("telefone_02").Value)
            txt_email.Text = Convert.ToString(TB.Fields("e_mail").Value)
            cmb_condominio.Text = Convert.ToString(TB.Fields("nome_condominio").Value)
            txt_id_condominio.Text = Convert.ToString(TB.Fields("ind_codigo").Value)
            txt_numero.Text = Convert.ToString(TB.Fields("numero_cliente").Value)
            txt_complemento.Text = Convert.ToString(TB.Fields("complemento_cliente").Value)
            txt_ponto_referencia.Text = Convert.ToString(TB.Fields("ponto_referencia").Value)
            txt_bairro.Text = Convert.ToString(TB.Fields("bairro").Value)

            txt_email.Text = Convert.ToString(TB.Fields("e_mail").Value)
            txt_celular.Text = Convert.ToString(TB.Fields("celular_01").Value)

            ' Joins street and number with a comma, for example "RUA A" and "12" give "RUA A,12".
            txt_endereco_entrega.Text = TB.Fields("endereco").Value & "," & TB.Fields("numero_cliente").Value
            txt_razao_social.Focus()
        End If
        Finally
            ' Closes the shared recordset even if reading a field throws.
            TB.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Any focus loss, including a mouse click elsewhere, switches to the second tab and moves the
    ''' cursor to the billing address.
    ''' </summary>
    Private Sub cmb_status_cliente_LostFocus(sender As Object, e As EventArgs) Handles cmb_status_cliente.LostFocus
        tab_dados.SelectedTab = TabPage2
        txt_endereco_cobranca.Focus()
    End Sub
    Private Sub txt_ponto_referencia_LostFocus(sender As Object, e As EventArgs) Handles txt_ponto_referencia.LostFocus
        ' Leaving the reference point always sends the cursor to the neighbourhood box.
        txt_bairro.Focus()
    End Sub
    Private Sub txt_email_LostFocus(sender As Object, e As EventArgs) Handles txt_email.LostFocus
        If txt_email.Text <> "" Then
            If Len(txt_email.Text) > 12 Then
                txt_email.Text = txt_email.Text.ToLower
                If IsValidEmail(txt_email.Text) = False Then
                    vMensagem = MsgBox("Email inválido", vbCritical, "Aviso")
                End If
            Else
                MsgBox("Confirme o email do cliente.", vbCritical, "Aviso")
            End If
        Else
            MsgBox("Informe um email.", vbInformation, "Informação.")
            txt_email.Focus()
        End If
    End Sub

    Private Sub txt_email_TextChanged(sender As Object, e As EventArgs) Handles txt_email.TextChanged
    End Sub
    Private Sub txt_razao_social_TextChanged(sender As Object, e As EventArgs) Handles txt_razao_social.TextChanged
    End Sub
    Private Sub txt_email_nfe_LostFocus(sender As Object, e As EventArgs) Handles txt_email_nfe.LostFocus
        ' Only lowercases the NFe address; it is not checked.
        txt_email_nfe.Text = txt_email_nfe.Text.ToLower
    End Sub
    Private Sub txt_email_nfe_TextChanged(sender As Object, e As EventArgs) Handles txt_email_nfe.TextChanged
    End Sub
    Private Sub txt_cnpj_TextChanged(sender As Object, e As EventArgs) Handles txt_cnpj.TextChanged
    End Sub
    Private Sub cmb_uf_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_uf.SelectedIndexChanged
    End Sub
    ''' <summary>
    ''' Fills the billing history form's code and client boxes and runs its query before showing it,
    ''' so it opens with this client's history loaded. An empty id shows a message and returns focus
    ''' to the id box.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If txt_id_cliente.Text <> "" Then
            frm_cad_cobranca_cliente.txt_codigo.Text = txt_id_cliente.Text
            frm_cad_cobranca_cliente.cmb_id_cliente.Text = txt_razao_social.Text
            frm_cad_cobranca_cliente.Efetuar_Consulta()
            frm_cad_cobranca_cliente.MdiParent = frm_menu
            frm_cad_cobranca_cliente.Show()
        Else
            MsgBox("Informe o cliente a qual será lançado o histórico de cobrança.", vbInformation, "Informação")
            txt_id_cliente.Focus()
        End If
    End Sub

    Private Sub Label24_Click(sender As Object, e As EventArgs) Handles Label24.Click

    End Sub

End Class
