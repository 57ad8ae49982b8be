' Saves and maintains one client service record (atendimento) through ADODB commands on the shared
' Conexao. Rotina_Salvar checks required fields one at a time. It then either assigns the next id,
' zero-padded to six digits, and calls Rotina_Gravar, or, when an id is already typed, calls
' Rotina_Alterar. Both report failure through vErroGravacao, which decides whether
' Gravar_Rastreamento runs and the form is cleared. Status buttons move an open record to
' 'Perdido' or 'Espera', and LostFocus handlers fill ids from name lookups or load a record by id,
' each lookup assigning a new recordset to the shared TB.
Partial Public Class frm_cad_atendimento
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Failure flag shared by Rotina_Salvar and the two write routines. Rotina_Salvar sets it to
    ''' False before each write and reads it afterwards. The TrataErro handlers and the "record not
    ''' found" branch set it to True.
    ''' </summary>
    Private vErroGravacao As Boolean


    ''' <summary>
    ''' The check runs only when both boxes hold text. Leaving one empty skips it, so the order of
    ''' typing the two values does not matter.
    ''' </summary>
    Private Sub txt_km_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_km_inicial.LostFocus
        If txt_km_inicial.Text <> "" And txt_km_final.Text <> "" Then
            ' Example: inicial 500 and final 400 gives 400 < 500, so the message appears and focus
            ' returns to the initial box. Equal values pass. CInt needs numeric text in both boxes
            ' here.
            If CInt(txt_km_final.Text) < CInt(txt_km_inicial.Text) Then
                MsgBox("KM final não pode ser menor que KM inicial.", MsgBoxStyle.Critical, "Erro.")
                txt_km_inicial.Focus()
                GoTo Final
            End If
        End If
Final:
    End Sub

    ''' <summary>
    ''' Filters keystrokes in the budget combo through SoNumeros. A returned code of 0 marks the key
    ''' as handled, so it never reaches the text.
    ''' </summary>
    Private Sub cmb_perspectiva_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmb_perspectiva.KeyPress
        Dim key As Short = CShort(Asc(e.KeyChar))
        key = SoNumeros(key)
        If key = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' The value is reformatted with two decimals in the current culture, so "1500" becomes
    ''' "1500,00" where the decimal separator is a comma. Rotina_Gravar and Rotina_Alterar turn that
    ''' comma into a dot for SQL, giving 1500.00.
    ''' Empty or non-numeric text becomes "0,00".
    ''' </summary>
    Private Sub cmb_perspectiva_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_perspectiva.LostFocus
        If IsNumeric(cmb_perspectiva.Text) Then
            Dim s_valor As Double = CDbl(cmb_perspectiva.Text)
            cmb_perspectiva.Text = s_valor.ToString("#0.00")
        Else
            cmb_perspectiva.Text = "0,00"
        End If
    End Sub


    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click

        Rotina_Salvar()

    End Sub
    ''' <summary>
    ''' Doubles backslashes and single quotes so the value can sit inside a quoted SQL literal. For
    ''' example, O'Brien becomes O''Brien and a\b becomes a\\b. Every query in this form that embeds
    ''' typed text wraps it with this function.
    ''' </summary>
    Private Function Escapar_Sql(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function
    ''' <summary>
    ''' Checks run in a fixed order: seller, name, address, phone, how they heard, description,
    ''' budget, email, cell. Only the first failing check shows its message and moves focus, so the
    ''' user fixes one field per attempt. The seller check tests txt_id_usuario but focuses
    ''' cmb_usuario.
    ''' </summary>
    Private Sub Rotina_Salvar()
        If txt_id_usuario.Text <> "" Then
            If cmb_nome_cliente.Text <> "" Then
                If txt_endereco.Text <> "" Then
                    If txt_telefone_01.Text <> "" Then
                        If cmb_como_conheceu.Text <> "" Then
                            If txt_descricao_ambiente.Text <> "" Then
                                ' Empty or non-numeric text fails this test, as does the "0,00" that
                                ' LostFocus writes for it, so a budget above zero is always required.
                                If IsNumeric(cmb_perspectiva.Text) AndAlso CDbl(cmb_perspectiva.Text) > 0 Then
                                    If txt_email.Text <> "" Then
                                        If txt_celular_01.Text <> "" Then
                                            ' An empty id box means a new record. A typed id means
                                            ' an update of that existing record.
                                            If txt_id_atendimento.Text = "" Then
                                                TB = New ADODB.Recordset
                                                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                                                TB.Open("Select * from atendimento order by id_atendimento", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                                                ' An empty table starts the numbering at 000001.
                                                If TB.RecordCount > 0 Then
                                                    TB.MoveLast()
                                                    ' The last row in id_atendimento order gives the
                                                    ' highest id. Adding 1 to the stored value yields a
                                                    ' number, so "000041" becomes 42 here.
                                                    txt_id_atendimento.Text = TB.Fields("id_atendimento").Value + 1
                                                    ' The Char argument takes the first character of
                                                    ' "000006", which is '0', so "42" is left-padded to
                                                    ' "000042". Ids of six or more digits are left as
                                                    ' they are.
                                                    txt_id_atendimento.Text = txt_id_atendimento.Text.PadLeft(6, "000000")
                                                Else
                                                    txt_id_atendimento.Text = "000001"
                                                End If
                                                ' Reset before the insert, so only a failure in this
                                                ' attempt can stop the flow below.
                                                vErroGravacao = False
                                                ' The folders are created before the insert, so they
                                                ' remain even when Rotina_Gravar then fails.
                                                Call Criar_Pasta()
                                                Call Rotina_Gravar()
                                                TB.Close()
                                                If vErroGravacao Then
                                                    ' Clearing the assigned id makes the next save
                                                    ' attempt compute a new id again, instead of
                                                    ' treating the record as an update.
                                                    txt_id_atendimento.Text = ""
                                                    Exit Sub
                                                End If
                                                Call Gravar_Rastreamento()
                                            Else
                                                TB = New ADODB.Recordset
                                                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                                                ' A fresh lookup by the typed id decides between
                                                ' updating and the not-found message.
                                                TB.Open("Select * from atendimento where id_atendimento = '" & Escapar_Sql(txt_id_atendimento.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                                                vErroGravacao = False
                                                If TB.RecordCount > 0 Then
                                                    ' The update runs only when the typed id already
                                                    ' exists. Otherwise nothing is written and the
                                                    ' typed values stay on the form.
                                                    Call Rotina_Alterar()
                                                Else
                                                    MsgBox("Registro não encontrado.", vbInformation, "Informação.")
                                                    vErroGravacao = True
                                                End If
                                                TB.Close()
                                                ' On a failed update or a missing record, the form
                                                ' keeps its values and no tracking row is written.
                                                If vErroGravacao Then Exit Sub
                                                Call Gravar_Rastreamento()
                                            End If
                                            ' The id and the pdf path are copied to shared
                                            ' variables before limpar_form runs, and the display
                                            ' form is opened after that.
                                            vPesquisa0 = txt_id_atendimento.Text
                                            ' A local server uses the C: folder that Criar_Pasta
                                            ' creates. Any other server is reached through its
                                            ' share.
                                            If vServidor = "localhost" Then
                                                vPesquisa1 = "c:\renvavo\clientes\" & txt_id_atendimento.Text & "\ficha_atendimento.pdf"
                                            Else
                                                vPesquisa1 = "\\" & vServidor & "\renvavo\clientes\" & txt_id_atendimento.Text & "\ficha_atendimento.pdf"
                                            End If
                                            ' This point is reached only after a successful insert
                                            ' or update.
                                            Call limpar_form()
                                            txt_id_atendimento.Focus()
                                            frm_cad_atendimento_mostra.Show()
                                        Else
                                            MsgBox("Informe o número do celular.", vbInformation, "Informação.")
                                            txt_celular_01.Focus()
                                        End If
                                    Else
                                        MsgBox("Informe o email do cliente.", vbInformation, "Informação")
                                        txt_email.Focus()
                                    End If
                                Else
                                    MsgBox("Informe quanto o cliente pretende gastar. Esse valor pode ser simbólico na primeira vez.", vbInformation, "Dado obrigatório")
                                    cmb_perspectiva.Focus()
                                End If
                            Else
                                MsgBox("Informe a descrição dos ambientes do cliente.", vbInformation, "Dado obrigatório")
                                txt_descricao_ambiente.Focus()
                            End If
                        Else
                            MsgBox("Informe como o cliente conheceu a loja.", vbInformation, "Dado obrigatório.")
                            cmb_como_conheceu.Focus()
                        End If
                    Else
                        MsgBox("Informe o telefone do cliente para futuro contato.", vbInformation, "Dado obrigatório.")
                        txt_telefone_01.Focus()
                    End If
                Else
                    MsgBox("Informe o endereço do cliente.", vbInformation, "Dado obrigatório.")
                    txt_endereco.Focus()
                End If
            Else
                MsgBox("Informe o nome do cliente.", vbInformation, "Dado obrigatório.")
                cmb_nome_cliente.Focus()
            End If
        Else
            MsgBox("Informe o código do vendedor.", vbInformation, "Dado obrigatório.")
            cmb_usuario.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Creates the client folder and its two subfolders under the C: drive of the machine running
    ''' the form. This happens whatever vServidor is.
    ''' </summary>
    Private Sub Criar_Pasta()
        ' Errors from folder creation are ignored, so a failure here never blocks the insert that
        ' follows.
        On Error Resume Next
        My.Computer.FileSystem.CreateDirectory("C:\Renvavo\Clientes\" & txt_id_atendimento.Text)
        My.Computer.FileSystem.CreateDirectory("C:\Renvavo\Clientes\" & txt_id_atendimento.Text & "\Nota entrada")
        My.Computer.FileSystem.CreateDirectory("C:\Renvavo\Clientes\" & txt_id_atendimento.Text & "\XML Promob")
    End Sub
    ''' <summary>
    ''' Ensures that rastreio_atendimento has a row for the current id. When the row already exists,
    ''' the update writes the same id back, leaving the row's values unchanged. Otherwise, a row
    ''' holding only the id is inserted.
    ''' </summary>
    Private Sub Gravar_Rastreamento()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from rastreio_atendimento where id_atendimento = '" & Escapar_Sql(txt_id_atendimento.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            sql = "update rastreio_atendimento set id_atendimento = '" & Escapar_Sql(txt_id_atendimento.Text) & "' where id_atendimento = '" & Escapar_Sql(txt_id_atendimento.Text) & "'"
            Conexao.Execute(sql)
        Else
            sql = "insert into rastreio_atendimento (id_atendimento) values ('" & Escapar_Sql(txt_id_atendimento.Text) & "')"
            Conexao.Execute(sql)
        End If
        TB.Close()

    End Sub
    ''' <summary>
    ''' Inserts the new atendimento row and its first history entry. The status is set to 'Aberto',
    ''' which Rotina_Perda and Rotina_Espera later require.
    ''' </summary>
    Private Sub Rotina_Gravar()

        ' Any error jumps to TrataErro, which shows it and flags the failure. If the atendimento
        ' insert fails, the historico row is skipped, and Rotina_Salvar stops before tracking, the
        ' pdf path and clearing the form.
        On Error GoTo TrataErro

        ' Dates go in as yyyy-MM-dd text, and nome_cliente is cut to its first 50 characters by
        ' Mid. Every other field is the control's text passed through Escapar_Sql. The company id
        ' and name come from frm_menu, not from this form.
        sql = "insert into atendimento(id_atendimento,data_emissao,id_usuario,id_cliente,nome_cliente,endereco,telefone_01,telefone_02, e_mail,id_arquiteto,nome_arquiteto,como_conheceu,descricao,data_medicao,data_apresentacao,perfil_cliente,motivacao_cliente,km_final,km_inicial,id_carro, perspectiva_investimento,condicao_pagamento,concorrentes,urgencia_compra,motivo_fechamento,status,celular_01,operadora_01,celular_02, operadora_02,ind_codigo,nome_condominio,ponto_referencia,bairro,contato,fone_contato,tipo_projeto,numero_cliente,complemento_cliente,cidade_cliente,interesse,id_captador,captador,cpf_cliente, trouxe_planta,digitou,hora,id_empresa,razao_social_empresa) values ('" _
  & Escapar_Sql(txt_id_atendimento.Text) & "', '" & Format(dt_data_emissao.Value, "yyyy-MM-dd") & "','" & Escapar_Sql(txt_id_usuario.Text) & "','" & Escapar_Sql(txt_id_cliente.Text) & "', '" & Escapar_Sql(Mid(cmb_nome_cliente.Text, 1, 50)) & "','" _
  & Escapar_Sql(txt_endereco.Text) & "','" & Escapar_Sql(txt_telefone_01.Text) & "','" & Escapar_Sql(txt_telefone_02.Text) & "','" & Escapar_Sql(txt_email.Text) & "', '" _
  & Escapar_Sql(txt_arquiteto.Text) & "','" & Escapar_Sql(cmb_arquiteto.Text) & "','" & Escapar_Sql(cmb_como_conheceu.Text) & "','" & Escapar_Sql(txt_descricao_ambiente.Text) & "','" & Format(dt_data_medicao.Value, "yyyy-MM-dd") & "', '" & Format(dt_data_apresentacao.Value, "yyyy-MM-dd") & "','" & Escapar_Sql(cmb_perfil.Text) & "','" & Escapar_Sql(cmb_motivacao.Text) & "','" & Escapar_Sql(txt_km_final.Text) & "', '" & Escapar_Sql(txt_km_inicial.Text) & "','" & Escapar_Sql(cmb_carro.Text) & "','" _
  & Escapar_Sql(Replace(cmb_perspectiva.Text, ",", ".")) & "','" & Escapar_Sql(cmb_condicao_pagamento.Text) & "', '" & Escapar_Sql(txt_concorrentes.Text) & "','" & Escapar_Sql(txt_urgencia.Text) & "','" & Escapar_Sql(txt_motivo_fechamento.Text) & "','Aberto','" & Escapar_Sql(txt_celular_01.Text) & "', '" _
  & Escapar_Sql(cmb_operadora_01.Text) & "','" & Escapar_Sql(txt_celular_02.Text) & "','" & Escapar_Sql(cmb_operadora_02.Text) & "','" & Escapar_Sql(txt_id_condominio.Text) & "','" & Escapar_Sql(cmb_condominio.Text) & "', '" _
  & Escapar_Sql(txt_ponto_referencia.Text) & "','" & Escapar_Sql(txt_bairro.Text) & "', '" & Escapar_Sql(txt_contato.Text) & "', '" & Escapar_Sql(txt_fone_contato.Text) & "','" & Escapar_Sql(cmb_tipo_projeto.Text) & "','" _
  & Escapar_Sql(txt_numero_cliente.Text) & "','" & Escapar_Sql(txt_complemento_cliente.Text) & "','" & Escapar_Sql(txt_cidade_cliente.Text) & "', '" & Escapar_Sql(cmb_interesse.Text) & "','" & Escapar_Sql(txt_id_captador.Text) & "','" & Escapar_Sql(cmb_captador.Text) & "','" _
  & Escapar_Sql(txt_cpf_cliente.Text) & "','" & Escapar_Sql(cmb_trouxe_planta.Text) & "','" & Escapar_Sql(txt_digitou.Text) & "','" & Escapar_Sql(txt_hora.Text) & "','" & Escapar_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "','" & Escapar_Sql(frm_menu.CMB_RAZAO_EMPRESA.Text) & "')"

        ' Debug.Print writes the statement to the debug output only in builds where DEBUG is
        ' defined.
        Debug.Print(sql)

        Conexao.Execute(sql)

        ' The history row uses the emission date as its launch date with a fixed opening comment.
        ' It runs only if the atendimento insert did not raise.
        sql = "insert into historico_atendimento (id_atendimento,data_lancamento,comentario) values ('" _
              & Escapar_Sql(txt_id_atendimento.Text) & "', '" & Format(dt_data_emissao.Value, "yyyy-MM-dd") & "','Início atendimento.')"

        Debug.Print(sql)

        Conexao.Execute(sql)

        On Error GoTo 0

        Exit Sub
TrataErro:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Erro.")
        vErroGravacao = True
        Exit Sub

    End Sub
    ''' <summary>
    ''' Rewrites every editable column of the row whose id is in the id box. Any error is shown and
    ''' sets vErroGravacao, so Rotina_Salvar stops before tracking and clearing.
    ''' </summary>
    Private Sub Rotina_Alterar()

        On Error GoTo TrataErro

        ' Unlike the insert, this statement leaves status, id_empresa and razao_social_empresa
        ' untouched, so a 'Perdido' or 'Espera' record keeps its status when edited. No history
        ' row is added.
        sql = "update atendimento set data_emissao = '" & Format(dt_data_emissao.Value, "yyyy-MM-dd") & "', id_usuario = '" & Escapar_Sql(txt_id_usuario.Text) _
        & "', id_cliente = '" & Escapar_Sql(txt_id_cliente.Text) & "', nome_cliente = '" & Escapar_Sql(Mid(cmb_nome_cliente.Text, 1, 50)) & "', endereco = '" & Escapar_Sql(txt_endereco.Text) _
        & "' , telefone_01 = '" & Escapar_Sql(txt_telefone_01.Text) & "',telefone_02 = '" & Escapar_Sql(txt_telefone_02.Text) & "', e_mail = '" & Escapar_Sql(txt_email.Text) _
        & "', id_arquiteto = '" & Escapar_Sql(txt_arquiteto.Text) & "', nome_arquiteto = '" & Escapar_Sql(cmb_arquiteto.Text) & "',como_conheceu = '" & Escapar_Sql(cmb_como_conheceu.Text) _
        & "', descricao = '" & Escapar_Sql(txt_descricao_ambiente.Text) & "', data_medicao = '" & Format(dt_data_medicao.Value, "yyyy-MM-dd") & "', data_apresentacao = '" & Format(dt_data_apresentacao.Value, "yyyy-MM-dd") & "', perfil_cliente = '" & Escapar_Sql(cmb_perfil.Text) _
        & "', motivacao_cliente = '" & Escapar_Sql(cmb_motivacao.Text) & "', km_final = '" & Escapar_Sql(txt_km_final.Text) & "', km_inicial = '" & Escapar_Sql(txt_km_inicial.Text) _
        & "', id_carro = '" & Escapar_Sql(cmb_carro.Text) & "', perspectiva_investimento = '" & Escapar_Sql(Replace(cmb_perspectiva.Text, ",", ".")) & "', condicao_pagamento = '" & Escapar_Sql(cmb_condicao_pagamento.Text) _
        & "', concorrentes = '" & Escapar_Sql(txt_concorrentes.Text) & "', urgencia_compra = '" & Escapar_Sql(txt_urgencia.Text) & "', celular_01 = '" & Escapar_Sql(txt_celular_01.Text) & "', operadora_01 = '" _
        & Escapar_Sql(cmb_operadora_01.Text) & "', celular_02 = '" & Escapar_Sql(txt_celular_02.Text) & "', operadora_02 = '" & Escapar_Sql(cmb_operadora_02.Text) & "', motivo_fechamento = '" _
        & Escapar_Sql(txt_motivo_fechamento.Text) & "',ind_codigo = '" & Escapar_Sql(txt_id_condominio.Text) & "',nome_condominio = '" & Escapar_Sql(cmb_condominio.Text) & "', ponto_referencia = '" _
        & Escapar_Sql(txt_ponto_referencia.Text) & "', bairro = '" & Escapar_Sql(txt_bairro.Text) & "', contato = '" & Escapar_Sql(txt_contato.Text) & "', tipo_projeto = '" & Escapar_Sql(cmb_tipo_projeto.Text) & "', numero_cliente = '" & Escapar_Sql(txt_numero_cliente.Text) _
        & "', complemento_cliente = '" & Escapar_Sql(txt_complemento_cliente.Text) & "', cidade_cliente = '" & Escapar_Sql(txt_cidade_cliente.Text) _
        & "', interesse = '" & Escapar_Sql(cmb_interesse.Text) & "', id_captador = '" & Escapar_Sql(txt_id_captador.Text) & "', captador = '" & Escapar_Sql(cmb_captador.Text) & "', cpf_cliente = '" & Escapar_Sql(txt_cpf_cliente.Text) & "', trouxe_planta = '" & Escapar_Sql(cmb_trouxe_planta.Text) & "', digitou = '" & Escapar_Sql(txt_digitou.Text) & "', hora = '" & Escapar_Sql(txt_hora.Text) & "', fone_contato = '" & Escapar_Sql(txt_fone_contato.Text) & "' where id_atendimento = '" & Escapar_Sql(txt_id_atendimento.Text) & "'"

        Conexao.Execute(sql)

        On Error GoTo 0

        Exit Sub

TrataErro:
        MsgBox(Err.Description, MsgBoxStyle.Critical, "Erro.")
        vErroGravacao = True
        Exit Sub

    End Sub
    ''' <summary>
    ''' Normalises a typed id to six digits, so "42" becomes "000042". If a row with that id exists,
    ''' Atualizar_Form is called, and TB is still open with that row when it runs.
    ''' </summary>
    Private Sub txt_id_atendimento_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_atendimento.LostFocus

        If txt_id_atendimento.Text <> "" Then
            txt_id_atendimento.Text = txt_id_atendimento.Text.PadLeft(6, "000000")

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from atendimento where id_atendimento = '" & Escapar_Sql(txt_id_atendimento.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                Call Atualizar_Form()
            End If
        End If
    End Sub
    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click

        Rotina_Limpar()

    End Sub
    ''' <summary>
    ''' Clears the form and re-enables the save and lost buttons, which the clear path here turns
    ''' back on.
    ''' </summary>
    Private Sub Rotina_Limpar()

        Call limpar_form()
        txt_id_atendimento.Focus()
        bt_salvar.Enabled = True
        bt_perdido.Enabled = True

    End Sub

    ''' <summary>
    ''' Passes the current id box text to the display form through vPesquisa0 without checking it,
    ''' so an empty box passes an empty id.
    ''' </summary>
    Private Sub bt_imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_imprimir.Click

        vPesquisa0 = txt_id_atendimento.Text
        frm_cad_atendimento_mostra.Show()

    End Sub
    ''' <summary>
    ''' Resets the shared counters and records this form's name before opening the search form as an
    ''' MDI child of frm_menu.
    ''' </summary>
    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        vContador = 0
        vSoma_Total = 0
        vNome_Formulario = "frm_cad_atendimento"
        frm_cad_atendimento_pesq.MdiParent = frm_menu
        frm_cad_atendimento_pesq.Show()
    End Sub

    Private Sub bt_perdido_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_perdido.Click
        Rotina_Perda()
    End Sub
    ''' <summary>
    ''' Marks an open record as lost with the typed closing reason. A missing reason returns before
    ''' anything else. Every other path ends at Final, which clears the form.
    ''' </summary>
    Private Sub Rotina_Perda()
        If txt_motivo_fechamento.Text = "" Then
            MsgBox("Informe o motivo de fechamento.", MsgBoxStyle.Information, "Informação.")
            txt_motivo_fechamento.Focus()
            Exit Sub
        End If
        If txt_id_atendimento.Text <> "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The status = 'Aberto' condition means a record already lost or waiting gives "not
            ' found", and its status is not changed.
            TB.Open("Select * from atendimento where id_atendimento = '" & Escapar_Sql(txt_id_atendimento.Text) & "' and status = 'Aberto'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                sql = "update atendimento set motivo_fechamento = '" & Escapar_Sql(txt_motivo_fechamento.Text) & "', status = 'Perdido' where id_atendimento = '" & Escapar_Sql(txt_id_atendimento.Text) & "'"
                Conexao.Execute(sql)
            Else
                MsgBox("Registro não encontrado.", vbInformation, "Informação.")
            End If
            TB.Close()
        Else
            MsgBox("Informe um ID Para pesquisa.", vbInformation, "Informação.")
            txt_id_atendimento.Focus()
            GoTo Final
        End If
' Reached after an update, a not-found message or an empty id. In each case the form is cleared,
' including the typed reason.
Final:
        Call limpar_form()
    End Sub

    ''' <summary>
    ''' Moves an open record to 'Espera'. Like Rotina_Perda, it needs an id and status 'Aberto', but
    ''' no closing reason.
    ''' </summary>
    Private Sub Rotina_Espera()

        If txt_id_atendimento.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from atendimento where id_atendimento = '" & Escapar_Sql(txt_id_atendimento.Text) & "' and status = 'Aberto'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                sql = "update atendimento set  status = 'Espera' where id_atendimento = '" & Escapar_Sql(txt_id_atendimento.Text) & "'"
                Conexao.Execute(sql)
            Else
                MsgBox("Registro não encontrado.", vbInformation, "Informação.")
            End If
            TB.Close()
        Else
            MsgBox("Informe um ID Para pesquisa.", vbInformation, "Informação.")
            txt_id_atendimento.Focus()
        End If
        ' Runs on every path, so even an empty id or a record that is not found clears the form.
        Call limpar_form()

    End Sub

    ''' <summary>
    ''' Reacts when the picker's displayed text is a single space.
    ''' </summary>
    Private Sub dt_previsao_fechamento_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dt_previsao_fechamento.ValueChanged
        Dim s_teste As String = " "
        If dt_previsao_fechamento.Text = s_teste Then
            ' Switching to Short format displays the date, and the Enter key is then sent to the
            ' control that has focus.
            dt_previsao_fechamento.Format = DateTimePickerFormat.Short
            SendKeys.Send("{ENTER}")
        End If
    End Sub

    ''' <summary>
    ''' Looks up the architect by exact name and copies its id into txt_arquiteto. When no row
    ''' matches, the id box keeps whatever it held before.
    ''' </summary>
    Private Sub cmb_arquiteto_LostFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_arquiteto.LostFocus
        If cmb_arquiteto.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from arquiteto where nome = '" & Escapar_Sql(cmb_arquiteto.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_arquiteto.Text = TB.Fields("id_arquiteto").Value
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the architect lookup, copying ind_codigo into txt_id_condominio when the
    ''' name matches exactly. An unmatched name leaves the previous id in place.
    ''' </summary>
    Private Sub cmb_condominio_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_condominio.LostFocus
        If cmb_condominio.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from condominio where nome_condominio = '" & Escapar_Sql(cmb_condominio.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_id_condominio.Text = TB.Fields("ind_codigo").Value
            End If
            TB.Close()
        End If
    End Sub

    Private Sub bt_acompanhamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_acompanhamento.Click
        Rotina_Acompanhamento()
    End Sub
    ''' <summary>
    ''' Hands the id to the history form through vPesquisa2. An empty id shows a message instead of
    ''' opening it.
    ''' </summary>
    Private Sub Rotina_Acompanhamento()
        If txt_id_atendimento.Text <> "" Then
            vPesquisa2 = txt_id_atendimento.Text
            frm_pesq_hist_atendimento.Show()
        Else
            MsgBox("Id tem que ser preenchido para ser aberto o acompanhamento.", vbInformation, "Informação")
            txt_id_atendimento.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The list is emptied first, so after the reload it holds only what Carregar_Arquiteto adds.
    ''' </summary>
    Private Sub bt_atualizar_arquiteto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_atualizar_arquiteto.Click
        cmb_arquiteto.Items.Clear()
        Call Carregar_Arquiteto()
    End Sub

    Private Sub bt_atualizar_condominio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_atualizar_condominio.Click
        ' Emptied before Carregar_Condominio runs, so the list ends with only the reloaded
        ' entries.
        cmb_condominio.Items.Clear()
        Call Carregar_Condominio()
    End Sub

    Private Sub bt_espera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_espera.Click
        Rotina_Espera()
    End Sub

End Class
