' Handles the sale form's side steps: recording a lost sale, checking a customer reference against
' open service records, loading products and their price data, and resolving the payment method,
' finance company and payment condition. Each lookup reloads connection data through frm_acesso,
' opens a client-side ADODB recordset with the value passed as a ? parameter, then copies fields
' into controls or shared variables. The recordsets TB, TBPesq and TBPesq1 are shared by the
' routines, so each routine opens and closes its own. The routines also share the price and
' accounting variables. The payment chain runs from finance company to condition list, then to the
' chosen condition and the installment calculation.
Imports ADODB

Partial Public Class frm_cad_vender
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Marks an open or waiting service record as lost and logs a history entry. Both required
    ''' fields are checked first and each failure exits early with the form untouched. Once past
    ''' those checks, the form is cleared at the end whether the record was updated, not found or
    ''' the ID was blank.
    ''' </summary>
    Private Sub Rotina_Perda()

        If cmb_perdido.Text = "" Then
            MsgBox("Escolha uma opção para o não fechamento de venda.", MsgBoxStyle.Information, "Informação.")
            cmb_perdido.Focus()
            Exit Sub
        End If

        If TXT_PERDIDO.Text = "" Then
            MsgBox("Informe o motivo de fechamento.", MsgBoxStyle.Information, "Informação.")
            TXT_PERDIDO.Focus()
            Exit Sub
        End If

        frm_acesso.Carregar_Dados_Conexao()

        If TXT_ID_ATENDIMENTO.Text <> "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The trailing arguments 2 and 3 are adOpenDynamic and adLockOptimistic. The client
            ' cursor location makes RecordCount usable for the existence check below.
            TB.Open(Criar_Comando("Select * from atendimento where id_atendimento = ? and (status = 'Aberto' or status = 'Espera')", TXT_ID_ATENDIMENTO.Text), , 2, 3)
            If TB.RecordCount > 0 Then
                sql = "update atendimento set motivo_fechamento = ?, cmb_perdido = ?, status = 'Perdido' where id_atendimento = ?"
                ' Parameter values are passed in the order of the ? markers: reason, option, then
                ' ID.
                Criar_Comando(sql, TXT_PERDIDO.Text, cmb_perdido.Text, TXT_ID_ATENDIMENTO.Text).Execute()
                sql = "insert into historico_atendimento (id_atendimento,data_lancamento,comentario,id_usuario) values (?, ?, 'Venda perdida', ?)"
                ' The date is sent as "yyyy-MM-dd" text, for example "2024-03-05", and the acting
                ' user is the seller in TXT_ID_VENDEDOR.
                Criar_Comando(sql, TXT_ID_ATENDIMENTO.Text, Format(Now, "yyyy-MM-dd"), TXT_ID_VENDEDOR.Text).Execute()
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
            End If

            TB.Close()

        Else

            MsgBox("Informe um ID de atendimento Para pesquisa.", MsgBoxStyle.Information, "Informação.")
            TXT_ID_ATENDIMENTO.Focus()

        End If

        Limpar_Form()

    End Sub

    ''' <summary>
    ''' Resets every section of the form for a new sale through the Limpar_Dados_* helpers, then
    ''' clears the referral fields and both grids.
    ''' </summary>
    Private Sub Limpar_Form()

        Lbl_Nome_Do_Computador.Text = vNomeDoComputador

        Limpar_Dados_Cliente()
        Limpar_Dados_Atendimento()
        Limpar_Dados_Configuracao()
        Limpar_Dados_Parcelamento()
        Limpar_Dados_Produto()

        txt_idcod_indicador.Text = ""
        txt_idvenda_indicador.Text = ""
        cmb_nome_indicador.Text = ""

        txt_venda_relacionada.Text = ""

        DBG_PRODUTOS.Rows.Clear()
        DBG_VENCIMENTOS.Rows.Clear()

        ' Default schedule relative to today: measurement in 2 days, presentation in 9 and
        ' expected closing in 60.
        DT_DATA_MEDICAO.Value = Now.AddDays(2)
        DT_DATA_APRESENTACAO.Value = Now.AddDays(9)
        DT_DATA_FECHAMENTO.Value = Now.AddDays(60)

        ' When delivery dates are automatic ("Sim"), the user cannot edit the delivery date.
        If VData_Entrega_Automatica = "Sim" Then

            DT_ENTREGAR_EM.Enabled = False

        Else

            DT_ENTREGAR_EM.Enabled = True

        End If

        ' Save is re-enabled so the cleared form can take a new sale.
        BT_SALVAR.Enabled = True

    End Sub

    Private Sub TXT_REFERENCIA_LostFocus(sender As Object, e As EventArgs) Handles TXT_REFERENCIA.LostFocus

        consultar_referencia()

    End Sub

    ''' <summary>
    ''' Warns the seller when the typed reference (CPF, phone, mobile or e-mail) already belongs to
    ''' an open service record, and names that record's seller. It only warns and does not block the
    ''' sale.
    ''' </summary>
    Private Sub consultar_referencia()

        If TXT_REFERENCIA.Text = "" Then
            Exit Sub
        Else

            ' The address number counts toward the 8-character minimum but is not added to the
            ' reference. For example, "01234" with number "567" passes.
            If Len(TXT_REFERENCIA.Text & TXT_NUMERO_ENDERECO.Text) < 8 Then MsgBox("Quantidade de caracter inválido.", MsgBoxStyle.Information, "informação.") : TXT_REFERENCIA.Focus() : Exit Sub

            frm_acesso.Carregar_Dados_Conexao()

            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' AND binds tighter than OR, so status = 'Aberto' applies only to the last celular_01
            ' comparison. Rows of any status can match the other columns, which is why the loop
            ' below checks status on each row. The ten parameters are all the same reference text.
            TBPesq.Open(Criar_Comando("Select * from atendimento where cpf_cliente = ?" & _
                        " or telefone_01 = ? or telefone_02 = ?" & _
                        " or celular_01 = ? or celular_02 = ?" & _
                        " or telefone_01 = ? or telefone_02 = ?" & _
                        " or celular_02 = ? or e_mail = ?" & _
                        " or celular_01 = ? and status = 'Aberto'", _
                        TXT_REFERENCIA.Text, TXT_REFERENCIA.Text, TXT_REFERENCIA.Text, _
                        TXT_REFERENCIA.Text, TXT_REFERENCIA.Text, TXT_REFERENCIA.Text, _
                        TXT_REFERENCIA.Text, TXT_REFERENCIA.Text, TXT_REFERENCIA.Text, _
                        TXT_REFERENCIA.Text), , 2, 3)
            If TBPesq.RecordCount > 0 Then

                TBPesq.MoveFirst()

                Do While TBPesq.EOF = False

                    ' One message is shown for each open record found, so a reference with two
                    ' open records gives two messages.
                    If TBPesq.Fields("status").Value = "Aberto" Then

                        TBPesq1 = New ADODB.Recordset
                        TBPesq1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        ' Appending "" turns a null id_usuario into an empty string before it is
                        ' passed as a parameter.
                        TBPesq1.Open(Criar_Comando("Select * from usuario where id_usuario = ?", TBPesq.Fields("id_usuario").Value & ""), , 2, 3)
                        If TBPesq1.RecordCount > 0 Then MsgBox("Esta referência já possui atendimento em aberto com o vendedor de código: " & TBPesq1.Fields("nome").Value, MsgBoxStyle.Information, "Informação.")
                        TBPesq1.Close()

                    End If

                    TBPesq.MoveNext()

                Loop

            End If

            TBPesq.Close()

        End If

    End Sub

    Private Sub BT_ACOMPANHAMENTO_Click(sender As Object, e As EventArgs) Handles BT_ACOMPANHAMENTO.Click

        Rotina_Acompanhamento()

    End Sub

    ''' <summary>
    ''' Opens the service-history form as an MDI child for the current service ID. vPesquisa2 is set
    ''' before Show. The seller ID is filled in after Show and just before Pesquisar_Vendedor is
    ''' called explicitly.
    ''' </summary>
    Private Sub Rotina_Acompanhamento()

        frm_acesso.Carregar_Dados_Conexao()

        If TXT_ID_ATENDIMENTO.Text <> "" Then

            vPesquisa2 = TXT_ID_ATENDIMENTO.Text

            frm_pesq_hist_atendimento.MdiParent = frm_menu
            frm_pesq_hist_atendimento.Show()

            frm_pesq_hist_atendimento.TXT_ID_USUARIO.Text = TXT_ID_VENDEDOR.Text
            frm_pesq_hist_atendimento.Pesquisar_Vendedor()

        Else

            MsgBox("Id tem que ser preenchido para ser aberto o acompanhamento.", MsgBoxStyle.Information, "Informação")
            TXT_ID_ATENDIMENTO.Focus()
            Exit Sub

        End If

    End Sub

    ''' <summary>
    ''' Fills the product combo with active product descriptions in alphabetical order, with a blank
    ''' first entry. It uses Conexao as already loaded. When no active product exists, the combo
    ''' keeps its previous items.
    ''' </summary>
    Private Sub Carregar_Produto()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto where produto_ativo = 'Sim' order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then

            Me.CMB_NOME_PRODUTO.Items.Clear()

            Me.CMB_NOME_PRODUTO.Items.Add("")

            TB.MoveFirst()

            Do While TB.EOF = False

                Me.CMB_NOME_PRODUTO.Items.Add(TB.Fields("descricao").Value)

                TB.MoveNext()

            Loop

        End If

        TB.Close()

    End Sub

    ''' <summary>
    ''' Loads the chosen product's price data when the product combo loses focus. Matching is on the
    ''' exact description text.
    ''' </summary>
    Private Sub CMB_NOME_PRODUTO_LostFocus(sender As Object, e As EventArgs) Handles CMB_NOME_PRODUTO.LostFocus

        If CMB_NOME_PRODUTO.Text = "" Then Exit Sub

        frm_acesso.Carregar_Dados_Conexao()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from produto where descricao = ?", Me.CMB_NOME_PRODUTO.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then

            ' From here on, a field that fails to assign, such as a null column, is skipped and
            ' execution continues.
            On Error Resume Next

            TB.MoveFirst()

            ' The price factors are zeroed first, so a skipped field leaves 0. For example, a null
            ' mais_frete leaves xFrete = 0 instead of the previous product's value.
            xAliquota_ICMS = 0
            xFrete = 0
            xOutros = 0
            xMargem = 0

            Me.TXT_ID_PRODUTO.Text = TB.Fields("id_produto").Value
            Me.TXT_UM.Text = TB.Fields("unidade_medida").Value
            ' The quantity default uses a comma decimal, matching the "0,00" values used elsewhere
            ' on the form.
            Me.TXT_QUANTIDADE.Text = "1,00"
            Me.TXT_VALOR_UNITARIO.Text = Format(TB.Fields("valor_varejo").Value, "##0.00")

            vValor_Custo_Promob = TB.Fields("valor_base").Value
            xAliquota_ICMS = TB.Fields("mais_icms").Value
            xFrete = TB.Fields("mais_frete").Value
            xOutros = TB.Fields("mais_outros").Value
            xMargem = TB.Fields("perc_varejo").Value
            txt_id_familia.Text = TB.Fields("familia").Value
            vGarantia = TB.Fields("garantia").Value
            vProduto_Planejado = TB.Fields("produto_planejado").Value

            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPesq.Open(Criar_Comando("Select * from familia where id_familia = ?", txt_id_familia.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then

                TBPesq.MoveFirst()

                cmb_familia.Text = TBPesq.Fields("descricao_familia").Value

            End If

            ' For a made-to-measure product, the family is locked to the product's own. The choice
            ' dialog runs modally before the price variables are loaded below.
            If vProduto_Planejado = "Sim" Then

                cmb_familia.Enabled = False

                frm_vender_escolha.ShowDialog()

            Else

                cmb_familia.Enabled = True

            End If

            TBPesq.Close()

            Carregar_Variaveis_Para_Preco_Definido()

        End If

        TB.Close()

    End Sub

    ''' <summary>
    ''' Resolves the payment method's ID and its accounting data into shared variables.
    ''' </summary>
    Private Sub pesquisar_fp()

        ' These are cleared first, so a method that is not found, or a field that fails to read,
        ' leaves them blank rather than holding the previous method's values.
        vId_Historico_Conta = ""
        vDescricao_Historico = ""
        vD_C = ""
        vId_Conta_Contabil = ""
        vDescricao_Conta_Contabil = ""
        vLancar_Balancete = ""
        vTipo_Despesa = ""


        '*****FORMA DE PAGAMENTO *****

        On Error Resume Next

        If CMB_NOME_FORMA_PAGAMENTO.Text <> "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from forma_pagamento where descricao_fp = ?", Me.CMB_NOME_FORMA_PAGAMENTO.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then

                Me.TXT_ID_FORMA_PAGAMENTO.Text = TB.Fields("id_fp").Value
                vId_Historico_Conta = TB.Fields("id_historico_conta").Value
                vDescricao_Historico = TB.Fields("descricao_historico").Value
                vD_C = TB.Fields("d_c").Value
                vId_Conta_Contabil = TB.Fields("Id_Conta_Contabil").Value
                vDescricao_Conta_Contabil = TB.Fields("Descricao_Conta_Contabil").Value
                vLancar_Balancete = TB.Fields("Lancar_Balancete").Value
                vTipo_Despesa = TB.Fields("tipo_despesa").Value

            Else

                MsgBox("Forma de pagamento não encontrada.", MsgBoxStyle.Critical, "Erro.")
                CMB_NOME_FORMA_PAGAMENTO.Focus()

            End If

            TB.Close()

        End If

        On Error GoTo 0
        Exit Sub

    End Sub

    ''' <summary>
    ''' Looks up the finance company's code. The condition list is then reloaded even when the name
    ''' was not found, in which case TXT_ID_FINANCEIRA keeps its old value.
    ''' </summary>
    Private Sub CMB_NOME_FINANCEIRA_LostFocus(sender As Object, e As EventArgs) Handles CMB_NOME_FINANCEIRA.LostFocus

        frm_acesso.Carregar_Dados_Conexao()

        If CMB_NOME_FINANCEIRA.Text <> "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from financeira where nome = ?", Me.CMB_NOME_FINANCEIRA.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then

                TB.MoveFirst()

                TXT_ID_FINANCEIRA.Text = TB.Fields("codigo").Value

            End If

            TB.Close()

            Carregar_Condicao_Pagamento()

            ' Only the exact name "CARTAO DE CREDITO" locks the due-date grid.
            If CMB_NOME_FINANCEIRA.Text = "CARTAO DE CREDITO" Then : DBG_VENCIMENTOS.Enabled = False : Else : DBG_VENCIMENTOS.Enabled = True

            End If

        End If

    End Sub

    ''' <summary>
    ''' Lists the payment conditions whose nome equals the finance company's name. The list is
    ''' always cleared, but the blank first entry is added only when rows exist.
    ''' </summary>
    Private Sub Carregar_Condicao_Pagamento()

        CMB_NOME_CONDICAO_PAGAMENTO.Items.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from condicao_pagamento where nome = ?", CMB_NOME_FINANCEIRA.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then

            Me.CMB_NOME_CONDICAO_PAGAMENTO.Items.Add("")

            TB.MoveFirst()

            Do While TB.EOF = False

                Me.CMB_NOME_CONDICAO_PAGAMENTO.Items.Add(TB.Fields("descricao_cp").Value)

                TB.MoveNext()

            Loop

        End If

        TB.Close()

    End Sub

    ''' <summary>
    ''' Copies the selected condition's terms into the form, then sets which of down payment,
    ''' installment value and due day can be edited. Parcelamento is recalculated afterwards. A CInt
    ''' failure on non-numeric text jumps to the handler at 1. The guard checks the finance company,
    ''' but the lookup uses the condition's description.
    ''' </summary>
    Private Sub Pesquisar_Condicao_Pagamento()

        On Error GoTo 1

        If CMB_NOME_FINANCEIRA.Text <> "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from condicao_pagamento where descricao_cp = ?", Me.CMB_NOME_CONDICAO_PAGAMENTO.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then

                Me.TXT_ID_CONDICAO_PAGAMENTO.Text = TB.Fields("id_cp").Value
                Me.TXT_COEFICIENTE.Text = TB.Fields("coeficiente_cp").Value
                Me.TXT_QUANTIDADE_PARCELA.Text = TB.Fields("quantidade_parcela_cp").Value
                Me.TXT_INTERVALO.Text = TB.Fields("intervalo_cp").Value
                Me.TXT_PRIMEIRA_PARCELA.Text = TB.Fields("primeira_parcela_cp").Value

                ' "000001" is the cash condition: only a down payment is allowed.
                If TXT_ID_CONDICAO_PAGAMENTO.Text = "000001" Then 'VISTA

                    Me.TXT_VALOR_ENTRADA.Enabled = True
                    Me.TXT_VALOR_PARCELA.Enabled = False
                    Me.TXT_VALOR_PARCELA.Text = "0,00"

                    Me.TXT_DIA_VENCIMENTO.Enabled = False
                    Me.TXT_DIA_VENCIMENTO.Text = ""

                Else

                    ' With a first installment and a count above zero, payment is by installments
                    ' only and the down payment is locked at zero. With first installment 0 and a
                    ' count above zero, all three fields open but the down payment restarts at
                    ' "0,00". Any other combination leaves the fields as they were.
                    If CInt(TXT_PRIMEIRA_PARCELA.Text) > 0 And CInt(Me.TXT_QUANTIDADE_PARCELA.Text) > 0 Then

                        Me.TXT_DIA_VENCIMENTO.Enabled = True
                        Me.TXT_VALOR_PARCELA.Enabled = True
                        Me.TXT_VALOR_ENTRADA.Enabled = False
                        Me.TXT_VALOR_ENTRADA.Text = "0,00"

                    Else

                        If CInt(TXT_PRIMEIRA_PARCELA.Text) = 0 And CInt(Me.TXT_QUANTIDADE_PARCELA.Text) > 0 Then

                            Me.TXT_VALOR_ENTRADA.Text = "0,00"
                            Me.TXT_VALOR_PARCELA.Enabled = True
                            Me.TXT_VALOR_ENTRADA.Enabled = True
                            Me.TXT_DIA_VENCIMENTO.Enabled = True

                        End If

                    End If

                End If

                If TXT_ID_CONDICAO_PAGAMENTO.Text = "000001" Then
                    Me.TXT_VALOR_FINANCIAR.Text = "0,00"
                End If

                ' Both sides are coerced from text to numbers. For example, a down payment
                ' "150,00" with first installment "0" is reset to "0,00".
                If Me.TXT_VALOR_ENTRADA.Text > 0 And TXT_PRIMEIRA_PARCELA.Text = 0 Then Me.TXT_VALOR_ENTRADA.Text = "0,00"

                ' Runs after the field states and values are set, so the calculation sees the
                ' final entry, count and interval.
                Calcular_Parcelamento()

            Else

                MsgBox("Condição de pagamento não encontrada.", MsgBoxStyle.Critical, "Erro")

            End If

            TB.Close()

        End If

        On Error GoTo 0
        Exit Sub
1:
        ' Closes the shared recordset only if it was opened before the error, so the next routine
        ' can reuse TB.
        If TB IsNot Nothing AndAlso TB.State <> ADODB.ObjectStateEnum.adStateClosed Then TB.Close()
        MsgBox("Erro na pesquisa do registro.", MsgBoxStyle.Critical, "Erro")

    End Sub

End Class
