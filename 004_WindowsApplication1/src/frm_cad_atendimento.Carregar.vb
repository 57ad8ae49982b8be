' Fills and refreshes the atendimento form from the database through ADO, all on the shared
' connection Conexao and the shared recordset TB. The Carregar_ methods open TB, copy one column
' into a combo list or a label, and close it again. limpar_form blanks the inputs, and
' Atualizar_Form copies the row TB currently points at into the controls. Atualizar_Form therefore
' needs TB open on an atendimento row. The loaders and both LostFocus handlers reassign and close
' TB, so none of them may run between positioning TB and that call. Lookups with typed values go
' through Comando_Sql as one bound parameter.
Imports ADODB

Partial Public Class frm_cad_atendimento
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a command with exactly one adVarChar input parameter, so vTexto must contain exactly
    ''' one ? placeholder. Callers either open it as a recordset source or call Execute on it.
    ''' </summary>
    Private Function Comando_Sql(ByVal vTexto As String, ByVal vValor As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = vTexto
        ' Len returns 0 for an empty or Nothing string, so the size is raised to 1; for "Ana" the
        ' size is 3.
        cmd.Parameters.Append(cmd.CreateParameter("p1", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vValor)), vValor))
        Return cmd
    End Function

    ''' <summary>
    ''' Scans active users in id order and shows the first one flagged na_vez = 'Sim'. If none is
    ''' flagged, both labels keep their previous text.
    ''' </summary>
    Private Sub Carregar_Na_Vez()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario where funcionario_ativo = 'Sim' order by id_usuario", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                If TB.Fields("na_vez").Value = "Sim" Then
                    lbl_id_usuario.Text = TB.Fields("id_usuario").Value 'Preenche a label do ID do usuario na vez.
                    lbl_nome_usuario.Text = TB.Fields("nome").Value 'Preenche a label Nome do usuario na vez.
                    Exit Do
                End If
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub


    ''' <summary>
    ''' Appends a blank entry, then every condominium name. The blank is only added when the table
    ''' has rows, and the list is not cleared first, so a second call duplicates every item.
    ''' </summary>
    Private Sub Carregar_Condominio()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("select * from condominio order by nome_condominio", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            cmb_condominio.Items.Add("")
            Do While TB.EOF = False
                cmb_condominio.Items.Add(TB.Fields("nome_condominio").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Same pattern as Carregar_Condominio: a blank entry only when rows exist, then each payment
    ''' condition description in alphabetical order.
    ''' </summary>
    Private Sub Carregar_CP()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from condicao_pagamento order by descricao_cp", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            cmb_condicao_pagamento.Items.Add("")
            Do While TB.EOF = False
                cmb_condicao_pagamento.Items.Add(TB.Fields("descricao_cp").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Same pattern for clients by razao_social; cmb_nome_cliente_LostFocus later matches the
    ''' chosen text exactly against this column.
    ''' </summary>
    Private Sub Carregar_Cliente()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            cmb_nome_cliente.Items.Add("")
            Do While TB.EOF = False
                cmb_nome_cliente.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Lists the names of users whose cargo_ocupacao is Vendedor, Gerente or Captador. The blank
    ''' entry is added as soon as the table has any user, even if no user has one of these roles.
    ''' </summary>
    Private Sub Carregar_Vendedor()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_usuario.Items.Add("")
            Do While TB.EOF = False
                If TB.Fields("cargo_ocupacao").Value = "Vendedor" Or
                    TB.Fields("cargo_ocupacao").Value = "Gerente" Or
                    TB.Fields("cargo_ocupacao").Value = "Captador" Then
                    cmb_usuario.Items.Add(TB.Fields("nome").Value)
                End If
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub


    ''' <summary>
    ''' Same scan as Carregar_Vendedor, but only Captador and Vendedor qualify, so a Gerente appears
    ''' in cmb_usuario and not here.
    ''' </summary>
    Private Sub Carregar_Captador()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_captador.Items.Add("")
            Do While TB.EOF = False
                If TB.Fields("cargo_ocupacao").Value = "Captador" Or
                    TB.Fields("cargo_ocupacao").Value = "Vendedor" Then

                    cmb_captador.Items.Add(TB.Fields("nome").Value)
                End If
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub


    ''' <summary>
    ''' Resets the inputs for a new atendimento. Date and time pickers are not reset here; only the
    ''' display format of dt_previsao_fechamento is changed.
    ''' </summary>
    Private Sub limpar_form()
        txt_id_atendimento.Text = ""
        txt_id_usuario.Text = ""
        cmb_usuario.Text = ""
        txt_id_cliente.Text = ""
        cmb_nome_cliente.Text = ""
        txt_endereco.Text = ""
        txt_telefone_01.Text = ""
        txt_telefone_02.Text = ""
        txt_email.Text = ""
        txt_arquiteto.Text = ""
        cmb_arquiteto.Text = ""
        cmb_como_conheceu.Text = ""
        txt_descricao_ambiente.Text = ""
        cmb_perfil.Text = ""
        cmb_motivacao.Text = ""
        txt_km_final.Text = ""
        txt_km_inicial.Text = ""
        txt_carro.Text = ""
        ' The perspective starts at "0,00", the comma-decimal form that Atualizar_Form's Format
        ' call produces under a comma-decimal culture.
        cmb_perspectiva.Text = "0,00"
        cmb_condicao_pagamento.Text = ""
        txt_concorrentes.Text = ""
        txt_urgencia.Text = ""
        txt_motivo_fechamento.Text = ""
        txt_celular_01.Text = ""
        cmb_operadora_01.Text = ""
        txt_celular_02.Text = ""
        cmb_operadora_02.Text = ""
        dt_previsao_fechamento.Format = DateTimePickerFormat.Custom
        txt_id_condominio.Text = ""
        cmb_condominio.Text = ""
        txt_ponto_referencia.Text = ""
        txt_bairro.Text = ""
        txt_contato.Text = ""
        txt_fone_contato.Text = ""
        cmb_tipo_projeto.Text = ""
        txt_numero_cliente.Text = ""
        txt_complemento_cliente.Text = ""
        txt_cidade_cliente.Text = ""
        cmb_interesse.Text = ""
        txt_id_captador.Text = ""
        cmb_captador.Text = ""
        txt_cpf_cliente.Text = ""
        cmb_trouxe_planta.Text = ""
        txt_digitou.Text = ""
    End Sub

    ''' <summary>
    ''' Copies the current TB row into the controls, so TB must be open and positioned on an
    ''' atendimento record before the call.
    ''' </summary>
    Private Sub Atualizar_Form()
        ' With Resume Next, any assignment that raises, such as a Null field copied into a Text
        ' property, is skipped. That control keeps whatever it held, so stale values survive
        ' unless limpar_form ran first.
        On Error Resume Next

        dt_data_emissao.Value = TB.Fields("data_emissao").Value
        txt_id_usuario.Text = TB.Fields("id_usuario").Value

        ' The atendimento holds only the user id, so the name is looked up in a separate
        ' recordset, TBPesq, leaving TB on its row. If the id matches no user, cmb_usuario keeps
        ' its text.
        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open(Comando_Sql("Select * from usuario where id_usuario = ?", txt_id_usuario.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            cmb_usuario.Text = TBPesq.Fields("nome").Value
        End If
        TBPesq.Close()
        txt_id_cliente.Text = TB.Fields("id_cliente").Value
        cmb_nome_cliente.Text = TB.Fields("nome_cliente").Value
        txt_endereco.Text = TB.Fields("endereco").Value
        txt_telefone_01.Text = TB.Fields("telefone_01").Value
        txt_telefone_02.Text = TB.Fields("telefone_02").Value
        txt_email.Text = TB.Fields("e_mail").Value
        txt_arquiteto.Text = TB.Fields("id_arquiteto").Value
        cmb_arquiteto.Text = TB.Fields("nome_arquiteto").Value
        cmb_como_conheceu.Text = TB.Fields("como_conheceu").Value
        txt_descricao_ambiente.Text = TB.Fields("descricao").Value
        dt_data_medicao.Text = TB.Fields("data_medicao").Value
        dt_data_apresentacao.Text = TB.Fields("data_apresentacao").Value
        dt_previsao_fechamento.Text = TB.Fields("data_previsao_fechamento").Value
        cmb_perfil.Text = TB.Fields("perfil_cliente").Value
        cmb_motivacao.Text = TB.Fields("motivacao_cliente").Value
        txt_km_final.Text = TB.Fields("km_final").Value
        txt_km_inicial.Text = TB.Fields("km_inicial").Value
        cmb_carro.Text = TB.Fields("id_carro").Value
        ' The format keeps at least one integer digit and exactly two decimals. For example,
        ' 1234.5 becomes 1234.50, with the culture's decimal separator.
        cmb_perspectiva.Text = Format(TB.Fields("perspectiva_investimento").Value, "####0.00")
        cmb_condicao_pagamento.Text = TB.Fields("condicao_pagamento").Value
        txt_concorrentes.Text = TB.Fields("concorrentes").Value
        txt_urgencia.Text = TB.Fields("urgencia_compra").Value
        txt_motivo_fechamento.Text = TB.Fields("motivo_fechamento").Value
        txt_id_condominio.Text = TB.Fields("ind_codigo").Value
        cmb_condominio.Text = TB.Fields("nome_condominio").Value
        ' Perdido and Fechado both lock bt_salvar and bt_perdido. Every other status re-enables
        ' them, so a locked state left by a record shown earlier does not carry over.
        If TB.Fields("status").Value = "Perdido" Then 'Caso o orçamento venha com o status "PERDIDO" não deixar salvar.
            bt_salvar.Enabled = False
            bt_perdido.Enabled = False
            MsgBox("Venda perdida. Esse atendimento não é reaproveitável.", MsgBoxStyle.Information, "Informação.")
        Else
            If TB.Fields("status").Value = "Fechado" Then 'Caso o orçamento venha com o status "FECHADO" não deixar salvar.
                bt_salvar.Enabled = False
                bt_perdido.Enabled = False
                MsgBox("Venda fechada. Esse atendimento não é reaproveitável.", MsgBoxStyle.Information, "Informação.")
            Else
                bt_salvar.Enabled = True
                bt_perdido.Enabled = True
            End If
        End If
        dt_hora_saida.Value = TB.Fields("hora_saida_carro").Value
        dt_hora_retorno.Value = TB.Fields("hora_retorno_carro").Value
        txt_celular_01.Text = TB.Fields("celular_01").Value
        cmb_operadora_01.Text = TB.Fields("operadora_01").Value
        txt_celular_02.Text = TB.Fields("celular_02").Value
        cmb_operadora_02.Text = TB.Fields("operadora_02").Value
        txt_id_condominio = TB.Fields("ind_codigo").Value
        cmb_condominio.Text = TB.Fields("nome_condominio").Value
        txt_ponto_referencia.Text = TB.Fields("ponto_referencia").Value
        txt_bairro.Text = TB.Fields("bairro").Value
        txt_contato.Text = TB.Fields("contato").Value
        txt_fone_contato.Text = TB.Fields("fone_contato").Value
        cmb_tipo_projeto.Text = TB.Fields("tipo_projeto").Value
        txt_numero_cliente.Text = TB.Fields("numero_cliente").Value
        txt_complemento_cliente.Text = TB.Fields("complemento_cliente").Value
        txt_cidade_cliente.Text = TB.Fields("cidade_cliente").Value
        cmb_interesse.Text = TB.Fields("interesse").Value
        txt_id_captador.Text = TB.Fields("id_captador").Value
        cmb_captador.Text = TB.Fields("captador").Value
        txt_cpf_cliente.Text = TB.Fields("cpf_cliente").Value
        cmb_trouxe_planta.Text = TB.Fields("trouxe_planta").Value
        txt_digitou.Text = TB.Fields("digitou").Value
        txt_hora.Text = TB.Fields("hora").Value

    End Sub

    ''' <summary>
    ''' When the field loses focus with a name in it, this resolves the name to an id. For a new
    ''' atendimento in turn mode, it also checks the turn and hands it to the next salesperson.
    ''' </summary>
    Private Sub cmb_usuario_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_usuario.LostFocus
        If cmb_usuario.Text <> "" Then 'Só entra se o nome preenchido.
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando_Sql("Select * from usuario where nome = ?", cmb_usuario.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then 'Só entra se tiver registro na tabela usuario
                txt_id_usuario.Text = TB.Fields("id_usuario").Value
                ' The turn checks only run when vNA_VEZ is 'Sim'; otherwise only the id is filled
                ' in.
                If vNA_VEZ = "Sim" Then 'A o usuário estive marcado para su na vez então, pega-se o usuário na vez.
                    If TB.Fields("na_vez").Value = "Sim" Then 'Só entra se o usuario estiver marcado como "sim" na tabela usuario.
                        ' The chosen user must also be the logged-in user vUsuario. On a mismatch,
                        ' both the id and the name fields are cleared.
                        If txt_id_usuario.Text = vUsuario Then 'Compara se o nome que esta abrindo o sistema é o usuário da vez.
                            ' An existing atendimento id means a reopened record, so the turn is
                            ' not advanced again.
                            If txt_id_atendimento.Text = "" Then 'Só entra se não houver Id de atendimento na variável.
                                TBPesq = New ADODB.Recordset
                                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                                ' Advances the turn round-robin over active Vendedor rows in id
                                ' order. With ids 3, 5 and 8 and id 5 flagged, 5 is set to Nao and
                                ' 8 to Sim. With 8 flagged, MoveNext reaches EOF and MoveFirst
                                ' wraps to 3.
                                TBPesq.Open("Select * from usuario where cargo = 'Vendedor' and funcionario_ativo = 'Sim' order by id_usuario", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                                If TBPesq.RecordCount > 0 Then
                                    TBPesq.MoveFirst()
                                    Do While TBPesq.EOF = False
                                        If TBPesq.Fields("na_vez").Value = "Sim" Then
                                            sql = "update usuario set na_vez = 'Nao' where id_usuario = ?"
                                            ' Clears the flag using the id from the form, which
                                            ' the checks above tie to the user flagged na_vez.
                                            Comando_Sql(sql, txt_id_usuario.Text).Execute() 'assim é a que funciona
                                            TBPesq.MoveNext()
                                            ' The wrap-around has to come before reading
                                            ' id_usuario, because reading a field at EOF raises an
                                            ' error.
                                            If TBPesq.EOF Then TBPesq.MoveFirst()
                                            vPesquisa3 = TBPesq.Fields("id_usuario").Value
                                            sql = "update usuario set na_vez = 'Sim' where id_usuario = ?"
                                            Comando_Sql(sql, vPesquisa3).Execute() 'assim é a que funciona
                                            ' Leaving at once keeps the turn to a single step.
                                            ' TBPesq was read before the updates and is only
                                            ' closed afterwards.
                                            Exit Do
                                        End If
                                        TBPesq.MoveNext()
                                    Loop
                                End If
                                TBPesq.Close()
                            End If

                        Else
                            MsgBox("Usuário para atendimento não confere com usuario informado para abrir o sistema.", MsgBoxStyle.Critical, "Erro.")
                            txt_id_usuario.Text = ""
                            cmb_usuario.Text = ""
                        End If
                    Else
                        ' The user exists but is not flagged for the turn; the id stays filled in
                        ' and the name is kept.
                        MsgBox("Não esta na sua vez de atender o cliente", MsgBoxStyle.Critical, "Informação")
                    End If
                End If
            Else
                MsgBox("Vendedor não encontrado.", MsgBoxStyle.Critical, "Erro.")
            End If
            ' TB is closed on both the found and not-found paths, replacing any recordset it held
            ' before this handler ran.
            TB.Close()
        End If

    End Sub

    ''' <summary>
    ''' Looks up an exact razao_social match and copies that client's contact data. With several
    ''' matches the first row returned is used; with none, the fields keep their text.
    ''' </summary>
    Private Sub cmb_nome_cliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_nome_cliente.LostFocus
        If cmb_nome_cliente.Text <> "" Then 'Só entra se houver um nome digitado.
            TB = New ADODB.Recordset 'Cliente ja é cadastrado
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando_Sql("Select * from cliente where razao_social = ?", cmb_nome_cliente.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then 'Só entra se tiver registro na tabela cliente com o nome procurado.
                txt_id_cliente.Text = TB.Fields("id_cliente").Value
                ' Joins street and number; for example, Rua A and 10 give "Rua A - n.10".
                txt_endereco.Text = TB.Fields("endereco").Value & " - n." & TB.Fields("numero").Value
                txt_telefone_01.Text = TB.Fields("telefone_1").Value
                txt_telefone_02.Text = TB.Fields("telefone_2").Value
                txt_email.Text = TB.Fields("e_mail").Value
                txt_bairro.Text = TB.Fields("bairro").Value
                ' Marks how the client came to the store as an existing client, overwriting any
                ' earlier choice in that combo.
                cmb_como_conheceu.Text = "Já é cliente"
            End If
            TB.Close()
        End If

    End Sub
End Class
