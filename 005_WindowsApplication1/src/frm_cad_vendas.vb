' Implements the sales and quote entry form. On load it fills the client, cost-centre,
' payment-form, product, user and finance-company combo boxes from the database. It then reads the
' first row of the empresa table into shared settings variables. Each loader reuses the shared
' recordset TB, opening it and closing it at the end, so loaders run one after another and none
' may start while another holds TB open. Parameterised queries go through Criar_Comando, which
' binds values in order to the ? placeholders, and function keys dispatch to the save, clear,
' search and discount routines.
Option Explicit On

Imports ADODB
Partial Public Class frm_cad_vendas
    Inherits System.Windows.Forms.Form

    Public WithEvents GroupBox3 As GroupBox
    Public WithEvents GroupBox1 As GroupBox

    ''' <summary>
    ''' Keyboard shortcuts for the whole form: F2 saves as currently set, and F10 and F11 first
    ''' select quote or sale and then save. F3, F6 and F7 open search or registration windows as
    ''' children of the frm_menu MDI parent, F5 clears, F8 runs Rotina_Desconto and Esc closes.
    ''' </summary>
    Private Sub frm_cad_vendas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            ' Set before Show, so the value is already in place when the search form opens.
            vNome_Formulario = "frm_cad_vendas"
            frm_cad_vendas_pesq.MdiParent = frm_menu
            frm_cad_vendas_pesq.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.F6 Then
            frm_pesq_produto.MdiParent = frm_menu
            frm_pesq_produto.Show()
        ElseIf e.KeyCode = Keys.Escape Then
            Close()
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

    Private Sub frm_cad_vendas_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is swallowed and replaced by a Tab keystroke, so pressing Enter moves focus to the
        ' next control in tab order instead of reaching the focused control.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_vendas_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' The label and progress bar stay visible while the loaders run. Each loader resets the
        ' bar's range to its own row count, so the bar restarts for each list.
        lbl_carregando.Visible = True

        lbl_carregando.Text = "Carregando clientes cadastrados. Aguarde!"
        Carregar_Cliente()

        lbl_carregando.Text = "Carregando centro de custo. Aguarde!"
        Carregar_Centro_Custo()

        lbl_carregando.Text = "Carregando forma de pagamento. Aguarde!"
        Carregar_Forma_Pagamento()

        lbl_carregando.Text = "Carregando condição de pagamento. Aguarde!"

        lbl_carregando.Text = "Carregando produtos. Aguarde!"
        Carregar_Produto()

        lbl_carregando.Text = "Carregando usuário. Aguarde!"
        Carregar_Usuario()

        carregar_financeira()

        lbl_carregando.Visible = False
        prg_carregando.Visible = False

        Rotina_Limpar()

        dbg_produto.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        ' Column indexes 0 and 3 must already exist in the grid, or these assignments throw.
        dbg_produto.Columns(0).Width = 50
        dbg_produto.Columns(3).Width = 472

        dbg_parcelamento.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow

        ' Only the first row of empresa is read, and its settings are copied into shared variables
        ' such as vVerificar_Montagem and vModelo_Venda.
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        TB.MoveFirst()

        '-------------------- carregar a mensagem do sistema ------------------
        On Error Resume Next
        ' Under On Error Resume Next a failing field read, such as a missing column, is skipped
        ' and execution goes on with the following statement. A variable whose read fails keeps
        ' whatever value it had before.
        If Not TB.Fields("mensagem_sistema").Value = "" Then
            txt_mensagem.Text = TB.Fields("mensagem_sistema").Value
        End If


        '--------------------- carregar o cadastro para saber se pode ou não alterar o coeficiente financeiro -------------
        If TB.Fields("alterar_coeficiente").Value = "Sim" Then
            txt_indice_financeiro.Enabled = True
        Else
            txt_indice_financeiro.Enabled = False
        End If

        ' An empty limit-message setting falls back to "Não" after telling the user to configure
        ' it in Sobre/Empresa.
        If Not TB.Fields("mensagem_limite_cliente").Value = "" Then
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
        ' Restores normal error handling, so errors in the following calls are raised again.
        On Error GoTo 0

        Carregar_Grid_Produtos()
        Verificar_Mercadoria_Entregue()

        If vRevisao_Projeto_Acesso = "1" Then
            bt_revisao_projeto.Enabled = True
        Else
            bt_revisao_projeto.Enabled = False
        End If

    End Sub

    Private Sub Verificar_Mercadoria_Entregue()
        On Error Resume Next
        ' Normalises the delivery flag on venda_b: any value other than 'Sim' becomes 'Nao'. Rows
        ' whose column is NULL are not matched by <> and stay NULL, and errors are ignored.
        sql = "update venda_b set mercadoria_entregue = 'Nao' where mercadoria_entregue <> 'Sim'"
        Conexao.Execute(sql)
    End Sub

    ''' <summary>
    ''' Builds a command on the shared Conexao whose ? placeholders are filled in order by valores,
    ''' each as an input wide-string parameter. The size is the value's length but at least 1, so
    ''' "Ana" gives size 3 and an unselected combo's "" still gets size 1.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Adds a leading blank entry and then each finance-company name alphabetically. When the table
    ''' is empty the combo gets no items at all, not even the blank.
    ''' </summary>
    Private Sub carregar_financeira()

        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from financeira order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            cmb_financeira.Items.Add("")
            TB.MoveFirst()
            While Not TB.EOF
                cmb_financeira.Items.Add(TB.Fields("nome").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()

    End Sub


    ''' <summary>
    ''' Only clients whose status_cliente is "Ativo" are listed, but the bar steps for every row.
    ''' With 10 rows of which 7 are active, the bar still reaches its maximum of 10.
    ''' </summary>
    Private Sub Carregar_Cliente()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            prg_carregando.Minimum = 0
            prg_carregando.Maximum = TB.RecordCount
            prg_carregando.Step = 1

            cmb_cliente.Items.Add("")

            TB.MoveFirst()
            While Not TB.EOF

                ' From here errors no longer stop the loop; each failing statement is skipped and
                ' execution continues with the next one.
                On Error Resume Next
                If TB.Fields("status_cliente").Value = "Ativo" Then
                    cmb_cliente.Items.Add(TB.Fields("razao_social").Value)
                End If
                prg_carregando.PerformStep()
                prg_carregando.Value.ToString()
                TB.MoveNext()
            End While
        End If
        TB.Close()

    End Sub

    ''' <summary>
    ''' Lists every cost centre in whatever order the database returns, since the query has no ORDER
    ''' BY.
    ''' </summary>
    Private Sub Carregar_Centro_Custo()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from centro_custo", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            prg_carregando.Minimum = 0
            prg_carregando.Maximum = TB.RecordCount
            prg_carregando.Step = 1

            cmb_ccusto.Items.Add("")

            TB.MoveFirst()
            While Not TB.EOF
                cmb_ccusto.Items.Add(TB.Fields("descricao_ccusto").Value)
                prg_carregando.PerformStep()
                prg_carregando.Value.ToString()
                TB.MoveNext()
            End While
        End If
        TB.Close()

    End Sub

    ''' <summary>
    ''' Same pattern as the cost-centre loader: a blank first entry, then each descricao_fp,
    ''' unordered.
    ''' </summary>
    Private Sub Carregar_Forma_Pagamento()

        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from forma_pagamento", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            prg_carregando.Minimum = 0
            prg_carregando.Maximum = TB.RecordCount
            prg_carregando.Step = 1

            cmb_fp.Items.Add("")

            TB.MoveFirst()
            While Not TB.EOF
                cmb_fp.Items.Add(TB.Fields("descricao_fp").Value)
                prg_carregando.PerformStep()
                prg_carregando.Value.ToString()
                TB.MoveNext()
            End While
        End If
        TB.Close()

    End Sub

    ''' <summary>
    ''' Restricts payment conditions to those whose nome equals the finance company chosen in
    ''' cmb_financeira. Items are appended to cmb_cp without clearing it, so a second call keeps the
    ''' earlier entries.
    ''' </summary>
    Private Sub Carregar_Condicao_Pagamento()

        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from condicao_pagamento where nome = ?", cmb_financeira.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            prg_carregando.Minimum = 0
            prg_carregando.Maximum = TB.RecordCount
            prg_carregando.Step = 1

            cmb_cp.Items.Add("")

            TB.MoveFirst()
            While Not TB.EOF
                cmb_cp.Items.Add(TB.Fields("descricao_cp").Value)
                prg_carregando.PerformStep()
                prg_carregando.Value.ToString()
                TB.MoveNext()
            End While
        End If
        TB.Close()

    End Sub

    ''' <summary>
    ''' A quote number is assigned only when a company is chosen in frm_menu and txt_id_orcamento is
    ''' still empty, so calling this again for the same quote changes nothing.
    ''' </summary>
    Private Sub Rotina_Gerar_Numero_Orcamento()
        If Not frm_menu.TXT_ID_EMPRESA.Text = "" Then
            If txt_id_orcamento.Text = "" Then
                TB = New ADODB.Recordset
                TB.CursorLocation = CursorLocationEnum.adUseClient
                TB.Open(Criar_Comando("Select * from empresa where id_empresa = ?", frm_menu.TXT_ID_EMPRESA.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    If Not TB.Fields("prox_orcamento").Value = "" Then
                        txt_id_orcamento.Text = TB.Fields("prox_orcamento").Value
                        ' Zero-padded to nine digits, so a prox_orcamento of 42 becomes
                        ' "000000042".
                        txt_id_orcamento.Text = txt_id_orcamento.Text.PadLeft(9, "0")
                    Else
                        MsgBox("Verifique o cadastro da empresa. Falta o número do orçamento. Não será possível continuar com o orçamento.", MsgBoxStyle.Critical, "Erro.")
                    End If
                    TB.Close()

                    ' An empty text here means the company row had no next number, so the counter
                    ' is left untouched.
                    If txt_id_orcamento.Text <> "" Then
                        sql = "update empresa set prox_orcamento = ? where id_empresa = ?"
                        ' The padded text plus 1 is evaluated numerically, so "000000042" stores
                        ' "43", unpadded, as the next number.
                        Criar_Comando(sql, CStr(txt_id_orcamento.Text + 1), frm_menu.TXT_ID_EMPRESA.Text).Execute()
                    End If
                Else
                    ' No matching company: nothing is assigned and the recordset is still closed.
                    TB.Close()
                End If
            End If
        Else
            MsgBox("Informe a empresa onde será cadastrado o orçamento.", MsgBoxStyle.Information, "Informação.")
            frm_menu.CMB_RAZAO_EMPRESA.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Product descriptions are listed alphabetically after a blank first entry.
    ''' </summary>
    Private Sub Carregar_Produto()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            prg_carregando.Minimum = 0
            prg_carregando.Maximum = TB.RecordCount
            prg_carregando.Step = 1

            cmb_produto.Items.Add("")

            TB.MoveFirst()
            While Not TB.EOF
                cmb_produto.Items.Add(TB.Fields("descricao").Value)
                prg_carregando.PerformStep()
                prg_carregando.Value.ToString()
                TB.MoveNext()
            End While
        End If
        TB.Close()

    End Sub

    ''' <summary>
    ''' Only users whose cargo_ocupacao is Vendedor or Gerente are offered. The same name list goes
    ''' into all four seller and captador combos.
    ''' </summary>
    Private Sub Carregar_Usuario()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            prg_carregando.Minimum = 0
            prg_carregando.Maximum = TB.RecordCount
            prg_carregando.Step = 1

            cmb_usuario.Items.Add("")

            TB.MoveFirst()
            While Not TB.EOF

                On Error Resume Next
                If TB.Fields("cargo_ocupacao").Value = "Vendedor" Or TB.Fields("cargo_ocupacao").Value = "Gerente" Then
                    cmb_usuario.Items.Add(TB.Fields("nome").Value)
                    cmb_usuario_2.Items.Add(TB.Fields("nome").Value)
                    cmb_usuario_3.Items.Add(TB.Fields("nome").Value)
                    cmb_captador.Items.Add(TB.Fields("nome").Value)
                End If
                prg_carregando.PerformStep()
                prg_carregando.Value.ToString()
                TB.MoveNext()
            End While
        End If
        TB.Close()

    End Sub

    Private Sub bt_sair_Click(sender As System.Object, e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub cmb_usuario_LostFocus(sender As Object, e As EventArgs) Handles cmb_usuario.LostFocus
        ' Any runtime error in the lookup jumps to Erro_Cod_usuario, which shows a generic search
        ' error.
        On Error GoTo Erro_Cod_usuario

        ' An empty name warns on every exit from the combo. A name found in usuario puts its
        ' id_usuario into txt_usuario before Definindo_Id_do_Orcamento runs.
        If cmb_usuario.Text <> "" Then

            TBPesq = New Recordset
            TBPesq.CursorLocation = CursorLocationEnum.adUseClient
            TBPesq.Open(Criar_Comando("select * from usuario where nome = ?", cmb_usuario.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                txt_usuario.Text = TBPesq.Fields("id_usuario").Value

                Definindo_Id_do_Orcamento()

            Else
                MsgBox("Usuário não encontrado.", MsgBoxStyle.Critical, "Erro.")
            End If

            TBPesq.Close()

        Else
            MsgBox("Obrigatório informar o código do usuário.", MsgBoxStyle.Critical, "Erro.")
        End If


        On Error GoTo 0
        ' Exit Sub keeps the normal path from falling into the error handler below.
        Exit Sub

Erro_Cod_usuario:

        MsgBox("Erro de pesquisa.", MsgBoxStyle.Critical, "Erro")
    End Sub

End Class
