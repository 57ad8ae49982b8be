' Sales and quote entry form. On load it fills its combo boxes from the client, cost centre,
' payment method, product, user and finance company tables while a label and progress bar show
' progress, then reads the first empresa row into option flags and resets the form. Function keys
' route to saving, clearing, discount and lookup forms. Leaving a combo turns the chosen name into
' its id, and choosing a user also reserves the next quote number. The loaders share the recordset
' TB and the connection Conexao, so each closes TB before the next one reopens it.
Imports ADODB
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource


Partial Public Class frm_cad_vendas
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txt_captador As System.Windows.Forms.TextBox
    Friend WithEvents txt_usuario_3 As System.Windows.Forms.TextBox
    Friend WithEvents txt_usuario_2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Carregar_Usuario fills each of these pickers with the same Vendedor and Gerente names that
    ''' go into cmb_usuario.
    ''' </summary>
    Friend WithEvents cmb_captador As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_usuario_3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_usuario_2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel

    ''' <summary>
    ''' F10 and F11 check the quote or sale option before calling Rotina_Salvar, so the option the
    ''' save sees is set by the key and not by what the user last clicked; F2 saves with whatever
    ''' option is already checked.
    ''' </summary>
    Private Sub frm_cad_vendas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            ' MdiParent is set before Show so the form opens as a child window inside frm_menu.
            frm_cad_vendas_pesq.MdiParent = frm_menu
            frm_cad_vendas_pesq.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.F6 Then
            frm_pesq_produto.MdiParent = frm_menu
            frm_pesq_produto.Show()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.KeyCode = Keys.F10 Then
            opt_orcamento.Checked = True
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F11 Then
            opt_venda.Checked = True
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F7 Then
            frm_cad_cliente.MdiParent = frm_menu
            frm_cad_cliente.Show()
        ElseIf e.KeyCode = Keys.F8 Then
            Rotina_Desconto()
        End If

    End Sub

    ''' <summary>
    ''' Convert.ToChar(Keys.Enter) gives character 13, the carriage return that Enter produces in
    ''' KeyPress; marking it handled stops the default Enter behaviour, and the Tab that is sent
    ''' moves focus to the next control instead.
    ''' </summary>
    Private Sub frm_cad_vendas_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

    ''' <summary>
    ''' The loaders run before Rotina_Limpar and before the empresa settings are read, and each
    ''' resets the progress bar maximum to its own row count, so the bar restarts for every table.
    ''' </summary>
    Private Sub frm_cad_vendas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

        lbl_carregando.Visible = True
        lbl_carregando.Text = "Carregando clientes cadastrados. Aguarde!"
        Call Carregar_Cliente()

        lbl_carregando.Text = "Carregando centro de custo. Aguarde!"
        Call Carregar_Centro_Custo()
        lbl_carregando.Text = "Carregando forma de pagamento. Aguarde!"
        Call Carregar_Forma_Pagamento()
        lbl_carregando.Text = "Carregando condição de pagamento. Aguarde!"

        lbl_carregando.Text = "Carregando produtos. Aguarde!"
        Call Carregar_Produto()
        lbl_carregando.Text = "Carregando usuário. Aguarde!"
        Call Carregar_Usuario()

        Call carregar_financeira()

        lbl_carregando.Visible = False
        prg_carregando.Visible = False

        Call Rotina_Limpar()

        ' Column indexes 0 and 3 assume dbg_produto already has at least four columns at this
        ' point; a missing index raises ArgumentOutOfRangeException.
        dbg_produto.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        dbg_produto.Columns(0).Width = 50
        dbg_produto.Columns(3).Width = 472
        dbg_parcelamento.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        TB.MoveFirst()
        ' Up to TB.Close below, a missing or unreadable column is skipped and leaves its
        ' variable unchanged. MoveFirst above runs before this, so an empty empresa table still
        ' raises.
        On Error Resume Next
        If TB.Fields("mensagem_sistema").Value <> "" Then
            txt_mensagem.Text = TB.Fields("mensagem_sistema").Value
        End If
        ' Only the exact value "Sim" enables the financial index box; any other text disables it.
        If TB.Fields("alterar_coeficiente").Value = "Sim" Then
            txt_indice_financeiro.Enabled = True
        Else
            txt_indice_financeiro.Enabled = False
        End If

        ' An empty setting prompts the user and falls back to "Não", so the variable always holds
        ' some value after this block.
        If TB.Fields("mensagem_limite_cliente").Value <> "" Then
            vMensagem_Limite_Cliente = TB.Fields("mensagem_limite_cliente").Value
        Else
            MsgBox("Informe em Sobre/Empresa se quer que apareça a mensagem do limite do cliente.", MsgBoxStyle.Information, "Informação.")
            vMensagem_Limite_Cliente = "Não"
        End If

        vVerificar_Montagem = TB.Fields("verificar_montagem").Value
        vId_Atendimento_Na_Venda = TB.Fields("id_atendimento_na_venda").Value
        vObrigatorio_Dados_Cliente = TB.Fields("obrigatorio_dados_cliente").Value
        vAgendamento_Obrigatorio = TB.Fields("agendamento_obrigatorio").Value
        vModelo_Venda = TB.Fields("modelo_venda").Value
        vSolicitar_Medida = TB.Fields("solicitar_medida").Value
        vQtde_Dias_Entrega = TB.Fields("qtde_dias_entrega").Value
        vSomar_Dias_Uteis_Corridos = TB.Fields("dias_corridos_uteis_entrega").Value

        TB.Close()
        On Error GoTo 0

        ' The product grid is built and the delivery flags are normalised only after the empresa
        ' settings have been read into their variables.
        Call Carregar_Grid_Produtos()
        Call Verificar_Mercadoria_Entregue()

        ' Only the exact string "1" enables the project revision button.
        If vRevisao_Projeto_Acesso = "1" Then
            bt_revisao_projeto.Enabled = True
        Else
            bt_revisao_projeto.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' Every venda_b row whose flag is not 'Sim' is rewritten as 'Nao' on each form load, with
    ''' errors ignored. By SQL comparison rules a row holding 'X' becomes 'Nao', 'Sim' stays, and a
    ''' NULL flag is left NULL because NULL &lt;&gt; 'Sim' is not true.
    ''' </summary>
    Private Sub Verificar_Mercadoria_Entregue()

        On Error Resume Next
        sql = "update venda_b set mercadoria_entregue = 'Nao' where mercadoria_entregue <> 'Sim'"
        Conexao.Execute(sql)

    End Sub

    ''' <summary>
    ''' The blank first entry is added only when the table has rows, so an empty financeira table
    ''' leaves the combo with no items at all. No progress bar is used here.
    ''' </summary>
    Private Sub carregar_financeira()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from financeira order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            cmb_financeira.Items.Add("")
            TB.MoveFirst()
            While TB.EOF = False
                cmb_financeira.Items.Add(TB.Fields("nome").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()

    End Sub

    ''' <summary>
    ''' The client-side cursor makes RecordCount a real count, which sets the bar maximum. Only
    ''' clients with status "Ativo" are listed, but the bar steps for every row: with 10 clients of
    ''' which 3 are inactive, the combo gets the blank plus 7 names and the bar reaches 10.
    ''' </summary>
    Private Sub Carregar_Cliente()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            prg_carregando.Minimum = 0
            prg_carregando.Maximum = TB.RecordCount
            prg_carregando.Step = 1
            cmb_cliente.Items.Add("")
            TB.MoveFirst()
            While TB.EOF = False
                ' Once set, Resume Next stays in effect for the rest of this method, so a failing
                ' field read or even a failing TB.Close is skipped silently.
                On Error Resume Next
                If TB.Fields("status_cliente").Value = "Ativo" Then
                    cmb_cliente.Items.Add(TB.Fields("razao_social").Value)
                End If
                prg_carregando.PerformStep()
                Dim x As Integer
                x = prg_carregando.Value
                x.ToString()
                TB.MoveNext()
            End While
        End If
        TB.Close()

    End Sub
    ''' <summary>
    ''' There is no ORDER BY, so cost centres appear in whatever order the database returns them.
    ''' </summary>
    Private Sub Carregar_Centro_Custo()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from centro_custo", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            prg_carregando.Minimum = 0
            prg_carregando.Maximum = TB.RecordCount
            prg_carregando.Step = 1
            cmb_ccusto.Items.Add("")
            TB.MoveFirst()
            While TB.EOF = False
                cmb_ccusto.Items.Add(TB.Fields("descricao_ccusto").Value)
                prg_carregando.PerformStep()
                Dim x As Integer
                x = prg_carregando.Value
                x.ToString()
                TB.MoveNext()
            End While
        End If
        TB.Close()

    End Sub

    Private Sub Carregar_Forma_Pagamento()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from forma_pagamento", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            prg_carregando.Minimum = 0
            prg_carregando.Maximum = TB.RecordCount
            prg_carregando.Step = 1
            cmb_fp.Items.Add("")
            TB.MoveFirst()
            While TB.EOF = False
                cmb_fp.Items.Add(TB.Fields("descricao_fp").Value)
                prg_carregando.PerformStep()
                Dim x As Integer
                x = prg_carregando.Value
                x.ToString()
                TB.MoveNext()
            End While
        End If
        TB.Close()

    End Sub
    ''' <summary>
    ''' Lists the payment conditions whose nome matches the finance company chosen in
    ''' cmb_financeira. Items are appended without clearing cmb_cp, so each call adds to what the
    ''' combo already holds.
    ''' </summary>
    Private Sub Carregar_Condicao_Pagamento()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim cmdPesquisa As New ADODB.Command
        cmdPesquisa.ActiveConnection = Conexao
        cmdPesquisa.CommandText = "Select * from condicao_pagamento where nome = ?"
        ' The parameter size is at least 1 because an adVarChar input parameter needs a positive
        ' size; an empty selection gives size 1 and matches no row.
        cmdPesquisa.Parameters.Append(cmdPesquisa.CreateParameter("nome", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(cmb_financeira.Text)), cmb_financeira.Text))
        TB.Open(cmdPesquisa, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            prg_carregando.Minimum = 0
            prg_carregando.Maximum = TB.RecordCount
            prg_carregando.Step = 1
            cmb_cp.Items.Add("")
            TB.MoveFirst()
            While TB.EOF = False
                cmb_cp.Items.Add(TB.Fields("descricao_cp").Value)
                prg_carregando.PerformStep()
                Dim x As Integer
                x = prg_carregando.Value
                x.ToString()
                TB.MoveNext()
            End While
        End If
        TB.Close()

    End Sub

    Private Sub Carregar_Produto()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            prg_carregando.Minimum = 0
            prg_carregando.Maximum = TB.RecordCount
            prg_carregando.Step = 1
            cmb_produto.Items.Add("")
            TB.MoveFirst()
            While TB.EOF = False
                cmb_produto.Items.Add(TB.Fields("descricao").Value)
                prg_carregando.PerformStep()
                Dim x As Integer
                x = prg_carregando.Value
                x.ToString()
                TB.MoveNext()
            End While
        End If
        TB.Close()

    End Sub

    ''' <summary>
    ''' Only users whose cargo_ocupacao is "Vendedor" or "Gerente" are added. The blank first entry
    ''' goes only into cmb_usuario, not into the other three pickers.
    ''' </summary>
    Private Sub Carregar_Usuario()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            prg_carregando.Minimum = 0
            prg_carregando.Maximum = TB.RecordCount
            prg_carregando.Step = 1
            cmb_usuario.Items.Add("")
            TB.MoveFirst()
            While TB.EOF = False
                On Error Resume Next
                If TB.Fields("cargo_ocupacao").Value = "Vendedor" Or TB.Fields("cargo_ocupacao").Value = "Gerente" Then
                    cmb_usuario.Items.Add(TB.Fields("nome").Value)
                    cmb_usuario_2.Items.Add(TB.Fields("nome").Value)
                    cmb_usuario_3.Items.Add(TB.Fields("nome").Value)
                    cmb_captador.Items.Add(TB.Fields("nome").Value)
                End If
                prg_carregando.PerformStep()
                Dim x As Integer
                x = prg_carregando.Value
                x.ToString()
                TB.MoveNext()
            End While
        End If
        TB.Close()

    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Looks up the typed name, places its id_usuario in txt_usuario and then reserves a quote
    ''' number. An empty name shows an error every time focus leaves the combo.
    ''' </summary>
    Private Sub cmb_usuario_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_usuario.LostFocus

        On Error GoTo Erro

        If cmb_usuario.Text <> "" Then
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmdPesquisa As New ADODB.Command
            cmdPesquisa.ActiveConnection = Conexao
            cmdPesquisa.CommandText = "select * from usuario where nome = ?"
            cmdPesquisa.Parameters.Append(cmdPesquisa.CreateParameter("nome", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(cmb_usuario.Text)), cmb_usuario.Text))
            TBPesq.Open(cmdPesquisa, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                txt_usuario.Text = TBPesq.Fields("id_usuario").Value
                Call Definindo_Id_do_Orcamento()
            Else
                MsgBox("Usuário não encontrado.", MsgBoxStyle.Critical, "Erro.")
            End If
            TBPesq.Close()
        Else
            MsgBox("Obrigatório informar o código do usuário.", MsgBoxStyle.Critical, "Erro.")
        End If

        On Error GoTo 0
        Exit Sub

' A database error jumps here and only shows a message; TBPesq may be left open and txt_usuario
' keeps its earlier value.
Erro:

        MsgBox("Erro de pesquisa.", MsgBoxStyle.Critical, "Erro")

    End Sub

    ''' <summary>
    ''' Runs only when a user id is set and no quote number has been assigned yet, so a number is
    ''' reserved once per form until the id box is cleared.
    ''' </summary>
    Private Sub Definindo_Id_do_Orcamento()


        If txt_usuario.Text <> "" Then
            If txt_id_orcamento.Text = "" Then
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    If TB.Fields("prox_orcamento").Value <> "" Then
                        txt_id_orcamento.Text = TB.Fields("prox_orcamento").Value
                        ' PadLeft only adds zeros and never shortens: "57" becomes "000000057",
                        ' while a value already longer than nine characters stays as it is.
                        txt_id_orcamento.Text = txt_id_orcamento.Text.PadLeft(9, "0")
                    Else
                        MsgBox("Verifique cadastro de empresa. Falta o número do orçamento. Não será possível continuar com o orçamento/venda.", MsgBoxStyle.Critical, "Erro.")
                        ' With a blank counter the form closes before anything is written back, so
                        ' the empresa counter is left unchanged.
                        Me.Close()
                        TB.Close()
                        Exit Sub
                    End If
                    TB.Close()
                    ' The + binds tighter than &, so the padded text is converted to a number
                    ' before concatenation: "000000057" + 1 gives 58, and '58' is written back
                    ' without padding.
                    sql = "update empresa set prox_orcamento = '" & txt_id_orcamento.Text + 1 & "'"
                    Conexao.Execute(sql)
                Else
                    ' With no empresa row there is no counter to read, so the form closes without
                    ' assigning a number.
                    MsgBox("Erro no cadastro da empresa. Falta registro.", MsgBoxStyle.Critical, "Erro.")
                    Me.Close()
                End If
            End If
        End If

    End Sub

    Private Sub cmb_ccusto_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_ccusto.GotFocus

    End Sub

    ''' <summary>
    ''' Unlike the user combo, an empty cost centre is allowed and does nothing. A match stores
    ''' id_ccusto and moves on to the client combo, while no match shows an error and puts focus
    ''' back, so focus keeps returning here until a valid name is chosen or the text is cleared.
    ''' </summary>
    Private Sub cmb_ccusto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_ccusto.LostFocus

        On Error GoTo Erro

        If cmb_ccusto.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmdPesquisa As New ADODB.Command
            cmdPesquisa.ActiveConnection = Conexao
            cmdPesquisa.CommandText = "Select * from centro_custo where descricao_ccusto = ?"
            cmdPesquisa.Parameters.Append(cmdPesquisa.CreateParameter("descricao_ccusto", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(cmb_ccusto.Text)), cmb_ccusto.Text))
            TB.Open(cmdPesquisa, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_ccusto.Text = TB.Fields("id_ccusto").Value
                cmb_cliente.Focus()
            Else
                MsgBox("Centro de custo não cadastrado.", MsgBoxStyle.Critical, "Erro.")
                cmb_ccusto.Focus()
            End If
            TB.Close()
        End If

        On Error GoTo 0
        Exit Sub

Erro:
        MsgBox("Erro na pesquisa do registro.", MsgBoxStyle.Critical, "Erro.")

    End Sub



End Class
