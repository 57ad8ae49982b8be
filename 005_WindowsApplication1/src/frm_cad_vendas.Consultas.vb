' Handles the lookups behind the sales/quote entry form: when a combo box loses focus, the code
' runs a one-parameter query through Comando_Pesquisa on the shared Conexao and copies the
' matching row into text boxes and class-level variables. Every lookup reuses the single
' class-level recordset TB, so each handler opens it, reads it and closes it before the next one
' can use it. Atualizar_Form_Produto reads whatever row TB currently holds, so it only works while
' cmb_produto_LostFocus has TB open. The Limpar_* routines reset groups of fields to empty or zero
' strings. The quantity and unit-price boxes filter keystrokes and recompute the item total when
' they lose focus.
Imports System.Data.SqlClient
Imports VB = Microsoft.VisualBasic
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports ADODB
Imports System.Drawing.Printing
Partial Public Class frm_cad_vendas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a text command on Conexao with a single input varchar parameter bound to the one "?"
    ''' placeholder in vComando. The parameter size is the value's length but never below 1, so
    ''' "ABC" gets size 3 and an empty value still gets size 1.
    ''' </summary>
    Private Function Comando_Pesquisa(ByVal vComando As String, ByVal vValor As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = vComando
        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        cmd.Parameters.Append(cmd.CreateParameter("valor", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(vValor), 1), vValor))
        Return cmd
    End Function

    ''' <summary>
    ''' Runs only when a user is set and no quote id is shown yet. It takes prox_orcamento from the
    ''' first empresa row, pads it to nine digits and stores the next number back. For example, a
    ''' stored "42" shows as "000000042", and the update writes "43", because adding 1 to the padded
    ''' text gives the number 43, unpadded.
    ''' </summary>
    Private Sub Definindo_Id_do_Orcamento()
        If Not txt_usuario.Text = "" Then
            If txt_id_orcamento.Text = "" Then
                TB = New ADODB.Recordset
                With TB
                    .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    .Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                End With
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    ' An empty next-number field means no quote id can be issued, so the user is
                    ' warned and the form closes.
                    If TB.Fields!prox_orcamento.Value <> "" Then
                        txt_id_orcamento.Text = TB.Fields!prox_orcamento.Value
                        txt_id_orcamento.Text = txt_id_orcamento.Text.PadLeft(9, "0")
                    Else
                        MsgBox("Verifique cadastro de empresa. Falta o número do orçamento. Não será possível continuar com o orçamento/venda.", MsgBoxStyle.Critical, "Erro.")
                        Me.Close()
                        TB.Close()
                        Exit Sub
                    End If
                    TB.Close()
                    'Atualizar o id do prox orcamento
                    sql = "update empresa set prox_orcamento = '" & CStr(txt_id_orcamento.Text + 1) & "'"
                    Conexao.Execute(sql)
                Else
                    MsgBox("Erro no cadastro da empresa. Falta registro.", MsgBoxStyle.Critical, "Erro.")
                    Me.Close()
                End If
            End If
        End If
    End Sub

    Private Sub cmb_ccusto_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_ccusto.GotFocus

    End Sub

    ''' <summary>
    ''' Looks up the cost centre by its description. A match stores its id in txt_ccusto and moves
    ''' focus on to the client combo. No match returns focus to the cost-centre combo so the user
    ''' must correct it.
    ''' </summary>
    Private Sub cmb_ccusto_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_ccusto.LostFocus
        On Error GoTo Erro_Pesquisar_ccusto
        If cmb_ccusto.Text = "" Then
            Exit Sub
        End If
        TB = New ADODB.Recordset
        With TB
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(Comando_Pesquisa("Select * from centro_custo where descricao_ccusto = ?", cmb_ccusto.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End With
        If TB.RecordCount = 0 Then
            MsgBox("Centro de custo não cadastrado.", vbCritical, "Erro.")
            cmb_ccusto.Focus()
            TB.Close()
            Exit Sub
        Else
            txt_ccusto.Text = TB.Fields!id_ccusto.Value
            cmb_cliente.Focus()
        End If
        TB.Close()
        On Error GoTo 0
        Exit Sub
Erro_Pesquisar_ccusto:
        MsgBox("Erro na pesquisa do registro.", MsgBoxStyle.Critical, "Erro.")

    End Sub

    Private Sub cmb_fp_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_fp.GotFocus
        ' Alt+Down opens the combo's drop-down list as soon as it gets focus.
        SendKeys.Send("%{DOWN}")
    End Sub

    Private Sub cmb_fp_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_fp.LostFocus
        pesquisar_fp()
    End Sub

    ''' <summary>
    ''' Clears every value taken from a payment method first, so an empty or failed lookup leaves
    ''' nothing from the previously chosen method.
    ''' </summary>
    Private Sub pesquisar_fp()
        vId_Historico_Conta = ""
        vDescricao_Historico = ""
        vD_C = ""
        vId_Conta_Contabil = ""
        vDescricao_Conta_Contabil = ""
        vLancar_Balancete = ""
        vTipo_Despesa = ""
        txt_id_fp.Text = ""
        lbl_lancar_financeiro.Text = ""
        On Error Resume Next
        If cmb_fp.Text = "" Then
            Exit Sub
        End If
        TB = New ADODB.Recordset
        With TB
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(Comando_Pesquisa("Select * from forma_pagamento where descricao_fp = ?", cmb_fp.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End With
        ' Err is tested only right after the query opens. Later failed assignments under Resume
        ' Next are skipped silently and the rest still run.
        If Err.Number <> 0 Then
            GoTo Erro_Pesquisar_fp
        End If
        If TB.RecordCount > 0 Then
            txt_id_fp.Text = TB.Fields!id_fp.Value
            lbl_lancar_financeiro.Text = TB.Fields!movimenta_financeiro.Value
            ' The accounting fields go into class-level variables so they outlive the recordset
            ' that is closed below.
            vId_Historico_Conta = TB.Fields!id_historico_conta.Value
            vDescricao_Historico = TB.Fields!descricao_historico.Value
            vD_C = TB.Fields!d_c.Value
            vId_Conta_Contabil = TB.Fields!Id_Conta_Contabil.Value
            vDescricao_Conta_Contabil = TB.Fields!Descricao_Conta_Contabil.Value
            vLancar_Balancete = TB.Fields!Lancar_Balancete.Value
            vTipo_Despesa = TB.Fields!tipo_despesa.Value
        Else
            MsgBox("Forma de pagamento não encontrada.", vbCritical, "Erro.")
            cmb_fp.Focus()
            TB.Close()
            Exit Sub
        End If
        TB.Close()
        On Error GoTo 0
        Exit Sub
Erro_Pesquisar_fp:
        MsgBox("Erro na pesquisa do registro.", MsgBoxStyle.Critical, "Erro.")
    End Sub

    Private Sub cmb_cp_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_cp.GotFocus
        SendKeys.Send("%{DOWN}")
    End Sub

    ''' <summary>
    ''' Loads the payment condition's coefficient, instalment count, interval and first-instalment
    ''' value, then decides which of the entry, instalment and day fields the user may edit.
    ''' </summary>
    Private Sub cmb_cp_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_cp.LostFocus
        On Error GoTo Erro_Pesquisar_cp
        If cmb_cp.Text = "" Then
            Exit Sub
        End If
        TB = New ADODB.Recordset
        With TB
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(Comando_Pesquisa("Select * from condicao_pagamento where descricao_cp = ?", cmb_cp.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End With
        If TB.RecordCount > 0 Then
            txt_id_cp.Text = TB.Fields!id_cp.Value
            txt_indice_financeiro.Text = TB.Fields!coeficiente_cp.Value
            txt_quantidade_parcela.Text = TB.Fields!quantidade_parcela_cp.Value
            txt_intervalo_cp.Text = TB.Fields!intervalo_cp.Value
            txt_primeira_parcela.Text = TB.Fields!primeira_parcela_cp.Value
            ' A condition id of exactly "000001" allows only an entry value: the instalment value
            ' is zeroed and disabled and the day is cleared.
            If txt_id_cp.Text = "000001" Then
                txt_valor_entrada.Enabled = True
                txt_valor_parcela.Enabled = False
                txt_valor_parcela.Text = "0,00"
                txt_dia.Enabled = False
                txt_dia.Text = ""
            Else
                ' These comparisons convert the text boxes to numbers at run time. A first
                ' instalment above 0 with a count above 0 allows only instalments. A first
                ' instalment of 0 with a count above 0 enables both but resets the entry. Any
                ' other combination leaves the enabled states as they were.
                If txt_primeira_parcela.Text > 0 And txt_quantidade_parcela.Text > 0 Then
                    txt_dia.Enabled = True
                    txt_valor_parcela.Enabled = True
                    txt_valor_entrada.Enabled = False
                    txt_valor_entrada.Text = "0,00"
                ElseIf txt_primeira_parcela.Text = 0 And txt_quantidade_parcela.Text > 0 Then
                    txt_valor_entrada.Text = "0,00"
                    txt_valor_parcela.Enabled = True
                    txt_valor_entrada.Enabled = True
                    txt_dia.Enabled = True
                End If
            End If
            If txt_id_cp.Text = "000001" Then
                txt_valor_financiar.Text = "0,00"
            End If
            ' An entry value is kept only when the first instalment is not zero.
            If txt_valor_entrada.Text > 0 And txt_primeira_parcela.Text = 0 Then
                txt_valor_entrada.Text = "0,00"
            End If
            ' Called after all condition fields are set, so the instalment calculation uses the
            ' new values.
            Calcular_Parcelamento()
        Else
            MsgBox("Condição de pagamento não encontrada.", vbCritical, "Erro")
        End If
        TB.Close()
        On Error GoTo 0
        Exit Sub
Erro_Pesquisar_cp:
        MsgBox("Erro na pesquisa do registro.", MsgBoxStyle.Critical, "Erro")

    End Sub

    Private Sub cmb_cliente_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_cliente.GotFocus
        SendKeys.Send("%{DOWN}")
    End Sub

    ''' <summary>
    ''' Runs two lookups in sequence on TB: first the client by company name to fill the contact
    ''' fields, then a check for open credits under the resulting client id.
    ''' </summary>
    Private Sub cmb_cliente_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_cliente.LostFocus
        On Error GoTo Erro_Pesquisar_cliente

        If cmb_cliente.Text = "" Then
            Exit Sub
        End If

        'Pesquisar se tem algum crédito pendente do cliente
        TB = New ADODB.Recordset
        With TB
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(Comando_Pesquisa("Select * from cliente where razao_social = ?", cmb_cliente.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End With

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            txt_cliente.Text = TB.Fields!id_cliente.Value
            txt_endereco_cliente.Text = TB.Fields!endereco.Value & ", " & TB.Fields!numero.Value
            ' Appending "" turns a null field into an empty string, so the text box assignment
            ' does not fail.
            txt_bairro_cliente.Text = TB.Fields!bairro.Value & ""
            txt_cidade_cliente.Text = TB.Fields!cidade.Value & ""
            txt_uf_cliente.Text = TB.Fields!uf.Value & ""
            txt_telefone_cliente.Text = TB.Fields!telefone_1.Value & ""
            txt_celular_cliente.Text = TB.Fields!celular.Value & ""
            txt_cpf_cliente.Text = TB.Fields!cnpj.Value & ""
            txt_rg_cliente.Text = TB.Fields!ie_rg.Value & ""
            ' The credit limit is shown with two decimals in the current culture's format.
            txt_limite_cliente.Text = Format(TB.Fields!limite_cobranca.Value, "####0.00")
            txt_endereco_entrega.Text = TB.Fields!endereco_entrega.Value & ""
            txt_id_condominio.Text = TB.Fields!ind_codigo.Value & ""
            txt_nome_condominio.Text = TB.Fields!nome_condominio.Value & ""
        Else
            ' With no match the client id is emptied, so the credit check below runs with an empty
            ' id.
            txt_cliente.Text = ""
            txt_endereco_entrega.Text = ""
            Limpar_Dados_Cliente()
        End If
        TB.Close()

        TB = New ADODB.Recordset
        With TB
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Looks for open receivable entries of type 'CRE' for this client. A match only shows
            ' an informational message and does not block the sale.
            .Open(Comando_Pesquisa("select * from ct_rec where id_parcela = 'CRE' AND ID_CLIENTE = ? and status = 'Aberto'", txt_cliente.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End With
        If TB.RecordCount > 0 Then
            MsgBox("Este cliente possui crédito no contas a receber.", vbInformation, "Informação de crédito.")
        End If
        TB.Close()

        On Error GoTo 0
        Exit Sub
Erro_Pesquisar_cliente:
        MsgBox("Erro na pesquisa do registro.", MsgBoxStyle.Critical, "Erro.")
        ' Closes TB if the error left it open, so the next lookup can reuse it.
        If TB.State = ADODB.ObjectStateEnum.adStateOpen Then TB.Close()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        grp_cliente.Visible = False
    End Sub

    ''' <summary>
    ''' Loads the architect id before showing the client-details panel at a fixed position.
    ''' </summary>
    Private Sub bt_ver_dados_cliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_ver_dados_cliente.Click
        Carregar_ID_Arquiteto()
        grp_cliente.Visible = True
        grp_cliente.Location = New Point(180, 67)
    End Sub

    ''' <summary>
    ''' Matches atendimento by the client name text, not by id, and uses the first row returned.
    ''' When nothing matches, txt_id_arquiteto keeps its previous value.
    ''' </summary>
    Private Sub Carregar_ID_Arquiteto()

        TB = New ADODB.Recordset
        With TB
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(Comando_Pesquisa("select id_arquiteto from atendimento where nome_cliente = ?", cmb_cliente.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End With

        If TB.RecordCount > 0 Then
            txt_id_arquiteto.Text = TB.Fields!id_arquiteto.Value
        End If

        TB.Close()

    End Sub

    ''' <summary>
    ''' Resets the whole order header, payment and totals. Money fields become "0,00" and counts
    ''' become "0" rather than empty, so later numeric conversions of them do not fail on an empty
    ''' string.
    ''' </summary>
    Private Sub Limpar_Dados_Pedido()
        cmb_usuario.Text = ""
        txt_usuario.Text = ""
        txt_usuario_2.Text = ""
        txt_usuario_3.Text = ""
        txt_captador.Text = ""
        cmb_usuario_2.Text = ""
        cmb_usuario_3.Text = ""
        cmb_captador.Text = ""
        txt_id_orcamento.Text = ""
        txt_id_venda.Text = ""
        cmb_ccusto.Text = ""
        txt_ccusto.Text = ""
        txt_cliente.Text = ""
        cmb_cliente.Text = ""
        txt_id_fp.Text = ""
        cmb_fp.Text = ""
        vId_Historico_Conta = ""
        vDescricao_Historico = ""
        vD_C = ""
        vId_Conta_Contabil = ""
        vDescricao_Conta_Contabil = ""
        vLancar_Balancete = ""
        lbl_lancar_financeiro.Text = ""
        vTipo_Despesa = ""
        txt_id_cp.Text = ""
        cmb_cp.Text = ""
        txt_atendimento.Text = ""
        txt_sub_total.Text = "0,00"
        txt_desconto.Text = "0,00"
        txt_total.Text = "0,00"
        txt_mensagem.Text = ""
        txt_valor_entrada.Text = "0,00"
        txt_valor_financiar.Text = "0,00"
        txt_indice_financeiro.Text = "0,00"
        txt_valor_parcela.Text = "0,00"
        txt_valor_final_financiado.Text = "0,00"
        txt_intervalo_cp.Text = "0"
        txt_quantidade_parcela.Text = "0"
        txt_primeira_parcela.Text = "0"
        txt_observacao.Text = ""
        txt_endereco_entrega.Text = ""
        txt_id_arquiteto.Text = ""

    End Sub

    ''' <summary>
    ''' Clears only the displayed contact details. The client id and delivery address are cleared by
    ''' the caller when needed.
    ''' </summary>
    Private Sub Limpar_Dados_Cliente()
        txt_endereco_cliente.Text = ""
        txt_bairro_cliente.Text = ""
        txt_cidade_cliente.Text = ""
        txt_uf_cliente.Text = ""
        txt_telefone_cliente.Text = ""
        txt_celular_cliente.Text = ""
        txt_cpf_cliente.Text = ""
        txt_rg_cliente.Text = ""
        txt_limite_cliente.Text = ""
        txt_id_condominio.Text = ""
        txt_nome_condominio.Text = ""
    End Sub

    Private Sub Limpar_Dados_Produto()
        txt_id_interno.Text = ""
        txt_id_produto.Text = ""
        txt_codigo_barras.Text = ""
        cmb_produto.Text = ""
        txt_quantidade.Text = ""
        txt_valor_unitario.Text = ""
        txt_valor_total_produto.Text = ""
        txt_descricao_produto.Text = ""
        txt_um.Text = ""
        txt_valor_fixo.Text = "0,00"
        txt_valor_custo.Text = "0,00"
        txt_margem_atacado.Text = "0,00"
        txt_margem_varejo.Text = "0,00"
        txt_peso_unitario_bruto.Text = "0,00"
        txt_peso_unitario_liquido.Text = "0,00"
        txt_id_familia.Text = ""
        txt_id_subfamilia.Text = ""
        txt_caminho_imagem.Text = ""
    End Sub

    ''' <summary>
    ''' Resets the warranty value and sets quantity 1,00 with zero prices before the lookup. A
    ''' product that is not found therefore leaves a clean item line.
    ''' </summary>
    Private Sub cmb_produto_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_produto.LostFocus
        On Error GoTo ERRO_PESQUISAR_PRODUTO
        vGarantia = ""
        If cmb_produto.Text = "" Then
            Exit Sub
        Else
            txt_quantidade.Text = "1,00"
            txt_valor_unitario.Text = "0,00"
            txt_valor_total_produto.Text = "0,00"
        End If
        TB = New ADODB.Recordset
        With TB
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(Comando_Pesquisa("Select * from produto where descricao = ?", cmb_produto.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End With
        If TB.RecordCount > 0 Then
            ' Atualizar_Form_Produto reads the current row of TB, so it must run here, before TB
            ' is closed.
            Atualizar_Form_Produto()
            Calcular_Medidas()
        End If
        TB.Close()
        On Error GoTo 0
        Exit Sub
ERRO_PESQUISAR_PRODUTO:
        MsgBox("Erro na pesquisa do registro.", MsgBoxStyle.Critical, "Erro.")

    End Sub

    ''' <summary>
    ''' Copies the current TB row into the product fields. Resume Next makes a null field or a
    ''' missing image file skip only that assignment. Prices use the current culture's decimal
    ''' separator, so 12.5 shows as "12,50" under a comma locale.
    ''' </summary>
    Private Sub Atualizar_Form_Produto()
        On Error Resume Next
        txt_id_produto.Text = TB.Fields!id_produto.Value
        txt_codigo_barras.Text = TB.Fields!codigo_barras.Value
        cmb_produto.Text = TB.Fields!descricao.Value
        txt_valor_unitario.Text = Format(TB.Fields!valor_varejo.Value, "####0.00")
        txt_um.Text = TB.Fields!unidade_medida.Value
        txt_valor_fixo.Text = Format(TB.Fields!valor_varejo.Value, "####0.00")
        txt_valor_custo.Text = Format(TB.Fields!valor_custo.Value, "####0.00")
        txt_margem_atacado.Text = Format(TB.Fields!perc_atacado.Value, "####0.00")
        txt_margem_varejo.Text = Format(TB.Fields!perc_varejo.Value, "####0.00")
        txt_peso_unitario_bruto.Text = Format(TB.Fields!peso_bruto.Value, "####0.00")
        txt_peso_unitario_liquido.Text = Format(TB.Fields!peso_liquido.Value, "####0.00")
        txt_id_familia.Text = TB.Fields!familia.Value
        txt_id_subfamilia.Text = TB.Fields!sub_familia.Value
        txt_ccusto_produto.Text = TB.Fields!id_ccusto.Value
        ' The stored file name is joined to a fixed folder. The old image is disposed only after
        ' the new one is assigned and only if it is a different object, so the picture box never
        ' shows a disposed image.
        If TB.Fields!caminho_imagem.Value <> "" Then
            txt_caminho_imagem.Text = TB.Fields!caminho_imagem.Value
            Dim vImagemAnterior As Image = pct_caminho_imagem.Image
            pct_caminho_imagem.Image = Image.FromFile("c:\renvavo\biblioteca_img\" & txt_caminho_imagem.Text)
            If vImagemAnterior IsNot Nothing AndAlso vImagemAnterior IsNot pct_caminho_imagem.Image Then vImagemAnterior.Dispose()
        End If
        vGarantia = TB.Fields!garantia.Value
    End Sub

    ''' <summary>
    ''' Multiplies the unit price by the quantity, both parsed with the current culture. For
    ''' example, "2,50" × "3,00" gives 7.5, shown as "7,50". It does nothing if either box is empty.
    ''' </summary>
    Private Sub Calcular_Valor_Produto()
        If Not txt_valor_unitario.Text = "" And Not txt_quantidade.Text = "" Then
            txt_valor_total_produto.Text = Format(CDbl(txt_valor_unitario.Text) * CDbl(txt_quantidade.Text), "####0.00")
        End If
    End Sub

    ''' <summary>
    ''' SoNumeros returns 0 for a key it rejects, and setting Handled then stops that character from
    ''' reaching the box.
    ''' </summary>
    Private Sub txt_quantidade_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_quantidade.KeyPress
        Dim KeyCode As Short
        KeyCode = Asc(e.KeyChar)
        KeyCode = SoNumeros(KeyCode)
        If KeyCode = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' A zero or negative quantity is not kept. An empty box is left as it is and no total is
    ''' computed.
    ''' </summary>
    Private Sub txt_quantidade_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_quantidade.LostFocus
        If Not txt_quantidade.Text = "" Then
            If CDbl(txt_quantidade.Text) > 0 Then
                Calcular_Valor_Produto()
            Else
                ' A zero or negative quantity is replaced by 1,00 and the item total is
                ' recalculated.
                txt_quantidade.Text = "1,00"
                Calcular_Valor_Produto()
            End If
        End If
    End Sub

    Private Sub txt_valor_unitario_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_unitario.KeyPress
        Dim KeyCode As Short
        KeyCode = Asc(e.KeyChar)
        KeyCode = SoNumeros(KeyCode)
        If KeyCode = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Rewrites the price with two decimals before checking it, so "3" becomes "3,00" under a comma
    ''' locale. A zero or negative price only shows a warning: the value stays and the item total is
    ''' not recalculated.
    ''' </summary>
    Private Sub txt_valor_unitario_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_valor_unitario.LostFocus
        If Not txt_valor_unitario.Text = "" Then
            txt_valor_unitario.Text = CDbl(txt_valor_unitario.Text).ToString("#0.00")
            If CDbl(txt_valor_unitario.Text) > 0 Then
                Calcular_Valor_Produto()
            Else
                MsgBox("Informe um valor maior que 0 ( zero ).", vbCritical, "Erro.")
            End If
        Else
            MsgBox("Informe o valor que o produto será vendido.", vbCritical, "Erro.")
            Exit Sub
        End If
    End Sub

End Class
