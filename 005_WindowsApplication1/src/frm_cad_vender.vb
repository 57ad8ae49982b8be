' Drives a sales-order form: on load it fills the lookup combos from the database, clears the form
' and copies the chosen company's sales settings into shared variables, while function keys
' trigger save, service lookup, clearing and product search. Each loader reuses the shared
' recordset TB on the shared connection Conexao: it opens a client-side cursor, walks the rows to
' EOF and adds one combo item per row. The Load handler needs this order: the combos are filled
' first, then Rotina_Configuracao_Venda sets TXT_COEFICIENTE and the shared settings. The
' pending-Promob check runs last, so it can close the form once everything is built.
Partial Public Class frm_cad_vender
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' F2 saves only while BT_SALVAR is enabled, so a locked order gets an information message
    ''' instead. F3 acts only when CMB_STATUS reads "ate": it sets vNome_Formulario to "frm_vender"
    ''' and shows the service search as a child of frm_menu. F4 clears the whole order and F5 opens
    ''' product search.
    ''' </summary>
    Private Sub frm_cad_vender_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            If BT_SALVAR.Enabled = True Then
                Rotina_Salvar()
            Else
                MsgBox("Não é possível salvar este pedido. Ele esta bloqueado para alteração. Fale com o administrador do sistema.", MsgBoxStyle.Information, "Informação")
            End If
        ElseIf e.KeyCode = Keys.F3 Then
            If CMB_STATUS.Text = "ate" Then
                vNome_Formulario = "frm_vender"
                My.Forms.frm_cad_atendimento_pesq.MdiParent = My.Forms.frm_menu
                My.Forms.frm_cad_atendimento_pesq.Show()
            End If
        ElseIf e.KeyCode = Keys.F4 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.F5 Then
            My.Forms.frm_pesq_produto.Show()
        End If
    End Sub
    ''' <summary>
    ''' Clears every section of the order and also blanks the company chosen on frm_menu. If
    ''' Rotina_Configuracao_Venda runs afterwards, it finds TXT_ID_EMPRESA empty and asks for a
    ''' company instead of reading settings.
    ''' </summary>
    Private Sub Rotina_Limpar()
        Limpar_Dados_Atendimento()
        Limpar_Dados_Cliente()
        Limpar_Dados_Configuracao()
        Limpar_Dados_Produto()
        Limpar_Dados_Parcelamento()
        Limpar_Dados_Acompanhamento()
        My.Forms.frm_menu.CMB_RAZAO_EMPRESA.Text = ""
        My.Forms.frm_menu.TXT_ID_EMPRESA.Text = ""
    End Sub
    ''' <summary>
    ''' Empties the planned (_prev) and actual (_real) date boxes of the order-tracking section.
    ''' </summary>
    Private Sub Limpar_Dados_Acompanhamento()
        txt_entrega_inicial_prev.Text = ""
        txt_conferencia_medida_prev.Text = ""
        txt_liberacao_financeira_prev.Text = ""
        txt_revisao_projeto_prev.Text = ""
        txt_implantacao_pedido_prev.Text = ""
        txt_programacao_entrega_prev.Text = ""
        txt_programacao_montagem_prev.Text = ""
        txt_conferencia_medida_real.Text = ""
        txt_liberacao_financeira_real.Text = ""
        txt_revisao_projeto_real.Text = ""
        txt_implantacao_pedido_real.Text = ""
        txt_chegada_mercadoria_real.Text = ""
        txt_programacao_montagem_real.Text = ""
        txt_data_entrega_real.Text = ""
        txt_conferencia_medida_real.Text = ""
        txt_liberacao_financeira_real.Text = ""
        txt_revisao_projeto_real.Text = ""
        txt_implantacao_pedido_real.Text = ""
        txt_chegada_mercadoria_real.Text = ""
        txt_programacao_montagem_real.Text = ""
        txt_data_entrega_real.Text = ""
    End Sub
    ''' <summary>
    ''' Turns Enter into Tab. Marking the key as handled stops the Enter character from going
    ''' further, and SendKeys moves focus to the next control in tab order.
    ''' </summary>
    Private Sub frm_cad_vender_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub frm_cad_vender_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DT_DATA_EMISSAO.Value = Now
        Lbl_Nome_Do_Computador.Text = vNomeDoComputador
        Carregar_Vendedor()
        Carregar_Estado()
        Carregar_Produto()
        Carregar_Forma_Pagamento()
        Carregar_Financeira()
        Carregar_Arquiteto()
        Carregar_Condominio()
        Carregar_Centro_Custo()
        Carregar_Familia()
        Carregar_Concorrente()
        ' Limpar_Form runs only after every combo has been filled by the loaders above.
        Limpar_Form()
        DBG_PRODUTOS.AlternatingRowsDefaultCellStyle.BackColor = Color.LightBlue
        DBG_VENCIMENTOS.AlternatingRowsDefaultCellStyle.BackColor = Color.LightBlue
        dbg_comentario_venda.AlternatingRowsDefaultCellStyle.BackColor = Color.LightBlue
        dbg_montagem.AlternatingRowsDefaultCellStyle.BackColor = Color.LightBlue
        ' Settings come from the company selected on frm_menu. With none selected, only a message
        ' is shown, and the shared settings keep whatever values they already held.
        Rotina_Configuracao_Venda()
        Bloquear_Controles_Apuracao()
        ' Managers skip this check. For any other role, a count of 6 or more rooms without a
        ' Promob value shows the list of them, hides saving and closes the form; a count of
        ' exactly 5 lets the form open normally.
        If vCargo_Funcionario <> "Gerente" Then
            If vQtdeAmbienteSemValorPromob > 5 Then
                My.Forms.frm_pesq_ambientes_sem_valor_promob.ShowDialog()
                CMB_NOME_VENDEDOR.Enabled = False
                BT_SALVAR.Visible = False
                MsgBox("Existem valores do promob pendentes de informação. Esta tela será fechada.", MsgBoxStyle.Information, "Aviso.")
                Me.Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Both combos start with a blank entry, so an empty choice is available. The query returns
    ''' sellers, managers and captadores sorted by name, but only rows whose funcionario_ativo is
    ''' "Sim" are added. Every active row goes into the seller list, and only active Captador rows
    ''' also go into cmb_captador. For example, an inactive Gerente appears nowhere, while an active
    ''' Captador appears in both lists.
    ''' </summary>
    Private Sub Carregar_Vendedor()
        CMB_NOME_VENDEDOR.Items.Add("")
        cmb_captador.Items.Add("")
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario where cargo = 'Vendedor' or cargo = 'Gerente' or cargo = 'Captador' order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                If TB.Fields("funcionario_ativo").Value = "Sim" Then
                    CMB_NOME_VENDEDOR.Items.Add(TB.Fields("nome").Value)
                    If TB.Fields("cargo").Value = "Captador" Then
                        cmb_captador.Items.Add(TB.Fields("nome").Value)
                    End If
                End If
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    ''' <summary>
    ''' Each combo is emptied first, then each competitor name is added to all three lists in the
    ''' same sorted order, so the three choices offer identical options.
    ''' </summary>
    Private Sub Carregar_Concorrente()
        cmb_concorrente_1.Items.Clear()
        cmb_concorrente_2.Items.Clear()
        cmb_concorrente_3.Items.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from concorrente order by concorrente", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                cmb_concorrente_1.Items.Add(TB.Fields("concorrente").Value)
                cmb_concorrente_2.Items.Add(TB.Fields("concorrente").Value)
                cmb_concorrente_3.Items.Add(TB.Fields("concorrente").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    ''' <summary>
    ''' The query has no ORDER BY, so family descriptions appear in whatever order the database
    ''' returns them. No MoveFirst is needed because a freshly opened recordset is already
    ''' positioned on its first row.
    ''' </summary>
    Private Sub Carregar_Familia()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("select * from familia ", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            Do While TB.EOF = False
                cmb_familia.Items.Add(TB.Fields("descricao_familia").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    ''' <summary>
    ''' Fills the cost-centre combo the same way: unsorted and with no blank first entry.
    ''' </summary>
    Private Sub Carregar_Centro_Custo()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("select * from centro_custo ", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            Do While TB.EOF = False
                CMB_NOME_CCUSTO.Items.Add(TB.Fields("descricao_ccusto").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    ''' <summary>
    ''' Reads the empresa row for the company on frm_menu and copies its columns into shared
    ''' variables that the rest of the program reads. TXT_COEFICIENTE can be edited only when
    ''' alterar_coeficiente is "Sim".
    ''' </summary>
    Private Sub Rotina_Configuracao_Venda()
        If My.Forms.frm_menu.TXT_ID_EMPRESA.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The settings are read from the company selected in the main menu.
            TB.Open(Criar_Comando("Select * from empresa where id_empresa = ?", My.Forms.frm_menu.TXT_ID_EMPRESA.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' MoveFirst runs before On Error Resume Next, so a missing company row raises its error
            ' to the caller.
            TB.MoveFirst()
            ' From here on, a failed field read or conversion is skipped and execution continues
            ' with the next statement. A missing or unconvertible column therefore leaves its
            ' shared variable with its previous value, while the remaining ones still load.
            On Error Resume Next
            If TB.Fields("alterar_coeficiente").Value = "Sim" Then
                TXT_COEFICIENTE.Enabled = True
            Else
                TXT_COEFICIENTE.Enabled = False
            End If

            ' These values stay in effect until this routine runs again for another company.
            vVerificar_Montagem = TB.Fields("verificar_montagem").Value
            vId_Atendimento_Na_Venda = TB.Fields("id_atendimento_na_venda").Value
            vObrigatorio_Dados_Cliente = TB.Fields("obrigatorio_dados_cliente").Value
            vAgendamento_Obrigatorio = TB.Fields("agendamento_obrigatorio").Value
            vModelo_Venda = TB.Fields("modelo_venda").Value
            vSolicitar_Medida = TB.Fields("solicitar_medida").Value
            vQtde_Dias_Entrega = TB.Fields("qtde_dias_entrega").Value
            vSomar_Dias_Uteis_Corridos = TB.Fields("dias_corridos_uteis_entrega").Value
            vReferencia_Obrigatoria = TB.Fields("referencia_obrigatoria").Value
            vObrigatorioDadosAte = TB.Fields("obrigatorio_dados_ate").Value
            vDias_Uteis_Corridos_Entrega = TB.Fields("dias_uteis_corridos_entrega").Value
            vTaxaJuros = TB.Fields("taxa_juros").Value
            TB.Close()
        Else
            MsgBox("Escolha uma empresa.", MsgBoxStyle.Information, "Informação")
        End If
    End Sub
    ''' <summary>
    ''' The blank first item is added only when at least one financeira exists, so an empty table
    ''' leaves the combo with no items at all.
    ''' </summary>
    Private Sub Carregar_Financeira()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from financeira order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            CMB_NOME_FINANCEIRA.Items.Add("")
            TB.MoveFirst()
            Do While TB.EOF = False
                CMB_NOME_FINANCEIRA.Items.Add(TB.Fields("nome").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    ''' <summary>
    ''' Same pattern as the financeira loader: a blank entry followed by each payment-method
    ''' description, added only when the table has rows.
    ''' </summary>
    Private Sub Carregar_Forma_Pagamento()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from forma_pagamento", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            CMB_NOME_FORMA_PAGAMENTO.Items.Add("")
            TB.MoveFirst()
            Do While TB.EOF = False
                CMB_NOME_FORMA_PAGAMENTO.Items.Add(TB.Fields("descricao_fp").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    ''' <summary>
    ''' Any exception raised while clearing, querying or reading is reported as a network error, and
    ''' frm_acesso's Carregar_Dados_Conexao is called. Load then carries on with the next loader, so
    ''' this combo may stay partly filled or empty.
    ''' </summary>
    Private Sub Carregar_Arquiteto()
        Try
            CMB_NOME_ARQUITETO.Items.Clear()
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("select * from arquiteto order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                CMB_NOME_ARQUITETO.Items.Add("")
                Do While TB.EOF = False
                    CMB_NOME_ARQUITETO.Items.Add(TB.Fields("nome").Value)
                    TB.MoveNext()
                Loop
            End If
        Catch ex As Exception
            MsgBox("Erro de conexão de rede. Tente novamente.", MsgBoxStyle.Information, "Informação.")
            My.Forms.frm_acesso.Carregar_Dados_Conexao()
        End Try
    End Sub
    ''' <summary>
    ''' The list is cleared before the Try, so it is emptied even when the query fails. After that
    ''' it loads with the same blank-first pattern and error handling as the architect loader.
    ''' </summary>
    Private Sub Carregar_Condominio()
        CMB_NOME_CONDOMINIO.Items.Clear()
        Try
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("select * from condominio order by nome_condominio", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                CMB_NOME_CONDOMINIO.Items.Add("")
                Do While TB.EOF = False
                    CMB_NOME_CONDOMINIO.Items.Add(TB.Fields("nome_condominio").Value)
                    TB.MoveNext()
                Loop
            End If
        Catch ex As Exception

            MsgBox("Erro de conexão de rede. Tente novamente.", MsgBoxStyle.Information, "Informação.")
            My.Forms.frm_acesso.Carregar_Dados_Conexao()
        End Try

    End Sub
    ''' <summary>
    ''' Fills CMB_UF from a fixed array of state abbreviations instead of a table, so no database
    ''' call is made.
    ''' </summary>
    Private Sub Carregar_Estado()
        ' vUF(26) declares 27 slots, indices 0 to 26. Adding a state needs this bound raised as
        ' well.
        Dim vUF(26) As String
        ' SP is placed at index 0, so after binding it is the first entry and the initial
        ' selection, ahead of the remaining states.
        vUF(0) = "SP"
        vUF(1) = "AC"
        vUF(2) = "AL"
        vUF(3) = "AM"
        vUF(4) = "BA"
        vUF(5) = "CE"
        vUF(6) = "DF"
        vUF(7) = "ES"
        vUF(8) = "GO"
        vUF(9) = "MA"
        vUF(10) = "MT"
        vUF(11) = "MS"
        vUF(12) = "MG"
        vUF(13) = "PA"
        vUF(14) = "PR"
        vUF(15) = "PE"
        vUF(16) = "PI"
        vUF(17) = "RJ"
        vUF(18) = "RN"
        vUF(19) = "RS"
        vUF(20) = "RO"
        vUF(21) = "RR"
        vUF(22) = "SC"
        vUF(23) = "SE"
        vUF(24) = "TO"
        vUF(25) = "AP"
        vUF(26) = "PB"

        ' Binding through DataSource means the combo shows the array's contents directly; items
        ' cannot be added to it afterwards through Items.Add.
        CMB_UF.DataSource = vUF
    End Sub
    ''' <summary>
    ''' Runs Consultar_Vendedor every time focus leaves the seller combo, whether or not the
    ''' selected name changed.
    ''' </summary>
    Private Sub CMB_NOME_VENDEDOR_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles CMB_NOME_VENDEDOR.LostFocus
        Consultar_Vendedor()
    End Sub
End Class
