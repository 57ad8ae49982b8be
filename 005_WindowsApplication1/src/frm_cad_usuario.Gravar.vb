' Saves, deletes and supports editing of user records in the usuario table for frm_cad_usuario.
' Every statement is built on a command from Novo_Comando. Each value is placed by Parametro,
' which appends it as a parameter and returns the "?" mark written at that spot, so parameter
' order follows text order. Gravar_BD inserts a full row, Alterar_Bd updates one by id_usuario,
' and Rotina_Excluir removes the user and the user's permissao rows. LostFocus handlers turn
' company and bank names into ids and normalise the commission boxes, reusing the TB recordset and
' Conexao that the other forms also use.
Imports ADODB
Imports SyroVo
Imports SyroVo.AppTools
Partial Public Class frm_cad_usuario
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The command carries only the connection; callers add parameters with Parametro and set
    ''' CommandText last, once the text is complete.
    ''' </summary>
    Private Function Novo_Comando() As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        Return cmd
    End Function

    ''' <summary>
    ''' Appends valor as the next adVarChar input parameter and returns "?", so a call can sit
    ''' inside a string concatenation exactly where its value belongs. VB evaluates &amp; from left
    ''' to right, so in "a = " &amp; Parametro(cmd, x) &amp; ", b = " &amp; Parametro(cmd, y), x is
    ''' bound first and y second, matching the marks. The size is the length but at least 1: "" gets
    ''' 1 and "abc" gets 3.
    ''' </summary>
    Private Function Parametro(ByVal cmd As ADODB.Command, ByVal valor As String) As String
        cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Return "?"
    End Function

    ''' <summary>
    ''' Inserts a new user row from every box on the form. The column list and the Parametro calls
    ''' run in the same order, so adding a column means adding its Parametro at the matching place
    ''' in the values part.
    ''' </summary>
    Private Sub Gravar_BD()
        Dim cmd As ADODB.Command = Novo_Comando()
        ' Money and commission boxes pass through Replace, so a typed "1500,00" is stored as
        ' "1500.00". Dates go as year-month-day text, and the password passes through
        ' Senha_Cifrada before binding. cmb_cargo.Text fills both cargo and cargo_ocupacao.
        sql = "insert into usuario(id_usuario,senha,data_admissao,nome,endereco,bairro,cidade,uf,cep,telefone,celular,email,cpf,rg,titulo_eleitor, " _
        & "ctps,serie,pis,cnh,data_nascimento,naturalidade,estado_civil,nome_pai,nome_mae,acesso_sistema,observacao,cargo,cota_mensal,salario," _
        & " ajuda_custo,comissao,salario_familia,vale_refeicao,vale_transporte,vale_combustivel,plano_saude,seguro_vida,banco_deposito,agencia," _
        & " conta,hora_entrada_1,hora_saida_1,hora_entrada_2,hora_saida_2,funcionario_ativo,atend_venda,cargo_ocupacao,comissao_01,comissao_02,comissao_03,comissao_04," _
        & " id_empresa,razao_social_empresa,email_de_envio,senha_e_mail,acesso_apura_venda,carregar_gerenciamento," _
        & " hora_entrada_01_segunda,hora_saida_01_segunda,hora_entrada_02_segunda,hora_saida_02_segunda,hora_total_segunda," _
        & " hora_entrada_01_terca,hora_saida_01_terca,hora_entrada_02_terca,hora_saida_02_terca,hora_total_terca," _
        & " hora_entrada_01_quarta,hora_saida_01_quarta,hora_entrada_02_quarta,hora_saida_02_quarta,hora_total_quarta," _
        & " hora_entrada_01_quinta,hora_saida_01_quinta,hora_entrada_02_quinta,hora_saida_02_quinta,hora_total_quinta," _
        & " hora_entrada_01_sexta,hora_saida_01_sexta,hora_entrada_02_sexta,hora_saida_02_sexta,hora_total_sexta," _
        & " hora_entrada_01_sabado,hora_saida_01_sabado,hora_entrada_02_sabado,hora_saida_02_sabado,hora_total_sabado," _
        & " hora_entrada_01_domingo,hora_saida_01_domingo,hora_entrada_02_domingo,hora_saida_02_domingo,hora_total_domingo," _
        & " id_empresa_acesso,nome_empresa_acesso) values (" _
        & Parametro(cmd, txt_id_usuario.Text) & ", " _
        & Parametro(cmd, Senha_Cifrada(txt_senha.Text)) & ", " _
        & Parametro(cmd, Format(txt_data_admissao.Value, "yyyy-MM-dd")) & "," _
        & Parametro(cmd, txt_nome.Text) & "," _
        & Parametro(cmd, txt_endereco.Text) & "," _
        & Parametro(cmd, txt_bairro.Text) & "," _
        & Parametro(cmd, txt_cidade.Text) & ", " _
        & Parametro(cmd, cmb_uf.Text) & "," _
        & Parametro(cmd, txt_cep.Text) & ", " _
        & Parametro(cmd, txt_telefone.Text) & "," _
        & Parametro(cmd, txt_celular.Text) & "," _
        & Parametro(cmd, txt_email.Text) & "," _
        & Parametro(cmd, txt_cpf.Text) & ", " _
        & Parametro(cmd, txt_rg.Text) & "," _
        & Parametro(cmd, txt_titulo_eleitor.Text) & "," _
        & Parametro(cmd, txt_ctps.Text) & "," _
        & Parametro(cmd, txt_serie.Text) & "," _
        & Parametro(cmd, txt_pis.Text) & "," _
        & Parametro(cmd, txt_cnh.Text) & ", " _
        & Parametro(cmd, Format(dt_data_nascimento.Value, "yyyy-MM-dd")) & ", " _
        & Parametro(cmd, txt_naturalidade.Text) & "," & Parametro(cmd, cmb_estado_civil.Text) & "," & Parametro(cmd, txt_nome_pai.Text) & ", " _
        & Parametro(cmd, txt_nome_mae.Text) & "," & Parametro(cmd, cmb_acesso_sistema.Text) & "," & Parametro(cmd, txt_observacao.Text) & ", " _
         & Parametro(cmd, cmb_cargo.Text) & "," & Parametro(cmd, Replace(txt_cota_mensal.Text, ",", ".")) & ", " _
         & Parametro(cmd, Replace(txt_salario.Text, ",", ".")) & "," & Parametro(cmd, Replace(txt_ajuda_custo.Text, ",", ".")) & ", " _
         & Parametro(cmd, Replace(txt_comissao.Text, ",", ".")) & "," & Parametro(cmd, Replace(txt_salario_familia.Text, ",", ".")) & ", " _
         & Parametro(cmd, Replace(txt_vale_refeicao.Text, ",", ".")) & "," & Parametro(cmd, Replace(txt_vale_transporte.Text, ",", ".")) & "," _
         & Parametro(cmd, Replace(txt_vale_combustivel.Text, ",", ".")) & ", " _
         & Parametro(cmd, Replace(txt_plano_saude.Text, ",", ".")) & ", " _
         & Parametro(cmd, Replace(txt_seguro_vida.Text, ",", ".")) & "," _
         & Parametro(cmd, txt_banco_deposito.Text) & "," & Parametro(cmd, txt_agencia.Text) & ", " _
         & Parametro(cmd, txt_conta.Text) & "," & Parametro(cmd, dt_hora_entrada_1.Text) & "," & Parametro(cmd, dt_hora_saida_1.Text) & "," & Parametro(cmd, dt_hora_entrada_2.Text) & ", " _
         & Parametro(cmd, dt_hora_saida_2.Text) & ", " _
         & Parametro(cmd, cmb_funcionario_ativo.Text) & "," & Parametro(cmd, cmb_atend_venda.Text) & "," & Parametro(cmd, cmb_cargo.Text) & ", " _
         & Parametro(cmd, Replace(txt_comissao_01.Text, ",", ".")) & "," & Parametro(cmd, Replace(txt_comissao_02.Text, ",", ".")) & "," & Parametro(cmd, Replace(txt_comissao_03.Text, ",", ".")) & "," & Parametro(cmd, Replace(txt_comissao_04.Text, ",", ".")) & ", " _
         & Parametro(cmd, txt_id_empresa.Text) & ", " _
         & Parametro(cmd, cmb_razao_empresa.Text) & "," & Parametro(cmd, TXT_E_MAIL_DE_ENVIO.Text) & "," & Parametro(cmd, TXT_SENHA_E_MAIL.Text) & "," & Parametro(cmd, cmb_apura_venda.Text) & "," & Parametro(cmd, cmb_carregar_gerenciamento.Text) & ", " _
         & Parametro(cmd, txt_hora_entrada_01_segunda.Text) & "," & Parametro(cmd, txt_hora_saida_01_segunda.Text) & "," & Parametro(cmd, txt_hora_entrada_02_segunda.Text) & "," & Parametro(cmd, txt_hora_saida_02_segunda.Text) & "," & Parametro(cmd, txt_hora_total_segunda.Text) & ", " _
         & Parametro(cmd, txt_hora_entrada_01_terca.Text) & "," & Parametro(cmd, txt_hora_saida_01_terca.Text) & "," & Parametro(cmd, txt_hora_entrada_02_terca.Text) & "," & Parametro(cmd, txt_hora_saida_02_terca.Text) & "," & Parametro(cmd, txt_hora_total_terca.Text) & ", " _
         & Parametro(cmd, txt_hora_entrada_01_quarta.Text) & "," & Parametro(cmd, txt_hora_saida_01_quarta.Text) & "," & Parametro(cmd, txt_hora_entrada_02_quarta.Text) & "," & Parametro(cmd, txt_hora_saida_02_quarta.Text) & "," & Parametro(cmd, txt_hora_total_quarta.Text) & ", " _
         & Parametro(cmd, txt_hora_entrada_01_quinta.Text) & "," & Parametro(cmd, txt_hora_saida_01_quinta.Text) & "," & Parametro(cmd, txt_hora_entrada_02_quinta.Text) & "," & Parametro(cmd, txt_hora_saida_02_quinta.Text) & "," & Parametro(cmd, txt_hora_total_quinta.Text) & ", " _
         & Parametro(cmd, txt_hora_entrada_01_sexta.Text) & "," & Parametro(cmd, txt_hora_saida_01_sexta.Text) & "," & Parametro(cmd, txt_hora_entrada_02_sexta.Text) & "," & Parametro(cmd, txt_hora_saida_02_sexta.Text) & "," & Parametro(cmd, txt_hora_total_sexta.Text) & ", " _
         & Parametro(cmd, txt_hora_entrada_01_sabado.Text) & "," & Parametro(cmd, txt_hora_saida_01_sabado.Text) & "," & Parametro(cmd, txt_hora_entrada_02_sabado.Text) & "," & Parametro(cmd, txt_hora_saida_02_sabado.Text) & "," & Parametro(cmd, txt_hora_total_sabado.Text) & ", " _
         & Parametro(cmd, txt_hora_entrada_01_domingo.Text) & "," & Parametro(cmd, txt_hora_saida_01_domingo.Text) & "," & Parametro(cmd, txt_hora_entrada_02_domingo.Text) & "," & Parametro(cmd, txt_hora_saida_02_domingo.Text) & "," & Parametro(cmd, txt_hora_total_domingo.Text) & ", " _
         & Parametro(cmd, txt_id_empresa_acesso.Text) & ", " _
         & Parametro(cmd, cmb_nome_empresa_acesso.Text) & ")"

        ' CommandText is set only after the whole concatenation, when every Parametro call has
        ' already run and the parameter list is complete.
        cmd.CommandText = sql
        ' Only the statement text with its "?" marks is printed; the bound values are not part of
        ' it.
        Debug.Print(sql)
        cmd.Execute()
        On Error GoTo 0

    End Sub

    ''' <summary>
    ''' Updates the user named by txt_id_usuario with the form's values. id_usuario itself is not
    ''' changed: its parameter is the last one appended and feeds the where clause.
    ''' </summary>
    Private Sub Alterar_Bd()
        Dim cmd As ADODB.Command = Novo_Comando()
        ' A blank password box writes "senha = senha", keeping the stored value. The If operator
        ' runs only the chosen branch, so no parameter is appended in that case and the later
        ' marks stay aligned. A typed password passes through Senha_Cifrada and is bound as the
        ' first parameter.
        sql = "update usuario set senha = " & If(txt_senha.Text = "", "senha", Parametro(cmd, Senha_Cifrada(txt_senha.Text))) & ", nome = " & Parametro(cmd, txt_nome.Text) & ", endereco = " & Parametro(cmd, txt_endereco.Text) & ", bairro = " & Parametro(cmd, txt_bairro.Text) & ", data_admissao = " & Parametro(cmd, Format(txt_data_admissao.Value, "yyyy-MM-dd")) & ", cidade = " & Parametro(cmd, txt_cidade.Text) & ", uf = " & Parametro(cmd, cmb_uf.Text) & ", cep = " & Parametro(cmd, txt_cep.Text) & ", telefone = " & Parametro(cmd, txt_telefone.Text) & ", celular = " & Parametro(cmd, txt_celular.Text) & ", " _
        & "email = " & Parametro(cmd, txt_email.Text) & ", cpf = " & Parametro(cmd, txt_cpf.Text) & ", rg = " & Parametro(cmd, txt_rg.Text) & ", titulo_eleitor = " & Parametro(cmd, txt_titulo_eleitor.Text) & ", " _
         & "ctps = " & Parametro(cmd, txt_ctps.Text) & ", serie = " & Parametro(cmd, txt_serie.Text) & ", pis = " & Parametro(cmd, txt_pis.Text) & ", " _
         & "cnh = " & Parametro(cmd, txt_cnh.Text) & ", data_nascimento = " & Parametro(cmd, Format(dt_data_nascimento.Value, "yyyy-MM-dd")) & ", naturalidade = " & Parametro(cmd, txt_naturalidade.Text) & ", estado_civil = " & Parametro(cmd, cmb_estado_civil.Text) & ", nome_pai = " & Parametro(cmd, txt_nome_pai.Text) & ", nome_mae = " & Parametro(cmd, txt_nome_mae.Text) & ", acesso_sistema = " & Parametro(cmd, cmb_acesso_sistema.Text) & ", observacao = " & Parametro(cmd, txt_observacao.Text) & ", cargo = " & Parametro(cmd, txt_cargo.Text) & ", " _
         & "cota_mensal= " & Parametro(cmd, Replace(txt_cota_mensal.Text, ",", ".")) & ", salario = " & Parametro(cmd, Replace(txt_salario.Text, ",", ".")) & ", ajuda_custo = " & Parametro(cmd, Replace(txt_ajuda_custo.Text, ",", ".")) & ", comissao = " & Parametro(cmd, Replace(txt_comissao.Text, ",", ".")) & ", salario_familia = " & Parametro(cmd, Replace(txt_salario_familia.Text, ",", ".")) & ", vale_refeicao = " & Parametro(cmd, Replace(txt_vale_refeicao.Text, ",", ".")) & ", " _
         & "vale_transporte = " & Parametro(cmd, Replace(txt_vale_transporte.Text, ",", ".")) & ", vale_combustivel = " & Parametro(cmd, Replace(txt_vale_combustivel.Text, ",", ".")) & ", " _
         & "plano_saude = " & Parametro(cmd, Replace(txt_plano_saude.Text, ",", ".")) & ", seguro_vida = " & Parametro(cmd, Replace(txt_seguro_vida.Text, ",", ".")) & ", " _
         & "banco_deposito = " & Parametro(cmd, txt_banco_deposito.Text) & ", agencia = " & Parametro(cmd, txt_agencia.Text) & ", " _
         & "conta = " & Parametro(cmd, txt_conta.Text) & ", hora_entrada_1 = " & Parametro(cmd, dt_hora_entrada_1.Text) & ", hora_saida_1 = " & Parametro(cmd, dt_hora_saida_1.Text) & ", " _
         & "hora_entrada_2 = " & Parametro(cmd, dt_hora_entrada_2.Text) & ", hora_saida_2 = " & Parametro(cmd, dt_hora_saida_2.Text) & ", atend_venda = " & Parametro(cmd, cmb_atend_venda.Text) & ", " _
         & "funcionario_ativo = " & Parametro(cmd, cmb_funcionario_ativo.Text) & ", " _
         & "cargo_ocupacao = " & Parametro(cmd, cmb_cargo.Text) & ", " _
         & "comissao_01 = " & Parametro(cmd, Replace(txt_comissao_01.Text, ",", ".")) & ", comissao_02 = " & Parametro(cmd, Replace(txt_comissao_02.Text, ",", ".")) & ", comissao_03 = " & Parametro(cmd, Replace(txt_comissao_03.Text, ",", ".")) & ", comissao_04 = " & Parametro(cmd, Replace(txt_comissao_04.Text, ",", ".")) & ", " _
         & "id_empresa = " & Parametro(cmd, txt_id_empresa.Text) & ", " _
         & "email_de_envio = " & Parametro(cmd, TXT_E_MAIL_DE_ENVIO.Text) & ", " _
         & "senha_e_mail = " & Parametro(cmd, TXT_SENHA_E_MAIL.Text) & ", " _
         & "acesso_apura_venda = " & Parametro(cmd, cmb_apura_venda.Text) & ", " _
         & "cargo = " & Parametro(cmd, cmb_cargo.Text) & ", " _
         & "carregar_gerenciamento = " & Parametro(cmd, cmb_carregar_gerenciamento.Text) & ", " _
         & "hora_entrada_01_segunda = " & Parametro(cmd, txt_hora_entrada_01_segunda.Text) & "," _
         & "hora_saida_01_segunda = " & Parametro(cmd, txt_hora_saida_01_segunda.Text) & ", " _
         & "hora_entrada_02_segunda = " & Parametro(cmd, txt_hora_entrada_02_segunda.Text) & "," _
         & "hora_saida_02_segunda = " & Parametro(cmd, txt_hora_saida_02_segunda.Text) & ", " _
         & "hora_total_segunda = " & Parametro(cmd, txt_hora_total_segunda.Text) & ", " _
         & "hora_entrada_01_terca = " & Parametro(cmd, txt_hora_entrada_01_terca.Text) & "," _
         & "hora_saida_01_terca = " & Parametro(cmd, txt_hora_saida_01_terca.Text) & ", " _
         & "hora_entrada_02_terca = " & Parametro(cmd, txt_hora_entrada_02_terca.Text) & "," _
         & "hora_saida_02_terca = " & Parametro(cmd, txt_hora_saida_02_terca.Text) & ", " _
         & "hora_total_terca = " & Parametro(cmd, txt_hora_total_terca.Text) & ", " _
         & "hora_entrada_01_quarta = " & Parametro(cmd, txt_hora_entrada_01_quarta.Text) & "," _
         & "hora_saida_01_quarta = " & Parametro(cmd, txt_hora_saida_01_quarta.Text) & ", " _
         & "hora_entrada_02_quarta = " & Parametro(cmd, txt_hora_entrada_02_quarta.Text) & "," _
         & "hora_saida_02_quarta = " & Parametro(cmd, txt_hora_saida_02_quarta.Text) & ", " _
         & "hora_total_quarta = " & Parametro(cmd, txt_hora_total_quarta.Text) & ", " _
         & "hora_entrada_01_quinta = " & Parametro(cmd, txt_hora_entrada_01_quinta.Text) & "," _
         & "hora_saida_01_quinta = " & Parametro(cmd, txt_hora_saida_01_quinta.Text) & ", " _
         & "hora_entrada_02_quinta = " & Parametro(cmd, txt_hora_entrada_02_quinta.Text) & "," _
         & "hora_saida_02_quinta = " & Parametro(cmd, txt_hora_saida_02_quinta.Text) & ", " _
         & "hora_total_quinta = " & Parametro(cmd, txt_hora_total_quinta.Text) & ", " _
         & "hora_entrada_01_sexta = " & Parametro(cmd, txt_hora_entrada_01_sexta.Text) & "," _
         & "hora_saida_01_sexta = " & Parametro(cmd, txt_hora_saida_01_sexta.Text) & ", " _
         & "hora_entrada_02_sexta = " & Parametro(cmd, txt_hora_entrada_02_sexta.Text) & "," _
         & "hora_saida_02_sexta = " & Parametro(cmd, txt_hora_saida_02_sexta.Text) & ", " _
         & "hora_total_sexta = " & Parametro(cmd, txt_hora_total_sexta.Text) & ", " _
         & "hora_entrada_01_sabado = " & Parametro(cmd, txt_hora_entrada_01_sabado.Text) & "," _
         & "hora_saida_01_sabado = " & Parametro(cmd, txt_hora_saida_01_sabado.Text) & ", " _
         & "hora_entrada_02_sabado = " & Parametro(cmd, txt_hora_entrada_02_sabado.Text) & "," _
         & "hora_saida_02_sabado = " & Parametro(cmd, txt_hora_saida_02_sabado.Text) & ", " _
         & "hora_total_sabado = " & Parametro(cmd, txt_hora_total_sabado.Text) & ", " _
         & "hora_entrada_01_domingo = " & Parametro(cmd, txt_hora_entrada_01_domingo.Text) & "," _
         & "hora_saida_01_domingo = " & Parametro(cmd, txt_hora_saida_01_domingo.Text) & ", " _
         & "hora_entrada_02_domingo = " & Parametro(cmd, txt_hora_entrada_02_domingo.Text) & "," _
         & "hora_saida_02_domingo = " & Parametro(cmd, txt_hora_saida_02_domingo.Text) & ", " _
         & "hora_total_domingo = " & Parametro(cmd, txt_hora_total_domingo.Text) & ", " _
         & "id_empresa_acesso = " & Parametro(cmd, txt_id_empresa_acesso.Text) & ", " _
         & "nome_empresa_acesso= " & Parametro(cmd, cmb_nome_empresa_acesso.Text) & ", " _
         & "razao_social_empresa = " & Parametro(cmd, cmb_razao_empresa.Text) & " where id_usuario = " & Parametro(cmd, txt_id_usuario.Text)

        ' As in Gravar_BD, the text is assigned only after all parameters have been appended.
        cmd.CommandText = sql
        ' Prints the statement text with its "?" marks, not the values.
        Debug.Print(sql)
        cmd.Execute()
        On Error GoTo 0
    End Sub

    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        Rotina_Excluir()
    End Sub

    ''' <summary>
    ''' A blank id returns without any prompt. On confirmation the usuario row is deleted first,
    ''' then the permissao rows for the same id.
    ''' </summary>
    Private Sub Rotina_Excluir()
        If txt_id_usuario.Text = "" Then Exit Sub

        vPergunta = MsgBox("Deseja realmente excluir?", vbQuestion + vbYesNo, "Exclusão.")
        If vPergunta = vbYes Then
            Dim cmd As ADODB.Command = Novo_Comando()
            cmd.CommandText = "delete from usuario where id_usuario = " & Parametro(cmd, txt_id_usuario.Text)
            cmd.Execute()
            ' A fresh command is needed because Parametro appends to the command's list; reusing
            ' cmd would leave two parameters for the single "?" of the second delete.
            cmd = Novo_Comando()
            cmd.CommandText = "delete from permissao where id_usuario = " & Parametro(cmd, txt_id_usuario.Text)
            cmd.Execute()
            ' The cleared form and focused id box prepare for the next record.
            limpar_form()
            txt_id_usuario.Focus()
        Else
            MsgBox("Selecione um registro para exclusão.", vbCritical + vbOKOnly, "Erro.")
            txt_id_usuario.Focus()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Salesmen and assemblers saved with a commission of exactly "0,00" need confirmation. The
    ''' test compares text, so "0" or an empty box does not trigger it, and any answer other than
    ''' Yes cancels the save.
    ''' </summary>
    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click


        If (cmb_cargo.Text = "Vendedor" Or cmb_cargo.Text = "Montador") And txt_comissao.Text = "0,00" Then
            vPergunta = MsgBox("Não foi informado o valor de comissão para este usuário. Isso irá interferir no cálculo de comissões. Deseja continuar com a edição do cadastro?", vbCritical + vbYesNo, "Atenção.")
            If vPergunta <> vbYes Then Exit Sub
        End If

        ' The save itself goes through Rotina_Salvar once the commission check passes.
        Rotina_Salvar()

    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click

        ' ShowDialog blocks this form until the search window closes.
        frm_pesq_usuario.ShowDialog()

    End Sub


    ''' <summary>
    ''' Turns the chosen bank description into its id in txt_banco_deposito. If no bank has that
    ''' description, the id box keeps its previous value and no message is shown.
    ''' </summary>
    Private Sub cmb_banco_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_banco.LostFocus
        If cmb_banco.Text = "" Then Exit Sub

        Dim cmd As ADODB.Command = Novo_Comando()
        cmd.CommandText = "Select * from banco where descricao_banco = " & Parametro(cmd, cmb_banco.Text)
        ' TB is replaced with a new recordset, so whatever it held before is no longer reachable
        ' through it.
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            ' Only the first matching row is used.
            txt_banco_deposito.Text = TB.Fields!id_banco.Value
        End If
        TB.Close()

    End Sub


    ''' <summary>
    ''' Names are stored in upper case because leaving the box converts them.
    ''' </summary>
    Private Sub txt_nome_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_nome.LostFocus
        txt_nome.Text = txt_nome.Text.ToUpper
    End Sub


    ''' <summary>
    ''' The contract report needs a CTPS number; with the box empty, only a notice is shown.
    ''' </summary>
    Private Sub bt_contrato_trabalho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_contrato_trabalho.Click
        If txt_ctps.Text <> "" Then
            frm_rel_contrato_de_trabalho_mostra.Show()
        Else
            MsgBox("Sem infomar oo numero da CTPS não tem como emitir o contrato de trabalho", vbInformation + vbOKOnly, "Informação.")
        End If
    End Sub

    ''' <summary>
    ''' The typed character's code goes through SoNumeros, and a result of 0 marks the key as
    ''' handled so it never reaches the box. The other three commission boxes repeat this filter.
    ''' </summary>
    Private Sub txt_comissao_01_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_comissao_01.KeyPress
        Dim KeyAscii As Short = 0

        KeyAscii = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True

    End Sub

    ''' <summary>
    ''' Reformats the box to two decimals in the current culture. TryParse leaves t at 0 when the
    ''' text does not parse, so unreadable text becomes zero. On a comma-decimal culture "5" becomes
    ''' "5,00", and an empty box gets the literal "0,00".
    ''' </summary>
    Private Sub txt_comissao_01_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_comissao_01.LostFocus
        Dim t As Double
        If txt_comissao_01.Text <> "" Then

            Double.TryParse(txt_comissao_01.Text, t)

            txt_comissao_01.Text = t.ToString("#0.00")
        Else
            txt_comissao_01.Text = "0,00"
        End If
    End Sub


    ''' <summary>
    ''' Same key filter as txt_comissao_01.
    ''' </summary>
    Private Sub txt_comissao_02_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_comissao_02.KeyPress
        Dim KeyAscii As Short = 0

        KeyAscii = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True

    End Sub

    ''' <summary>
    ''' Same two-decimal normalisation as txt_comissao_01, with 0 for text that does not parse.
    ''' </summary>
    Private Sub txt_comissao_02_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_comissao_02.LostFocus
        Dim t As Double
        If txt_comissao_02.Text <> "" Then

            Double.TryParse(txt_comissao_02.Text, t)

            txt_comissao_02.Text = t.ToString("#0.00")
        Else
            txt_comissao_02.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' Same key filter as txt_comissao_01.
    ''' </summary>
    Private Sub txt_comissao_03_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_comissao_03.KeyPress
        Dim KeyAscii As Short = 0

        KeyAscii = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True

    End Sub

    ''' <summary>
    ''' Same two-decimal normalisation as txt_comissao_01.
    ''' </summary>
    Private Sub txt_comissao_03_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_comissao_03.LostFocus
        Dim t As Double
        If txt_comissao_03.Text <> "" Then

            Double.TryParse(txt_comissao_03.Text, t)

            txt_comissao_03.Text = t.ToString("#0.00")
        Else
            txt_comissao_03.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' Same key filter as txt_comissao_01.
    ''' </summary>
    Private Sub txt_comissao_04_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_comissao_04.KeyPress
        Dim KeyAscii As Short = 0

        KeyAscii = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True

    End Sub

    ''' <summary>
    ''' Same two-decimal normalisation as txt_comissao_01.
    ''' </summary>
    Private Sub txt_comissao_04_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_comissao_04.LostFocus
        Dim t As Double
        If txt_comissao_04.Text <> "" Then

            Double.TryParse(txt_comissao_04.Text, t)

            txt_comissao_04.Text = t.ToString("#0.00")
        Else
            txt_comissao_04.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' Looks up the company by its exact corporate name and copies its id into txt_id_empresa,
    ''' which Gravar_BD and Alterar_Bd store as id_empresa. When no company matches, a notice is
    ''' shown and the id box keeps its previous value.
    ''' </summary>
    Private Sub cmb_razao_empresa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_razao_empresa.LostFocus


        If cmb_razao_empresa.Text <> "" Then
            Dim cmd As ADODB.Command = Novo_Comando()
            cmd.CommandText = "Select * from empresa where razao_social = " & Parametro(cmd, cmb_razao_empresa.Text)
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' Only the first matching company is used.
                txt_id_empresa.Text = TB.Fields!id_empresa.Value
            Else
                MsgBox("Registro não encontrado.", vbInformation + vbOKOnly, "Informação.")
            End If

            TB.Close()
        End If

    End Sub

    ''' <summary>
    ''' Picking an entry alone does not fill txt_id_empresa; that happens when the box loses focus.
    ''' </summary>
    Private Sub cmb_razao_empresa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_razao_empresa.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Runs the same name-to-id lookup for the company the user may access, filling
    ''' txt_id_empresa_acesso, which is saved as id_empresa_acesso. An unknown name shows a notice
    ''' and leaves the id as it was.
    ''' </summary>
    Private Sub cmb_nome_empresa_acesso_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_nome_empresa_acesso.LostFocus

        If cmb_nome_empresa_acesso.Text <> "" Then
            Dim cmd As ADODB.Command = Novo_Comando()
            cmd.CommandText = "Select * from empresa where razao_social = " & Parametro(cmd, cmb_nome_empresa_acesso.Text)
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_id_empresa_acesso.Text = TB.Fields!id_empresa.Value
            Else
                MsgBox("Registro não encontrado.", vbInformation + vbOKOnly, "Informação.")
            End If

            TB.Close()
        End If

    End Sub

    ''' <summary>
    ''' As with cmb_razao_empresa, the id follows only on LostFocus.
    ''' </summary>
    Private Sub cmb_nome_empresa_acesso_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_nome_empresa_acesso.SelectedIndexChanged

    End Sub

    Private Sub txt_id_usuario_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_id_usuario.TextChanged

    End Sub
End Class
