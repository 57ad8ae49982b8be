' Looks up sellers, clients, cities, architects and condominiums in the database for the sale form
' and copies the found fields into its controls. Every lookup first puts a new client-side
' recordset in the shared field TB and then opens it through Abrir_Consulta_Parametro, so each
' query replaces the previous one's results. Several handlers call
' frm_acesso.Carregar_Dados_Conexao after an exception and then try the lookup once more. Numeric
' boxes filter keystrokes through SoNumeros and reformat their text on leaving; quantity and unit
' price then run Rotina_Calcular_Valor_Produto. Buttons open the client, architect and condominium
' registration forms as MDI children of frm_menu, and the client form arrives pre-filled.
Partial Public Class frm_cad_vender
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs a parameterized query into the shared recordset TB. The caller must already have
    ''' created TB and set its cursor location, because this method only opens it. Each value
    ''' becomes one input varchar parameter. All parameters share the name "p1", so they match the ?
    ''' marks only by position.
    ''' </summary>
    Private Sub Abrir_Consulta_Parametro(ByVal vSql As String, ByVal ParamArray vValores() As String)
        Dim vComando As New ADODB.Command
        vComando.ActiveConnection = Conexao
        vComando.CommandText = vSql
        ' The declared size is kept at 1 or more, so an empty value still gives a varchar
        ' parameter with a valid length. Values bind to the ? marks in the order given.
        For Each vValor As String In vValores
            vComando.Parameters.Append(vComando.CreateParameter("p1", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(vValor), 1), vValor))
        Next
        ' The connection comes from the command object, so the ActiveConnection argument is left
        ' out.
        TB.Open(vComando, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub

    ''' <summary>
    ''' Calls frm_acesso.Carregar_Dados_Conexao on every call, even when the name is empty. It then
    ''' finds the user whose nome equals the combo text. Besides the seller id, it writes the
    ''' sending e-mail values into the shared VE_MAIL_DE_ENVIO and VSENHA_E_MAIL and the access
    ''' company into frm_menu's controls.
    ''' </summary>
    Private Sub Consultar_Vendedor()
        frm_acesso.Carregar_Dados_Conexao()
        If CMB_NOME_VENDEDOR.Text <> "" Then
            TB = New ADODB.Recordset
            ' A client-side cursor makes RecordCount return the real number of rows, which the If
            ' below relies on.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Abrir_Consulta_Parametro("Select * from usuario where nome = ?", CMB_NOME_VENDEDOR.Text)
            If TB.RecordCount > 0 Then
                ' From here to the end of the method, a runtime error in a field read or an
                ' assignment does not stop the method; execution goes on with the following
                ' statement.
                On Error Resume Next
                ' Each field below overwrites its target only when the value is not empty, so a
                ' blank column keeps what the control or variable already held.
                If TB.Fields("id_usuario").Value <> "" Then
                    TXT_ID_VENDEDOR.Text = TB.Fields("id_usuario").Value
                End If

                If TB.Fields("email_de_envio").Value <> "" Then
                    VE_MAIL_DE_ENVIO = TB.Fields("email_de_envio").Value
                End If

                If TB.Fields("senha_e_mail").Value <> "" Then
                    VSENHA_E_MAIL = TB.Fields("senha_e_mail").Value
                End If

                If TB.Fields("id_empresa_acesso").Value <> "" Then
                    frm_menu.TXT_ID_EMPRESA.Text = TB.Fields("id_empresa_acesso").Value
                End If
                If TB.Fields("nome_empresa_acesso").Value <> "" Then
                    frm_menu.CMB_RAZAO_EMPRESA.Text = TB.Fields("nome_empresa_acesso").Value
                End If
                'Identificação para jogar o captador manualmente quando for feita a primeira venda

                If TB.Fields("cargo").Value = "Captador" Then
                    ' A user whose cargo is "Captador" is also entered as the captador, with the
                    ' same id and name as the seller.
                    txt_id_captador.Text = TB.Fields("id_usuario").Value
                    cmb_captador.Text = CMB_NOME_VENDEDOR.Text
                Else
                    ' For any other cargo, a captador left from an earlier choice is cleared only
                    ' if the user answers Yes; focus then moves to the client name.
                    If txt_id_captador.Text <> "" Then
                        vPesquisa0 = MsgBox("Existe um nome de captador informado. Deseja apagar?", vbQuestion + vbYesNo, "Captador informado")
                        If vPesquisa0 = vbYes Then
                            txt_id_captador.Text = ""
                            cmb_captador.Text = ""
                            CMB_NOME_CLIENTE.Focus()
                        End If
                    End If

                End If
            Else
                ' When no user matches, the seller fields keep their old values and focus returns
                ' to the seller combo.
                MsgBox("Registro não encontrado.", vbRetryCancel, "Erro na escolha.")
                CMB_NOME_VENDEDOR.Focus()
                Exit Sub
            End If
        End If

    End Sub

    Private Sub BT_SAIR_Click(sender As Object, e As EventArgs) Handles BT_SAIR.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds the client list on each click, sorted by razao_social. Items are cleared first, so
    ''' repeated clicks do not add duplicates.
    ''' </summary>
    Private Sub CMB_NOME_CLIENTE_Click(sender As Object, e As EventArgs) Handles CMB_NOME_CLIENTE.Click
        Try
            CMB_NOME_CLIENTE.Items.Clear()
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While TB.EOF <> True
                    CMB_NOME_CLIENTE.Items.Add(TB.Fields("razao_social").Value)
                    TB.MoveNext()
                Loop
            End If
        Catch ex As Exception
            ' On any exception the list keeps whatever was loaded before the failure, and the
            ' connection data is reloaded for the next attempt.
            MsgBox("Erro de conexão de rede. Tente novamente.", vbInformation, "Informação.")
            frm_acesso.Carregar_Dados_Conexao()
        End Try

    End Sub
    ''' <summary>
    ''' Upper-cases the name before the lookup, so the query compares upper-case text. If anything
    ''' throws, it reloads the connection data and repeats both steps once.
    ''' </summary>
    Private Sub CMB_NOME_CLIENTE_LostFocus(sender As Object, e As EventArgs) Handles CMB_NOME_CLIENTE.LostFocus
        Try
            CMB_NOME_CLIENTE.Text = CMB_NOME_CLIENTE.Text.ToUpper
            Consultar_Ficha_Cliente()
        Catch ex As Exception
            frm_acesso.Carregar_Dados_Conexao()
            CMB_NOME_CLIENTE.Text = CMB_NOME_CLIENTE.Text.ToUpper
            Consultar_Ficha_Cliente()
        End Try
    End Sub
    ''' <summary>
    ''' Copies the address and contact columns of the first client whose razao_social matches. When
    ''' nothing matches, the fields keep their current contents, because nothing here clears them.
    ''' </summary>
    Private Sub Consultar_Ficha_Cliente()

        If CMB_NOME_CLIENTE.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Abrir_Consulta_Parametro("Select * from cliente where razao_social = ?", CMB_NOME_CLIENTE.Text)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' Under Resume Next, a column that fails to convert into Text leaves that one
                ' control unchanged, and the rest are still filled.
                On Error Resume Next
                TXT_ID_CLIENTE.Text = TB.Fields("id_cliente").Value
                TXT_ENDERECO.Text = TB.Fields("endereco").Value
                TXT_NUMERO_ENDERECO.Text = TB.Fields("numero").Value
                TXT_BAIRRO.Text = TB.Fields("bairro").Value
                TXT_COMPLEMENTO.Text = TB.Fields("complemento").Value
                TXT_PONTO_REFERENCIA.Text = TB.Fields("ponto_referencia").Value
                CMB_UF.Text = TB.Fields("uf").Value
                CMB_CIDADE.Text = TB.Fields("cidade").Value
                TXT_ID_UF.Text = TB.Fields("codigo_uf").Value
                TXT_ID_CIDADE.Text = TB.Fields("codigo_municipio").Value
                TXT_EMAIL.Text = TB.Fields("e_mail").Value
                TXT_TELEFONE_01.Text = TB.Fields("telefone_1").Value
                TXT_TELEFONE_02.Text = TB.Fields("telefone_2").Value
                TXT_CELULAR_01.Text = TB.Fields("celular").Value
                TXT_ENDERECO_ENTREGA.Text = TB.Fields("endereco_entrega").Value
                txt_cep_rua.Text = TB.Fields("cep").Value
            End If
        End If
    End Sub
    ''' <summary>
    ''' Empties every client control, including ones Consultar_Ficha_Cliente never fills, such as
    ''' the second mobile, both operators and the observation.
    ''' </summary>
    Private Sub Limpar_Dados_Cliente()
        'Limpar todos os dados porque o cliente não existe
        TXT_ID_CLIENTE.Text = ""
        CMB_NOME_CLIENTE.Text = ""
        TXT_ENDERECO.Text = ""
        TXT_NUMERO_ENDERECO.Text = ""
        TXT_BAIRRO.Text = ""
        TXT_COMPLEMENTO.Text = ""
        TXT_PONTO_REFERENCIA.Text = ""
        CMB_UF.Text = ""
        TXT_ID_UF.Text = ""
        CMB_CIDADE.Text = ""
        TXT_ID_CIDADE.Text = ""
        TXT_EMAIL.Text = ""
        TXT_TELEFONE_01.Text = ""
        TXT_TELEFONE_02.Text = ""
        TXT_CELULAR_01.Text = ""
        TXT_CELULAR_02.Text = ""
        CMB_OPERADORA_01.Text = ""
        CMB_OPERADORA_02.Text = ""
        txt_observacao.Text = ""
        TXT_ENDERECO_ENTREGA.Text = ""
        txt_cep_rua.Text = ""
    End Sub

    Private Sub CMB_UF_LostFocus(sender As Object, e As EventArgs) Handles CMB_UF.LostFocus
        'Rotina para avaliar qual o estado foi escolhido e carregar as cidades

        CMB_CIDADE.Items.Clear()
        ' The city list is rebuilt from the bacen rows of the chosen state. When there are no
        ' rows, the list stays empty and TXT_ID_UF is not touched.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Abrir_Consulta_Parametro("Select * from bacen where uf = ?", CMB_UF.Text)
        If TB.RecordCount > 0 Then
            Do While TB.EOF <> True
                ' Each two-letter state text picks a fixed code string; for example "SP" sets
                ' "35". Text not in this chain leaves TXT_ID_UF as it was. The result is the same
                ' on every pass of the loop.
                If CMB_UF.Text = "AC" Then
                    TXT_ID_UF.Text = "12"
                ElseIf CMB_UF.Text = "AL" Then
                    TXT_ID_UF.Text = "27"
                ElseIf CMB_UF.Text = "AM" Then
                    TXT_ID_UF.Text = "13"
                ElseIf CMB_UF.Text = "AP" Then
                    TXT_ID_UF.Text = "16"
                ElseIf CMB_UF.Text = "BA" Then
                    TXT_ID_UF.Text = "29"
                ElseIf CMB_UF.Text = "CE" Then
                    TXT_ID_UF.Text = "23"
                ElseIf CMB_UF.Text = "DF" Then
                    TXT_ID_UF.Text = "53"
                ElseIf CMB_UF.Text = "ES" Then
                    TXT_ID_UF.Text = "32"
                ElseIf CMB_UF.Text = "GO" Then
                    TXT_ID_UF.Text = "52"
                ElseIf CMB_UF.Text = "MA" Then
                    TXT_ID_UF.Text = "21"
                ElseIf CMB_UF.Text = "MG" Then
                    TXT_ID_UF.Text = "31"
                ElseIf CMB_UF.Text = "MS" Then
                    TXT_ID_UF.Text = "50"
                ElseIf CMB_UF.Text = "MT" Then
                    TXT_ID_UF.Text = "51"
                ElseIf CMB_UF.Text = "PA" Then
                    TXT_ID_UF.Text = "15"
                ElseIf CMB_UF.Text = "PB" Then
                    TXT_ID_UF.Text = "25"
                ElseIf CMB_UF.Text = "PE" Then
                    TXT_ID_UF.Text = "26"
                ElseIf CMB_UF.Text = "PI" Then
                    TXT_ID_UF.Text = "22"
                ElseIf CMB_UF.Text = "PR" Then
                    TXT_ID_UF.Text = "41"
                ElseIf CMB_UF.Text = "RJ" Then
                    TXT_ID_UF.Text = "33"
                ElseIf CMB_UF.Text = "RN" Then
                    TXT_ID_UF.Text = "24"
                ElseIf CMB_UF.Text = "RO" Then
                    TXT_ID_UF.Text = "11"
                ElseIf CMB_UF.Text = "RR" Then
                    TXT_ID_UF.Text = "14"
                ElseIf CMB_UF.Text = "RS" Then
                    TXT_ID_UF.Text = "43"
                ElseIf CMB_UF.Text = "SC" Then
                    TXT_ID_UF.Text = "42"
                ElseIf CMB_UF.Text = "SE" Then
                    TXT_ID_UF.Text = "28"
                ElseIf CMB_UF.Text = "SP" Then
                    TXT_ID_UF.Text = "35"
                ElseIf CMB_UF.Text = "TO" Then
                    TXT_ID_UF.Text = "17"
                End If
                ' One municipio is added per bacen row, in the order the query returns them.
                CMB_CIDADE.Items.Add(TB.Fields("municipio").Value)
                TB.MoveNext()
            Loop
        End If
        ' TB is closed here, so later code must open a new recordset rather than read this one.
        TB.Close()
    End Sub

    Private Sub CMB_CIDADE_LostFocus(sender As Object, e As EventArgs) Handles CMB_CIDADE.LostFocus
        'Efetuar o codigo do municipio conforme esta na tabela do BACEN
        If CMB_CIDADE.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The search uses the city name within the chosen state, so a name found in more
            ' than one state gives the chosen state's code.
            Abrir_Consulta_Parametro("Select * from bacen where municipio = ? and uf = ?", CMB_CIDADE.Text, CMB_UF.Text)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' Only the first match is used, and its codigo becomes the city id.
                TXT_ID_CIDADE.Text = TB.Fields("codigo").Value
            Else
                ' On no match, TXT_ID_CIDADE keeps its previous value.
                MsgBox("Município não encontrado.", vbCritical, "Erro.")
            End If
            TB.Close()
        End If
    End Sub
    ''' <summary>
    ''' Opens the client registration form as an MDI child of frm_menu and copies the data already
    ''' typed on this form into it, so the user does not have to enter it again.
    ''' </summary>
    Private Sub BT_CADASTRAR_CLIENTE_Click(sender As Object, e As EventArgs) Handles BT_CADASTRAR_CLIENTE.Click
        'Fazer o chamado do cadastro de cliente e jogar o dado que já foi digitado
        frm_cad_cliente.MdiParent = frm_menu
        frm_cad_cliente.Show()

        frm_cad_cliente.txt_razao_social.Text = CMB_NOME_CLIENTE.Text
        frm_cad_cliente.txt_endereco.Text = TXT_ENDERECO.Text
        frm_cad_cliente.txt_numero.Text = TXT_NUMERO_ENDERECO.Text
        frm_cad_cliente.txt_bairro.Text = TXT_BAIRRO.Text
        frm_cad_cliente.txt_complemento.Text = TXT_COMPLEMENTO.Text
        frm_cad_cliente.txt_ponto_referencia.Text = TXT_PONTO_REFERENCIA.Text
        frm_cad_cliente.cmb_uf.Text = CMB_UF.Text
        frm_cad_cliente.cmb_cidade.Text = CMB_CIDADE.Text
        frm_cad_cliente.txt_email.Text = TXT_EMAIL.Text
        frm_cad_cliente.txt_telefone_1.Text = TXT_TELEFONE_01.Text
        frm_cad_cliente.txt_telefone_2.Text = TXT_TELEFONE_02.Text
        frm_cad_cliente.txt_celular.Text = TXT_CELULAR_01.Text
        ' The condominium id and name come from this form's condominium selection, not from the
        ' client lookup.
        frm_cad_cliente.txt_id_condominio.Text = TXT_ID_CONDOMINIO.Text
        frm_cad_cliente.cmb_condominio.Text = CMB_NOME_CONDOMINIO.Text
        frm_cad_cliente.txt_contato.Text = TXT_CONTATO.Text
        frm_cad_cliente.txt_endereco_entrega.Text = TXT_ENDERECO_ENTREGA.Text
        frm_cad_cliente.txt_cep.Text = txt_cep_rua.Text

    End Sub
    Private Sub CMB_NOME_ARQUITETO_Click(sender As Object, e As EventArgs) Handles CMB_NOME_ARQUITETO.Click
        Carregar_Arquiteto()
    End Sub

    ''' <summary>
    ''' An empty name skips the lookup entirely. Otherwise, after an exception it reloads the
    ''' connection data and runs the lookup once more; a second failure is not caught here.
    ''' </summary>
    Private Sub CMB_NOME_ARQUITETO_LostFocus(sender As Object, e As EventArgs) Handles CMB_NOME_ARQUITETO.LostFocus
        If CMB_NOME_ARQUITETO.Text <> "" Then
            Try
                Consultar_Nome_Arquiteto()
            Catch ex As Exception
                frm_acesso.Carregar_Dados_Conexao()
                Consultar_Nome_Arquiteto()
            End Try
        End If
    End Sub
    ''' <summary>
    ''' On a match it stores the architect id and clears the indicator fields. It also sets the
    ''' shared vStatus_Ponto and vTipo_Indicador to "1" and "A". When there is no match nothing
    ''' changes, so a previously found id remains.
    ''' </summary>
    Private Sub Consultar_Nome_Arquiteto()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Abrir_Consulta_Parametro("Select * from arquiteto where nome = ?", CMB_NOME_ARQUITETO.Text)
        If TB.RecordCount > 0 Then
            TXT_ID_ARQUITETO.Text = TB.Fields("id_arquiteto").Value
            txt_idcod_indicador.Text = ""
            cmb_nome_indicador.Text = ""
            vStatus_Ponto = "1"
            vTipo_Indicador = "A"
        End If
    End Sub
    Private Sub CMB_NOME_CONDOMINIO_Click(sender As Object, e As EventArgs) Handles CMB_NOME_CONDOMINIO.Click
        Carregar_Condominio()
    End Sub

    ''' <summary>
    ''' Same pattern as the architect: nothing happens when the name is empty, and the lookup is
    ''' retried once after reloading the connection data.
    ''' </summary>
    Private Sub CMB_NOME_CONDOMINIO_LostFocus(sender As Object, e As EventArgs) Handles CMB_NOME_CONDOMINIO.LostFocus
        If CMB_NOME_CONDOMINIO.Text <> "" Then
            Try
                Consultar_Nome_Condominio()
            Catch ex As Exception
                frm_acesso.Carregar_Dados_Conexao()
                Consultar_Nome_Condominio()
            End Try
        End If
    End Sub
    Private Sub Consultar_Nome_Condominio()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Abrir_Consulta_Parametro("Select * from condominio where nome_condominio = ?", CMB_NOME_CONDOMINIO.Text)
        If TB.RecordCount > 0 Then
            ' The condominium id is read from the column ind_codigo.
            TXT_ID_CONDOMINIO.Text = TB.Fields("ind_codigo").Value
        End If
    End Sub
    ''' <summary>
    ''' Only opens the architect form as an MDI child of frm_menu; no typed data is copied.
    ''' </summary>
    Private Sub BT_CADASTRAR_ARQUITETO_Click(sender As Object, e As EventArgs) Handles BT_CADASTRAR_ARQUITETO.Click
        'Fazer o chamado do cadastro de arquiteto
        frm_cad_arquiteto.MdiParent = frm_menu
        frm_cad_arquiteto.Show()
    End Sub

    Private Sub BT_CADASTRAR_CONDOMINIO_Click(sender As Object, e As EventArgs) Handles BT_CADASTRAR_CONDOMINIO.Click
        'Fazer o chamado do cadastro de condominio
        frm_cad_condominio.MdiParent = frm_menu
        frm_cad_condominio.Show()
    End Sub

    ''' <summary>
    ''' The key's character code goes through SoNumeros. A result of 0 marks the key as handled, so
    ''' the character never reaches the box.
    ''' </summary>
    Private Sub TXT_PERSPECTIVA_VENDA_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TXT_PERSPECTIVA_VENDA.KeyPress
        Dim vAscii As Short
        vAscii = Asc(e.KeyChar)
        vAscii = SoNumeros(vAscii)
        If vAscii = 0 Then e.Handled = True
    End Sub

    Private Sub TXT_PERSPECTIVA_VENDA_LostFocus(sender As Object, e As EventArgs) Handles TXT_PERSPECTIVA_VENDA.LostFocus
        'Formatar Perspectiva de Venda
        If IsNumeric(TXT_PERSPECTIVA_VENDA.Text) Then
            ' The text is converted with the current culture; empty text or text that does not
            ' convert becomes "0,00" below.
            Dim Texto As Double = TXT_PERSPECTIVA_VENDA.Text
            ' "#0.00" gives at least one integer digit, exactly two decimals and no group
            ' separator. For example, in a comma-decimal culture 1234.5 shows as "1234,50".
            TXT_PERSPECTIVA_VENDA.Text = Texto.ToString("#0.00")
        Else
            TXT_PERSPECTIVA_VENDA.Text = "0,00"
        End If
    End Sub

    Private Sub TXT_QUANTIDADE_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TXT_QUANTIDADE.KeyPress
        Dim vAscii As Short
        vAscii = Asc(e.KeyChar)
        vAscii = SoNumeros(vAscii)
        If vAscii = 0 Then e.Handled = True

    End Sub

    ''' <summary>
    ''' Unlike the perspective box, this only checks that the text is not empty before converting
    ''' it. Rotina_Calcular_Valor_Produto runs only after a non-empty value has been formatted.
    ''' </summary>
    Private Sub TXT_QUANTIDADE_LostFocus(sender As Object, e As EventArgs) Handles TXT_QUANTIDADE.LostFocus
        'Formatar Quantidade
        If TXT_QUANTIDADE.Text <> "" Then
            Dim Texto As Double = TXT_QUANTIDADE.Text
            TXT_QUANTIDADE.Text = Texto.ToString("#0.00")
            Rotina_Calcular_Valor_Produto()
        Else
            ' An empty box gets the literal "0,00", written with a comma whatever the culture, and
            ' the product value is not recalculated.
            TXT_QUANTIDADE.Text = "0,00"
        End If
    End Sub

    Private Sub TXT_VALOR_UNITARIO_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TXT_VALOR_UNITARIO.KeyPress
        Dim vAscii As Short
        vAscii = Asc(e.KeyChar)
        vAscii = SoNumeros(vAscii)
        If vAscii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Mirrors the quantity box: a non-empty value is formatted to two decimals and then
    ''' recalculates the product value, while empty text becomes "0,00" without recalculation.
    ''' </summary>
    Private Sub TXT_VALOR_UNITARIO_LostFocus(sender As Object, e As EventArgs) Handles TXT_VALOR_UNITARIO.LostFocus
        'Formatar Valor Unitário
        If TXT_VALOR_UNITARIO.Text <> "" Then
            Dim Texto As Double = TXT_VALOR_UNITARIO.Text
            TXT_VALOR_UNITARIO.Text = Texto.ToString("#0.00")
            Rotina_Calcular_Valor_Produto()
        Else
            TXT_VALOR_UNITARIO.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' The total box only filters keystrokes; this form applies no formatting to it on leaving.
    ''' </summary>
    Private Sub TXT_VALOR_TOTAL_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TXT_VALOR_TOTAL.KeyPress
        Dim vAscii As Short
        vAscii = Asc(e.KeyChar)
        vAscii = SoNumeros(vAscii)
        If vAscii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' The lost-sale button passes straight to Rotina_Perda without reading or changing anything on
    ''' this form.
    ''' </summary>
    Private Sub BT_CADASTRAR_PERDIDO_Click(sender As Object, e As EventArgs) Handles BT_CADASTRAR_PERDIDO.Click
        'Venda Perdida
        Rotina_Perda()
    End Sub

End Class
