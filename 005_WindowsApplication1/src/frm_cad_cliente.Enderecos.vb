' Handles the address, billing, work, payment, carrier and client-id fields of the client
' registration form, and saves new clients. When the user leaves one of these fields, the typed
' text is looked up through the shared recordset TB on the connection Conexao. The result fills a
' dependent list or a code field, and TB is closed again. Those code fields (municipality code,
' state code, payment ids, carrier id) are what Gravar_Bd writes, so their lookups must have run
' before saving. Rotina_Salvar validates the form, then inserts through Gravar_Bd when the client
' id is blank or updates through Alterar_Bd, and finally clears the form.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Imaging

Partial Public Class frm_cad_cliente
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes text fit inside a single-quoted SQL literal by doubling backslashes and then single
    ''' quotes, so "O'Neil" becomes "O''Neil" and "a\b" becomes "a\\b". Doubling the backslash stops
    ''' a trailing backslash from escaping the closing quote on a server that reads backslash as an
    ''' escape character.
    ''' </summary>
    Private Function Escapar_Sql(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    Private Sub cmb_uf_LostFocus(sender As Object, e As EventArgs) Handles cmb_uf.LostFocus
        ' The city list is emptied first so cities of the previously chosen state never remain
        ' when the new state returns no rows.
        cmb_cidade.Items.Clear()
        ' Upper-casing here lets a typed "sp" match both the bacen query and the "SP" branch
        ' below, which gives code "35".
        cmb_uf.Text = UCase(cmb_uf.Text)
        lbl_codigo_uf.Text = ""
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount hold the real row count, which the check below
        ' relies on; with a server cursor ADO may report -1.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from bacen where uf = '" & Escapar_Sql(cmb_uf.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            While Not TB.EOF
                ' The numeric state code is set inside the row loop, so it is only set when the
                ' chosen UF returns at least one municipality. An unknown UF leaves
                ' lbl_codigo_uf empty.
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
                ' Each bacen row for the state adds its municipio to the city list, in the order
                ' the query returns them.
                cmb_cidade.Items.Add(TB.Fields("municipio").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    Private Sub cmb_cidade_LostFocus(sender As Object, e As EventArgs) Handles cmb_cidade.LostFocus
        ' An empty city is skipped without a message, so the user can tab past the field.
        If cmb_cidade.Text = "" Then
        Else
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Lookup is by municipality name within the selected UF, so a name found in several
            ' states gives the chosen state's codigo.
            TB.Open(Criar_Comando("Select * from bacen where municipio = ? and uf = ?", cmb_cidade.Text, cmb_uf.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' The code goes to txt_cod_municipio, which Gravar_Bd saves as codigo_municipio.
                txt_cod_municipio.Text = TB.Fields("codigo").Value
            Else
                MsgBox("Município não encontrado.", MsgBoxStyle.Critical, "Erro.")
            End If
            TB.Close()
        End If
    End Sub

    Private Sub cmb_pais_cobranca_LostFocus(sender As Object, e As EventArgs) Handles cmb_pais_cobranca.LostFocus
        If cmb_pais_cobranca.Text = "" Then
        Else
            ' The billing state list is loaded only when the text is exactly "Brasil"; any other
            ' country leaves the state combo as it was.
            If cmb_pais_cobranca.Text = "Brasil" Then
                Carregar_Estado_Cobranca()
            End If
        End If
    End Sub

    Private Sub cmb_uf_cobranca_LostFocus(sender As Object, e As EventArgs) Handles cmb_uf_cobranca.LostFocus
        ' Unlike the main address, the billing state is neither upper-cased nor turned into a
        ' numeric state code; only the billing city list is refilled.
        cmb_cidade_cobranca.Items.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from bacen where uf = '" & Escapar_Sql(cmb_uf_cobranca.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            While Not TB.EOF
                cmb_cidade_cobranca.Items.Add(TB.Fields("municipio").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    Private Sub cmb_pais_profissional_LostFocus(sender As Object, e As EventArgs) Handles cmb_pais_profissional.LostFocus
        If cmb_pais_profissional.Text = "" Then
        Else
            If cmb_pais_profissional.Text = "Brasil" Then
                Carregar_Estado_Profissional()
            End If
        End If
    End Sub

    Private Sub cmb_uf_profissional_LostFocus(sender As Object, e As EventArgs) Handles cmb_uf_profissional.LostFocus
        ' Same refill as the billing state: the work-address city list is cleared and then loaded
        ' with every bacen municipality for the typed state.
        cmb_cidade_profissional.Items.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from bacen where uf = '" & Escapar_Sql(cmb_uf_profissional.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            While Not TB.EOF
                cmb_cidade_profissional.Items.Add(TB.Fields("municipio").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub
    Private Sub bt_sair_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub cmb_forma_pagamento_cobranca_LostFocus(sender As Object, e As EventArgs) Handles cmb_forma_pagamento_cobranca.LostFocus
        If cmb_forma_pagamento_cobranca.Text = "" Then
        Else
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The payment method is matched by its description, and its id_fp goes to
            ' txt_forma_pagamento_cobranca, which Gravar_Bd stores in forma_pagamento_cobranca.
            TB.Open("Select * from forma_pagamento where descricao_fp = '" & Escapar_Sql(cmb_forma_pagamento_cobranca.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_forma_pagamento_cobranca.Text = TB.Fields("id_fp").Value
            Else
                ' On a miss, the description and the last id are left in place, unlike the carrier
                ' lookup, which clears both.
                MsgBox("Registro não encontrado.", MsgBoxStyle.Critical, "Erro.")
            End If
            TB.Close()
        End If
    End Sub

    Private Sub cmb_condicao_pagamento_cobranca_LostFocus(sender As Object, e As EventArgs) Handles cmb_condicao_pagamento_cobranca.LostFocus
        If cmb_condicao_pagamento_cobranca.Text = "" Then
        Else
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The payment condition is matched by descricao_cp, and its id_cp goes to
            ' txt_condicao_pagamento_cobranca for saving.
            TB.Open("Select * from condicao_pagamento where descricao_cp = '" & Escapar_Sql(cmb_condicao_pagamento_cobranca.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_condicao_pagamento_cobranca.Text = TB.Fields("id_cp").Value
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Critical, "Erro.")
            End If
            TB.Close()
        End If
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Errors are ignored, so a blank or unopenable site text does nothing instead of raising.
        ' Process.Start hands the text to the shell, which opens a web address in the default
        ' handler.
        On Error Resume Next
        System.Diagnostics.Process.Start(txt_site.Text)
    End Sub

    Private Sub cmb_transportadora_LostFocus(sender As Object, e As EventArgs) Handles cmb_transportadora.LostFocus
        If cmb_transportadora.Text = "" Then
        Else
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The carrier is matched by its full company name; only its id_transportadora is
            ' saved, as codigo_transportadora.
            TB.Open("Select * from transportadora where razao_social_transportadora = '" & Escapar_Sql(cmb_transportadora.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_codigo_transportadora.Text = TB.Fields("id_transportadora").Value
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Critical, "Erro.")
                ' The name and the code are cleared on a miss so a carrier that does not exist is
                ' neither shown nor saved.
                cmb_transportadora.Text = ""
                txt_codigo_transportadora.Text = ""
            End If
            TB.Close()
        End If
    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs)
        Rotina_Limpar()
    End Sub

    Private Sub Rotina_Limpar()
        ' The id box gets focus after clearing, because leaving it is what loads a client or
        ' starts a new one.
        limpar_form()
        txt_id_cliente.Focus()
    End Sub

    Private Sub txt_limite_cobranca_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_limite_cobranca.KeyPress
        Dim k As Short

        ' The typed character's code goes through SoNumeros; a result of 0 marks the key as
        ' handled, so the character never reaches the box.
        k = Asc(e.KeyChar)
        k = SoNumeros(k)

        If k = 0 Then e.Handled = True
    End Sub

    Private Sub txt_renda_principal_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_renda_principal.KeyPress
        Dim k As Short

        ' Same key filter as the billing limit; the accepted text is later saved with its decimal
        ' comma changed to a dot.
        k = Asc(e.KeyChar)
        k = SoNumeros(k)

        If k = 0 Then e.Handled = True
    End Sub

    Private Sub txt_id_cliente_LostFocus(sender As Object, e As EventArgs) Handles txt_id_cliente.LostFocus
        On Error GoTo erro
        If txt_id_cliente.Text = "" Then
        Else
            ' Ids are stored six digits wide, so a typed "42" is padded to "000042" before the
            ' query and stays padded in the box.
            txt_id_cliente.Text = txt_id_cliente.Text.PadLeft(6, "0")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from cliente where id_cliente = '" & Escapar_Sql(txt_id_cliente.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' TB is still open and on its first row when Atualizar_Form runs; it is closed
                ' only after that call returns.
                Atualizar_Form()
            Else
                ' An id with no client clears the form, so the fields never show data from a
                ' client loaded earlier.
                limpar_form()
            End If
            TB.Close()
        End If
        On Error GoTo 0
        Exit Sub
erro:
        ' The handler closes TB only if it was opened, because the error may come before or after
        ' the Open call.
        If Not TB Is Nothing AndAlso TB.State = ADODB.ObjectStateEnum.adStateOpen Then TB.Close()
        MsgBox("Dado inválido", MsgBoxStyle.Critical, "Erro.")
        txt_id_cliente.Focus()
    End Sub

    Private Sub Rotina_Salvar()
        ' Connection data is reloaded before the check that reads vObrigatorio_Email_Cliente.
        frm_acesso.Carregar_Dados_Conexao()
        ' The email check applies only when that setting is "Sim"; an address shorter than six
        ' characters is then rejected.
        If vObrigatorio_Email_Cliente = "Sim" And Len(txt_email.Text) < 6 Then
            MsgBox("Obrigatório informar o email do cliente.", MsgBoxStyle.Information, "Informação.")
            txt_email.Focus()
            Exit Sub
        End If
        ' Both dates are compared as day strings, so the time of day is ignored and a birth date
        ' equal to the registration day is refused.
        If Format(dt_data_nascimento.Value, "dd/MM/yyyy") = Format(dt_data_cadastro.Value, "dd/MM/yyyy") Then
            MsgBox("Data de nascimento inválida. Informe uma data correta", MsgBoxStyle.Information, "Informação.")
            dt_data_nascimento.Focus()
            Exit Sub
        End If
        Dim IdadeDiferenca As Long
        ' DateDiff by year counts calendar-year boundaries crossed, not birthdays, so one year is
        ' taken off when the birthday has not yet come in the registration year.
        IdadeDiferenca = DateDiff(DateInterval.Year, dt_data_nascimento.Value, dt_data_cadastro.Value)
        ' Example: someone born on 15 June and registered on 14 June eighteen years later gets a
        ' DateDiff of 18. Their eighteenth birthday is after the registration day, so the age
        ' becomes 17 and the save is refused.
        If dt_data_cadastro.Value.Date < dt_data_nascimento.Value.Date.AddYears(CInt(IdadeDiferenca)) Then IdadeDiferenca = IdadeDiferenca - 1
        If IdadeDiferenca < 18 Then
            MsgBox("Cliente menor de idade. Informe uma data correta.", MsgBoxStyle.Information, "Informação.")
            dt_data_nascimento.Focus()
            Exit Sub
        End If
        If txt_cnpj.Text = "" Then
            MsgBox("Obrigatório informar o cpf do cliente.", MsgBoxStyle.Information, "Informação.")
            txt_cnpj.Focus()
            Exit Sub
        End If
        If txt_razao_social.Text = "" Then
            MsgBox("Informe o nome/razão social do cliente.", MsgBoxStyle.Critical, "Erro.")
            txt_razao_social.Focus()
            Exit Sub
        End If
        ' A blank id means a new client, because loading an existing client through the id box
        ' always fills it.
        If txt_id_cliente.Text = "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from cliente order by id_cliente", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveLast()
                ' The last row of the ordered query is taken as the highest id, and the new id is
                ' that plus one. For example, "000041" becomes 42, then "000042" after padding.
                ' This id is the one shown; Gravar_Bd's insert takes the next id itself, so two
                ' workstations saving at once never store the same id.
                txt_id_cliente.Text = TB.Fields("id_cliente").Value + 1
                txt_id_cliente.Text = txt_id_cliente.Text.PadLeft(6, "0")
            Else
                txt_id_cliente.Text = "000001"
            End If
            TB.Close()
            'verificar se ja cadastrado com cnpj
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Duplicates are checked by the exact cnpj text, so the same number typed with
            ' different punctuation is not caught.
            TB.Open("Select * from cliente where cnpj = '" & Escapar_Sql(txt_cnpj.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' The existing client's id is shown, and then the form is cleared without saving,
                ' so the user can look that client up.
                MsgBox("Já existe registro com esse C.P.F./C.N.P.J. Código do cliente: " & TB.Fields("id_cliente").Value, MsgBoxStyle.Information, "Informação.")
                TB.Close()
                limpar_form()
                txt_id_cliente.Focus()
                Exit Sub
            End If
            ' Gravar_Bd runs while the cnpj query is still open in TB, and TB is closed only
            ' afterwards.
            Gravar_Bd()
            TB.Close()
        Else
            ' An existing id is updated in place through Alterar_Bd; the cnpj and age checks above
            ' still apply, but the duplicate check does not.
            Alterar_Bd()
        End If
        ' After either path the form is cleared and focus returns to the id box, ready for the
        ' next client.
        limpar_form()
        txt_id_cliente.Focus()
    End Sub

    Private Sub Gravar_Bd()
        ' Dropping the time part leaves only the day in the birth-date picker before it is
        ' formatted below.
        dt_data_nascimento.Value = dt_data_nascimento.Value.Date
        ' The registration date is set to today here, after Rotina_Salvar has already checked the
        ' age against the picker's earlier value.
        dt_data_cadastro.Value = Date.Today
        ' The values come from an INSERT…SELECT over the whole cliente table. An aggregate with no
        ' GROUP BY yields exactly one row even on an empty table, so each call inserts one client.
        ' coalesce turns an empty table's max into 0, which makes the first id "000001". The value
        ' list must stay in the same order as the column list. Money fields swap the comma for a
        ' dot, so "1500,75" is stored as "1500.75", and dates are written as yyyy-MM-dd. Note that
        ' ind_codigo gets txt_id_condominio and nome_condominio gets cmb_condominio.
        sql = "insert into cliente(id_cliente,data_cadastro,cnpj,razao_social,endereco,numero,complemento,bairro,pais,uf,cidade,cep,ie_rg,data_nascimento,telefone_1,telefone_2,fax,contato,celular,estado_civil," & _
            " e_mail,site,nome_fantasia,codigo_municipio,e_mail_nfe,observacao,endereco_cobranca,numero_cobranca,bairro_cobranca,pais_cobranca,uf_cobranca,cidade_cobranca,cep_cobranca,forma_pagamento_cobranca," & _
            " condicao_pagamento_cobranca,status_cliente,limite_cobranca,valor_aberto,empresa_profissional,endereco_profissional,bairro_profissional,complemento_profissional,pais_profissional,uf_profissional,cidade_profissional," & _
            " cargo_profissional,telefone_profissional_1,telefone_profissional_2,tempo_servico_profissional,renda_principal,outras_rendas,endereco_entrega,codigo_transportadora,filiacao_pai,filiacao_mae,conjuge,referencia_pessoal_1," & _
            " telefone_referencia_pessoal_1,referencia_pessoal_2,telefone_referencia_pessoal_2,referencia_comercial_1,telefone_referencia_comercial_1,observacao_referencia_comercial_1,referencia_comercial_2,telefone_referencia_comercial_2," & _
            " observacao_referencia_comercial_2,codigo_pais,codigo_uf,telefone_conjuge,dn_conjuge,nextel,agencia,numero_conta,banco,cliente_desde,gerente,ind_codigo,nome_condominio,ponto_referencia) select lpad(coalesce(max(id_cliente), 0) + 1, 6, '0'),'" & _
             Format(dt_data_cadastro.Value, "yyyy-MM-dd") & "','" & Escapar_Sql(txt_cnpj.Text) & "','" & Escapar_Sql(txt_razao_social.Text) & "','" & Escapar_Sql(txt_endereco.Text) & "', '" & _
            Escapar_Sql(txt_numero.Text) & "', '" & Escapar_Sql(txt_complemento.Text) & "', '" & Escapar_Sql(txt_bairro.Text) & "','" & Escapar_Sql(cmb_pais.Text) & "','" & Escapar_Sql(cmb_uf.Text) & "','" & Escapar_Sql(cmb_cidade.Text) & "','" & Escapar_Sql(txt_cep.Text) & "','" & Escapar_Sql(txt_ie_rg.Text) & "','" & Format(dt_data_nascimento.Value, "yyyy-MM-dd") & "', '" & Escapar_Sql(txt_telefone_1.Text) & "', '" & _
            Escapar_Sql(txt_telefone_2.Text) & "','" & Escapar_Sql(txt_fax.Text) & "','" & Escapar_Sql(txt_contato.Text) & "','" & Escapar_Sql(txt_celular.Text) & "','" & Escapar_Sql(cmb_estado_civil.Text) & "','" & Escapar_Sql(txt_email.Text) & "','" & _
            Escapar_Sql(txt_site.Text) & "','" & Escapar_Sql(txt_nome_fantasia.Text) & "','" & Escapar_Sql(txt_cod_municipio.Text) & "', '" & Escapar_Sql(txt_email_nfe.Text) & "', '" & Escapar_Sql(txt_observacao.Text) & "', '" & Escapar_Sql(txt_endereco_cobranca.Text) & "','" & Escapar_Sql(txt_numero_cobranca.Text) & "','" & Escapar_Sql(txt_bairro_cobranca.Text) & "','" & Escapar_Sql(cmb_pais_cobranca.Text) & "','" & _
            Escapar_Sql(cmb_uf_cobranca.Text) & "','" & Escapar_Sql(cmb_cidade_cobranca.Text) & "', '" & Escapar_Sql(txt_cep_cobranca.Text) & "','" & Escapar_Sql(txt_forma_pagamento_cobranca.Text) & "','" & Escapar_Sql(txt_condicao_pagamento_cobranca.Text) & "', '" & _
             Escapar_Sql(cmb_status_cliente.Text) & "','" & Escapar_Sql(Replace(txt_limite_cobranca.Text, ",", ".")) & "','" & Escapar_Sql(Replace(txt_valor_aberto.Text, ",", ".")) & "', '" & Escapar_Sql(txt_empresa_profissional.Text) & "','" & Escapar_Sql(txt_endereco_profissional.Text) & "','" & Escapar_Sql(txt_bairro_profissional.Text) & "','" & Escapar_Sql(txt_complemento_profissional.Text) & "','" & Escapar_Sql(cmb_pais_profissional.Text) & "','" & _
             Escapar_Sql(cmb_uf_profissional.Text) & "','" & Escapar_Sql(cmb_cidade_profissional.Text) & "', '" & Escapar_Sql(txt_cargo_profissional.Text) & "','" & Escapar_Sql(txt_telefone_profissional_1.Text) & "', '" & _
             Escapar_Sql(txt_telefone_profissional_2.Text) & "','" & Escapar_Sql(txt_tempo_servico_profissional.Text) & "','" & Escapar_Sql(Replace(txt_renda_principal.Text, ",", ".")) & "', '" & Escapar_Sql(Replace(txt_outras_rendas.Text, ",", ".")) & "','" & Escapar_Sql(txt_endereco_entrega.Text) & "','" & Escapar_Sql(txt_codigo_transportadora.Text) & "', '" & Escapar_Sql(txt_filiacao_pai.Text) & "','" & Escapar_Sql(txt_filiacao_mae.Text) & "','" & Escapar_Sql(txt_conjuge.Text) & "', '" & Escapar_Sql(txt_referencia_pessoal_1.Text) & "', '" & Escapar_Sql(txt_telefone_referencia_pessoal_1.Text) & "','" & Escapar_Sql(txt_referencia_pessoal_2.Text) & "','" & Escapar_Sql(txt_telefone_referencia_pessoal_2.Text) & "','" & Escapar_Sql(txt_referencia_comercial_1.Text) & "', '" & Escapar_Sql(txt_telefone_referencia_comercial_1.Text) & "','" & Escapar_Sql(txt_observacao_referencia_comercial_1.Text) & "','" & Escapar_Sql(txt_referencia_comercial_2.Text) & "','" & Escapar_Sql(txt_telefone_referencia_comercial_2.Text) & "','" & _
             Escapar_Sql(txt_observacao_referencia_comercial_2.Text) & "', '" & Escapar_Sql(lbl_codigo_pais.Text) & "','" & Escapar_Sql(lbl_codigo_uf.Text) & "','" & Escapar_Sql(txt_telefone_conjuge.Text) & "','" & Format(dt_dn_conjuge.Value, "yyyy-MM-dd") & "','" & Escapar_Sql(txt_nextel.Text) & "','" & Escapar_Sql(txt_agencia.Text) & "','" & Escapar_Sql(txt_numero_conta.Text) & "','" & Escapar_Sql(txt_banco.Text) & "', '" & Escapar_Sql(txt_cliente_desde.Text) & "','" & Escapar_Sql(txt_gerente.Text) & "','" & Escapar_Sql(txt_id_condominio.Text) & "','" & Escapar_Sql(cmb_condominio.Text) & "','" & Escapar_Sql(txt_ponto_referencia.Text) & "' from cliente"
        ' The full statement goes to the debug output.
        Debug.Print(sql)
        Conexao.Execute(sql)
        ' Verificar_Dados runs only after the insert has been executed on Conexao.
        Verificar_Dados()
        On Error GoTo 0
    End Sub

End Class
