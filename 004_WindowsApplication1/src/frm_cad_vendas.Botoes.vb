' Event handlers and helpers for the sales form. They load a sale header from venda_a by quote id,
' look up service records and products by code, apply percentage or fixed-value discounts, and
' open search, registration and report forms. Every query goes through Criar_Comando_Sql with
' positional ? placeholders. Each handler opens the shared TB recordset, reads it and closes it
' before returning. Module-level values such as vNumero_Contrato, vPesquisa0 and vModelo_Venda
' pass the current sale and layout choice to the report forms opened here.
Imports System.IO
Imports System.Math
Partial Public Class frm_cad_vendas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a command on the shared Conexao connection and binds each value, in order, to the
    ''' next ? in the text. Every value is sent as a varchar input parameter, so callers pass
    ''' numbers as strings with a dot decimal separator.
    ''' </summary>
    Private Function Criar_Comando_Sql(ByVal texto As String, ByVal ParamArray valores() As Object) As ADODB.Command
        Dim comando As New ADODB.Command
        comando.ActiveConnection = Conexao
        comando.CommandText = texto
        For Each valor As Object In valores
            Dim textoValor As String = CStr(valor)
            ' An empty string has length 0, so the size is raised to 1 to give the parameter a
            ' positive size.
            comando.Parameters.Append(comando.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(textoValor)), textoValor))
        Next
        Return comando
    End Function

    ''' <summary>
    ''' Fills the header fields from the venda_a row matching the quote id. It then always reloads
    ''' the product grid and recalculates installments, even when no row is found.
    ''' </summary>
    Sub Atualizar_Form_Venda()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando_Sql("Select * from venda_a where id_orcamento = ?", txt_id_orcamento.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' An orc_val of "ven" locks the record against saving and adding products; any other
            ' value unlocks both.
            If TB.Fields("orc_val").Value = "ven" Then
                bt_salvar.Enabled = False
                bt_adicionar_produto.Enabled = False
            Else
                bt_salvar.Enabled = True
                bt_adicionar_produto.Enabled = True
            End If
            ' From here on, a field that cannot be assigned, for example a null column, is skipped
            ' and the remaining fields are still copied. This handling stays active for the rest
            ' of the procedure.
            On Error Resume Next
            txt_usuario.Text = TB.Fields("id_usuario").Value
            cmb_usuario.Text = TB.Fields("nome_usuario").Value
            dt_data_emissao.Value = TB.Fields("data_venda").Value
            txt_id_venda.Text = TB.Fields("id_venda").Value
            cmb_ccusto.Text = TB.Fields("descricao_ccusto").Value
            txt_ccusto.Text = TB.Fields("id_ccusto").Value
            txt_cliente.Text = TB.Fields("id_cliente").Value
            cmb_cliente.Text = TB.Fields("razao_social").Value
            txt_id_fp.Text = TB.Fields("id_fp").Value
            cmb_fp.Text = TB.Fields("descricao_fp").Value
            txt_id_cp.Text = TB.Fields("id_cp").Value
            cmb_cp.Text = TB.Fields("descricao_cp").Value
            txt_endereco_entrega.Text = TB.Fields("endereco_entrega").Value
            txt_atendimento.Text = TB.Fields("id_atendimento").Value
            txt_sub_total.Text = Format(TB.Fields("subtotal").Value, "####0.00")
            txt_desconto.Text = Format(TB.Fields("desconto_geral").Value, "####0.00")
            txt_total.Text = Format(TB.Fields("total_geral").Value, "###0.00")
            txt_valor_entrada.Text = Format(TB.Fields("valor_entrada").Value, "###0.00")
            ' novo_valor feeds both the amount-to-finance box and the final financed amount box
            ' further down.
            txt_valor_financiar.Text = Format(TB.Fields("novo_valor").Value, "####0.00")
            txt_indice_financeiro.Text = Format(TB.Fields("coeficiente_cp").Value, "####0.0000")
            txt_quantidade_parcela.Text = TB.Fields("quantidade_parcela_cp").Value
            txt_intervalo_cp.Text = TB.Fields("intervalo_cp").Value
            txt_primeira_parcela.Text = TB.Fields("primeira_parcela_cp").Value
            txt_dia.Text = TB.Fields("corrigir_data").Value
            txt_valor_parcela.Text = Format(TB.Fields("corrigir_valor").Value, "####0.00")
            txt_valor_final_financiado.Text = Format(TB.Fields("novo_valor").Value, "####0.00")
            dt_entregar_em.Value = TB.Fields("data_entrega").Value
            txt_id_condominio.Text = TB.Fields("id_condominio").Value
            txt_nome_condominio.Text = TB.Fields("nome_condominio").Value
            txt_id_arquiteto.Text = TB.Fields("id_arquiteto").Value
            txt_usuario_2.Text = TB.Fields("id_usuario_2").Value
            cmb_usuario_2.Text = TB.Fields("nome_usuario_2").Value
            txt_usuario_3.Text = TB.Fields("id_usuario_3").Value
            cmb_usuario_3.Text = TB.Fields("nome_usuario_3").Value
            txt_captador.Text = TB.Fields("id_captador").Value
            cmb_captador.Text = TB.Fields("nome_captador").Value
        End If
        TB.Close()
        Carregar_Grid_Produtos()
        Calcular_Parcelamento()
    End Sub

    Private Sub bt_pesquisa_produto_Click(sender As System.Object, e As System.EventArgs) Handles bt_pesquisa_produto.Click
        frm_pesq_produto.MdiParent = frm_menu
        frm_pesq_produto.Show()
    End Sub

    Private Sub txt_atendimento_LostFocus(sender As Object, e As System.EventArgs) Handles txt_atendimento.LostFocus
        If txt_atendimento.Text <> "" Then
            ' Normalises the id to six digits before the lookup, e.g. "42" becomes "000042".
            txt_atendimento.Text = txt_atendimento.Text.PadLeft(6, "0")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando_Sql("Select * from atendimento where id_atendimento = ?", txt_atendimento.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' A service record marked "Perdido" only raises a notice; the architect id is
                ' copied only for records in any other status.
                If TB.Fields("status").Value = "Perdido" Then
                    MsgBox("Este atendimento consta como perdido.", vbInformation, "Informação.")
                Else
                    On Error Resume Next
                    txt_id_arquiteto.Text = TB.Fields("ID_ARQUITETO").Value
                End If
            End If
            TB.Close()
        End If
    End Sub

    Private Sub txt_indice_financeiro_LostFocus(sender As Object, e As System.EventArgs) Handles txt_indice_financeiro.LostFocus
        If txt_indice_financeiro.Text <> "" Then
            Calcular_Parcelamento()
        End If
    End Sub

    Private Sub bt_cad_cliente_Click(sender As System.Object, e As System.EventArgs) Handles bt_cad_cliente.Click
        frm_cad_cliente.MdiParent = frm_menu
        frm_cad_cliente.Show()
    End Sub

    Private Sub bt_atualizar_cliente_Click(sender As System.Object, e As System.EventArgs) Handles bt_atualizar_cliente.Click
        cmb_cliente.Items.Clear()
        Carregar_Cliente()
    End Sub

    Private Sub bt_imagem_Click(sender As System.Object, e As System.EventArgs) Handles bt_imagem.Click
        ' The file dialog is offered only once a service record id has been entered.
        If txt_atendimento.Text <> "" Then
            Dim OD As New OpenFileDialog
            Dim FNAME As String
            Dim UA As StreamReader
            OD.Title = "Abrir como"
            OD.FileName = "Nome do arquivo"
            OD.Filter = "Arquivos textos (*.xml)|*.xml"
            Dim RESULT As DialogResult = OD.ShowDialog()
            FNAME = OD.FileName
            If FNAME <> "" Then
            End If
        End If
    End Sub
    Private Sub Calcular_Medidas()
        ' The measurement prompt opens only when the setting is "Sim" and the unit is square
        ' metres in either case, putting the cursor on its quantity box.
        If vSolicitar_Medida = "Sim" Then
            If txt_um.Text = "m2" Or txt_um.Text = "M2" Then
                frm_sol_m2.Show()
                frm_sol_m2.txt_quantidade.Focus()

            End If
        End If
    End Sub
    Private Sub txt_codigo_barras_LostFocus(sender As Object, e As System.EventArgs) Handles txt_codigo_barras.LostFocus
        ' Runs only for a typed barcode when no product is chosen yet, and resets quantity and
        ' prices to comma-decimal defaults first.
        If txt_codigo_barras.Text <> "" And cmb_produto.Text = "" Then
            txt_quantidade.Text = "1,00"
            txt_valor_unitario.Text = "0,00"
            txt_valor_total_produto.Text = "0,00"
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' An eight-character code is cut to its six middle characters, e.g. "12345678" becomes
            ' "234567", before searching.
            If txt_codigo_barras.Text.Length = 8 Then
                txt_codigo_barras.Text = txt_codigo_barras.Text.Substring(1, 6)
            End If
            TB.Open(Criar_Comando_Sql("Select * from produto where codigo_barras = ?", txt_codigo_barras.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' Called while TB is still open on the matched product row; TB is closed only
                ' after both calls return.
                Atualizar_Form_Produto()
                Calcular_Medidas()
            End If
            TB.Close()
        End If
    End Sub

    Private Sub bt_fechar_tela_desconto_Click(sender As System.Object, e As System.EventArgs) Handles bt_fechar_tela_desconto.Click
        grp_desconto.Visible = False
    End Sub

    Private Sub bt_desconto_Click(sender As System.Object, e As System.EventArgs) Handles bt_desconto.Click
        Rotina_Desconto()
    End Sub
    Private Sub Rotina_Desconto()
        ' Errors raised from here to the end of the routine, such as a non-numeric total in the
        ' comparison, do not stop execution.
        On Error Resume Next
        If txt_total.Text > 0 Then
            grp_desconto.Visible = True
            txt_desconto_aplicar.Text = "0,00"
            txt_desconto_aplicar.Focus()
            grp_desconto.Visible = True
            ' Shows the discount panel at a fixed position on the form with the percentage reset
            ' to zero.
            grp_desconto.Location = New Point(252, 166)
        End If

    End Sub

    Private Sub bt_aplicar_desconto_Click(sender As System.Object, e As System.EventArgs) Handles bt_aplicar_desconto.Click
        ' Parsed as (percentage > 0) = (Not 0), so this branch runs for a positive percentage.
        If txt_desconto_aplicar.Text > 0 = Not 0 Then
            txt_sub_total.Text = "0,00"
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando_Sql("Select * from venda_b where id_orcamento = ?", txt_id_orcamento.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' Rebuilds the subtotal from scratch and rewrites each item of the quote in turn.
                Do While Not TB.EOF
                    vQuantidade = 0
                    vPreco = 0
                    vNovo_Valor_Unitario = 0
                    vNovo_Valor_Total = 0
                    vId_Interno_Item = 0
                    vId_Interno_Item = TB.Fields("id_interno").Value
                    vQuantidade = 0
                    vQuantidade = TB.Fields("quantidade").Value
                    vPreco = TB.Fields("valor_fixo").Value
                    txt_sub_total.Text = Format(CDbl(txt_sub_total.Text) + TB.Fields("valor_fixo").Value * TB.Fields("quantidade").Value, "##0.00")
                    ' The percentage is applied to valor_fixo rather than to the previous final
                    ' price, so discounts do not compound. E.g. a price of 200 at 10% gives 180;
                    ' with quantity 3 the total is 540.
                    vNovo_Valor_Unitario = vPreco - (vPreco * (txt_desconto_aplicar.Text / 100))
                    vNovo_Valor_Total = vNovo_Valor_Unitario * vQuantidade
                    sql = "update venda_b set quantidade = ?, " & _
                    "valor_final = ?, " & _
                    "valor_total = ?, " & _
                    "perc_desconto = ? " & _
                    "where id_interno = ?"
                    ' Numbers are turned into text and any comma is swapped for a dot so the
                    ' varchar parameters carry dot-decimal values.
                    Criar_Comando_Sql(sql, Replace(vQuantidade, ",", "."), Replace(vNovo_Valor_Unitario, ",", "."), Replace(vNovo_Valor_Total, ",", "."), Replace(txt_desconto_aplicar.Text, ",", "."), vId_Interno_Item).Execute()
                    TB.MoveNext()
                Loop
                TB.Close()
                ' Runs only after every item has been updated: totals are summed, the product
                ' entry is cleared, installments are recalculated and the grid is reloaded, and
                ' then the percentage is copied to the header discount box.
                Somar_Pedido()
                Limpar_Dados_Produto()
                Calcular_Parcelamento()
                Carregar_Grid_Produtos()
                txt_desconto.Text = txt_desconto_aplicar.Text
                grp_desconto.Visible = False
            Else
                TB.Close()
            End If
        ElseIf txt_valor_desconto.Text <> "" AndAlso txt_valor_desconto.Text > 0 = Not 0 Then
            If txt_valor_desconto.Text <> "" Then
                Dim valorDecimal As Double = txt_valor_desconto.Text
                txt_valor_desconto.Text = valorDecimal.ToString("#0.00")
            End If
            If txt_valor_desconto.Text <> "" Then
                ' E.g. a total of 1000 with a value of 50 becomes 950.00, after which the
                ' installments are recalculated from the new total.
                txt_sub_total.Text = Format(txt_sub_total.Text - txt_valor_desconto.Text, "##0.00")
                txt_total.Text = Format(txt_total.Text - txt_valor_desconto.Text, "##0.00")
                Calcular_Parcelamento()
                grp_desconto.Visible = False
            End If
        End If
    End Sub


    Private Sub txt_desconto_aplicar_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_desconto_aplicar.KeyPress
        Dim Letra As Short
        Letra = Asc(e.KeyChar)
        ' SoNumeros returns 0 for characters it rejects, and those keystrokes are then discarded.
        Letra = SoNumeros(Letra)
        If Letra = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_desconto_aplicar_LostFocus(sender As Object, e As System.EventArgs) Handles txt_desconto_aplicar.LostFocus
        ' A positive percentage is rewritten with two decimal places when the user leaves the box.
        If txt_desconto_aplicar.Text <> "" AndAlso txt_desconto_aplicar.Text > 0 Then
            Dim valorDecimal As Double = txt_desconto_aplicar.Text
            txt_desconto_aplicar.Text = valorDecimal.ToString("####0.00")
        End If
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        frm_pesq_produto_venda.MdiParent = frm_menu
        frm_pesq_produto_venda.Show()
    End Sub

    Private Sub cmb_financeira_LostFocus(sender As Object, e As System.EventArgs) Handles cmb_financeira.LostFocus
        ' The payment conditions always belong to the selected financing company, so the list is
        ' cleared first. Saving is allowed only when a company is chosen.
        cmb_cp.Items.Clear()
        If cmb_financeira.Text = "" Then
            bt_salvar.Enabled = False
        Else
            If cmb_financeira.Text <> "" Then
                Carregar_Condicao_Pagamento()
                bt_salvar.Enabled = True
            End If
        End If

    End Sub

    Private Sub bt_emitir_anexo_Click(sender As System.Object, e As System.EventArgs) Handles bt_emitir_anexo.Click
        If txt_id_venda_pesq.Text <> "" Then
            ' With the search box empty, the contract number already held in vNumero_Contrato is
            ' used.
            vNumero_Contrato = txt_id_venda_pesq.Text
        End If
        If vNumero_Contrato <> "" Then
            ' The sale is flagged as having its first annex printed before the report opens. For a
            ' model not listed below, the flag is still set but no report is shown.
            sql = "update venda_a set impresso_anexo_um = 'Sim' where id_venda = ?"
            Criar_Comando_Sql(sql, vNumero_Contrato).Execute()
            If vModelo_Venda = "MPlanej" Then
                frm_rel_anexo_um_mostra.Show()
            ElseIf vModelo_Venda = "MPlanejLg" Then
                frm_rel_anexo_um_logo.Show()
            ElseIf vModelo_Venda = "MPlanejRS" Then
                frm_rel_anexo_um_resumido.Show()
            End If
        Else
            MsgBox("Campo id da venda não foi identificado.", vbInformation, "Informação.")
            txt_id_venda.Focus()
        End If
    End Sub

    Private Sub txt_descricao_produto_LostFocus(sender As Object, e As System.EventArgs) Handles txt_descricao_produto.LostFocus
        If vGarantia <> "" Then
            txt_descricao_produto.Text = txt_descricao_produto.Text & " Garantia: " & vGarantia
        End If
        txt_descricao_produto.Text = txt_descricao_produto.Text.ToUpper
    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        ' The delivery date always starts from the current moment.
        dt_entregar_em.Value = Now()
        If vSomar_Dias_Uteis_Corridos = "Corridos" Then
            dt_entregar_em.Value = dt_entregar_em.Value.AddDays(vQtde_Dias_Entrega)
        ElseIf vSomar_Dias_Uteis_Corridos = "Uteis" Then
            ' Adds two weekend days for every five days. E.g. 10 days gives 10/5*2+10 = 14 days,
            ' and 7 days gives 9.8 days, because / produces a fractional result that AddDays
            ' accepts.
            dt_entregar_em.Value = dt_entregar_em.Value.AddDays((vQtde_Dias_Entrega / 5) * 2 + vQtde_Dias_Entrega)
        End If
    End Sub

    Private Sub bt_garantia_Click(sender As System.Object, e As System.EventArgs) Handles bt_garantia.Click
        If txt_id_venda_pesq.Text <> "" Then
            ' The warranty report opens only for an id typed in the search box; the typed id also
            ' replaces vNumero_Contrato.
            vNumero_Contrato = txt_id_venda_pesq.Text
            frm_rel_garantia_mostra.Show()
        End If
    End Sub


    Private Sub txt_id_venda_pesq_LostFocus(sender As Object, e As System.EventArgs) Handles txt_id_venda_pesq.LostFocus
        If txt_id_venda_pesq.Text <> "" Then
            ' Pads the sale id to nine digits and only warns when no matching venda_a row exists.
            txt_id_venda_pesq.Text = txt_id_venda_pesq.Text.PadLeft(9, "0")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando_Sql("Select * from venda_a where id_venda = ?", txt_id_venda_pesq.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount = 0 Then
                MsgBox("Registro não encontrado.", vbCritical, "Erro.")
            End If
            TB.Close()
        End If
    End Sub

    Private Sub txt_segunda_via_venda_Click(sender As System.Object, e As System.EventArgs) Handles txt_segunda_via_venda.Click
        ' For this connection name, End terminates the whole application at once.
        If vConexao_Ativa = "obp" Then
            End
        End If
        If txt_id_venda_pesq.Text <> "" Then
            ' The report forms read the sale id from vPesquisa0. MPlanej and MPlanejRS share the
            ' same report, and an unlisted model opens nothing.
            vPesquisa0 = txt_id_venda_pesq.Text
            If vModelo_Venda = "MPlanej" Or vModelo_Venda = "MPlanejRS" Then
                frm_rel_cad_venda.Show()
            ElseIf vModelo_Venda = "MPlanejLg" Then
                frm_rel_cad_venda_logo.Show()

            ElseIf vModelo_Venda = "Comercial" Then
                frm_rel_cad_venda_comercial.Show()
            ElseIf vModelo_Venda = "GranMarm" Then
                frm_rel_cad_vendas_GranMarm.Show()
            End If
        End If
    End Sub
End Class
