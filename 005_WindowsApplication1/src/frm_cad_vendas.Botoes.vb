' Drives the sales order form: it loads an order header from venda_a, looks up products by
' barcode, applies discounts to the items in venda_b, sets delivery dates and opens related entry
' and report forms. Each database step assigns a new client-side ADODB recordset to TB, opens it
' with a query from Criar_Comando, and closes it in the same handler. Report and entry forms get
' their context before Show is called: the handler sets vNumero_Contrato or vPesquisa0, and the
' report form is chosen by vModelo_Venda. After the stored order changes, Carregar_Grid_Produtos
' and Calcular_Parcelamento run so that the grid and the installment fields match it.
Partial Public Class frm_cad_vendas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the header fields from the venda_a row for the current quote number, then reloads the
    ''' item grid and installments. Those two calls run even when no row matches, so the grid and
    ''' totals still refresh.
    ''' </summary>
    Sub Atualizar_Form_Venda()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from venda_a where id_orcamento = ?", txt_id_orcamento.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' When orc_val is "ven", Save and Add Product are disabled. Any other value enables
            ' them again, so reopening a quote resets both buttons.
            If TB.Fields("orc_val").Value = "ven" Then
                bt_salvar.Enabled = False
                bt_adicionar_produto.Enabled = False
            Else
                bt_salvar.Enabled = True
                bt_adicionar_produto.Enabled = True
            End If

            ' From here to the end of the method, a field that fails to load (for example a null
            ' copied into a Text property) is skipped and the remaining fields still load. Errors
            ' in the later calls of this method are passed over too.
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
            ' The money fields are formatted with two decimals and the coefficient with four. For
            ' example, 1234.5 shows as 1234.50 and 1.05 shows as 1.0500.
            txt_sub_total.Text = Format(TB.Fields("subtotal").Value, "####0.00")
            txt_desconto.Text = Format(TB.Fields("desconto_geral").Value, "####0.00")
            txt_total.Text = Format(TB.Fields("total_geral").Value, "###0.00")
            txt_valor_entrada.Text = Format(TB.Fields("valor_entrada").Value, "###0.00")
            ' novo_valor fills both txt_valor_financiar and txt_valor_final_financiado, so the two
            ' boxes start out equal.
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

    ''' <summary>
    ''' Opens the product search as a child window of frm_menu.
    ''' </summary>
    Private Sub bt_pesquisa_produto_Click(sender As Object, e As EventArgs) Handles bt_pesquisa_produto.Click
        frm_pesq_produto.MdiParent = frm_menu
        frm_pesq_produto.Show()
    End Sub

    ''' <summary>
    ''' Pads the service number to six digits, so 123 becomes 000123, before looking it up. A lost
    ''' service only shows a notice. Otherwise the architect id is copied from the service record.
    ''' </summary>
    Private Sub txt_atendimento_LostFocus(sender As Object, e As EventArgs) Handles txt_atendimento.LostFocus
        If txt_atendimento.Text <> "" Then
            txt_atendimento.Text = txt_atendimento.Text.PadLeft(6, "0")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from atendimento where id_atendimento = ?", txt_atendimento.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                If TB.Fields("status").Value = "Perdido" Then
                    MsgBox("Este atendimento consta como perdido.", MsgBoxStyle.Information, "Informação.")
                Else

                    ' If ID_ARQUITETO is null or cannot be assigned, the error is skipped and the
                    ' box keeps its old value.
                    On Error Resume Next
                    txt_id_arquiteto.Text = TB.Fields("ID_ARQUITETO").Value

                End If
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the installments only when a coefficient has been typed, so leaving the box empty
    ''' keeps the earlier result.
    ''' </summary>
    Private Sub txt_indice_financeiro_LostFocus(sender As Object, e As EventArgs) Handles txt_indice_financeiro.LostFocus
        If txt_indice_financeiro.Text <> "" Then
            Calcular_Parcelamento()
        End If
    End Sub

    Private Sub bt_cad_cliente_Click(sender As Object, e As EventArgs) Handles bt_cad_cliente.Click
        frm_cad_cliente.MdiParent = frm_menu
        frm_cad_cliente.Show()
    End Sub

    ''' <summary>
    ''' The combo is cleared first so that it holds only what Carregar_Cliente loads, which brings
    ''' in clients registered since the form opened.
    ''' </summary>
    Private Sub bt_atualizar_cliente_Click(sender As Object, e As EventArgs) Handles bt_atualizar_cliente.Click
        cmb_cliente.Items.Clear()
        Carregar_Cliente()
    End Sub

    ''' <summary>
    ''' Does nothing unless a service number is filled in. The dialog lists only .xml files.
    ''' </summary>
    Private Sub bt_imagem_Click(sender As Object, e As EventArgs) Handles bt_imagem.Click
        If txt_atendimento.Text <> "" Then
            Dim openXML As New OpenFileDialog
            openXML.Title = "Abrir como"
            openXML.FileName = "Nome do arquivo"
            openXML.Filter = "Arquivos textos (*.xml)|*.xml"
            Dim resp As DialogResult
            resp = openXML.ShowDialog()
            Dim Caminho As String
            Caminho = openXML.FileName
            If Caminho <> "" Then
                Dim xmlLido As System.IO.StreamReader
            End If
        End If
    End Sub

    ''' <summary>
    ''' The square-metre entry form opens only when measurements are requested (vSolicitar_Medida =
    ''' "Sim") and the unit is m2 or M2. Focus goes to its quantity box.
    ''' </summary>
    Private Sub Calcular_Medidas()
        If vSolicitar_Medida = "Sim" Then
            If txt_um.Text = "m2" Or txt_um.Text = "M2" Then
                frm_sol_m2.Show()
                frm_sol_m2.txt_quantidade.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs only when a barcode was typed and no product is selected yet. Quantity and prices are
    ''' first reset to 1,00 and 0,00, written with a comma decimal.
    ''' </summary>
    Private Sub txt_codigo_barras_LostFocus(sender As Object, e As EventArgs) Handles txt_codigo_barras.LostFocus
        If txt_codigo_barras.Text <> "" And cmb_produto.Text = "" Then
            txt_quantidade.Text = "1,00"
            txt_valor_unitario.Text = "0,00"
            txt_valor_total_produto.Text = "0,00"
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' An 8-character code keeps only characters 2 to 7, so 12345678 is searched as 234567.
            ' Codes of any other length are searched as typed.
            If txt_codigo_barras.Text.Length = 8 Then
                txt_codigo_barras.Text = txt_codigo_barras.Text.Substring(1, 6)
            End If
            TB.Open(Criar_Comando("Select * from produto where codigo_barras = ?", txt_codigo_barras.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' Atualizar_Form_Produto and Calcular_Medidas run while TB still holds the matched
                ' product row, before TB.Close.
                Atualizar_Form_Produto()
                Calcular_Medidas()
            End If
            TB.Close()
        End If
    End Sub

    Private Sub bt_fechar_tela_desconto_Click(sender As Object, e As EventArgs) Handles bt_fechar_tela_desconto.Click
        grp_desconto.Visible = False
    End Sub

    Private Sub bt_desconto_Click(sender As Object, e As EventArgs) Handles bt_desconto.Click
        Rotina_Desconto()
    End Sub
    ''' <summary>
    ''' Shows the discount panel at a fixed position with its entry reset to 0,00, but only when the
    ''' order total is above zero.
    ''' </summary>
    Private Sub Rotina_Desconto()

        On Error Resume Next
        If txt_total.Text > 0 Then
            grp_desconto.Visible = True
            txt_desconto_aplicar.Text = "0,00"
            txt_desconto_aplicar.Focus()
            grp_desconto.Visible = True
            grp_desconto.Location = New Point(252, 166)
        End If
    End Sub

    ''' <summary>
    ''' A percentage in txt_desconto_aplicar takes priority over a fixed amount in
    ''' txt_valor_desconto. Only the percentage path rewrites the stored items.
    ''' </summary>
    Private Sub bt_aplicar_desconto_Click(sender As Object, e As EventArgs) Handles bt_aplicar_desconto.Click
        If (txt_desconto_aplicar.Text > 0) = True Then
            txt_sub_total.Text = "0,00"
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from venda_b where id_orcamento = ?", txt_id_orcamento.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While TB.EOF = False
                    vQuantidade = 0
                    vPreco = 0
                    vNovo_Valor_Unitario = 0
                    vNovo_Valor_Total = 0
                    vId_Interno_Item = 0
                    vId_Interno_Item = TB.Fields("id_interno").Value
                    vQuantidade = 0
                    vQuantidade = TB.Fields("quantidade").Value
                    vPreco = TB.Fields("valor_fixo").Value
                    ' The subtotal is rebuilt from the undiscounted price valor_fixo times
                    ' quantity, so it stays the gross sum whatever discount was applied before.
                    txt_sub_total.Text = Format(CDbl(txt_sub_total.Text) + TB.Fields("valor_fixo").Value * TB.Fields("quantidade").Value, "##0.00")
                    ' The discount always starts from valor_fixo, not from the last discounted
                    ' price, so reapplying does not compound. For example, price 100 at 10% gives
                    ' 90, and quantity 2 gives a total of 180.
                    vNovo_Valor_Unitario = vPreco - (vPreco * (txt_desconto_aplicar.Text / 100))
                    vNovo_Valor_Total = vNovo_Valor_Unitario * vQuantidade
                    sql = "update venda_b set quantidade = ?, valor_final = ?, valor_total = ?, perc_desconto = ? where id_interno = " & vId_Interno_Item
                    ' Commas are replaced by dots so the numbers reach the database with a dot
                    ' decimal. For example, 90,5 is sent as 90.5.
                    Criar_Comando(sql, Replace(vQuantidade, ",", "."), Replace(vNovo_Valor_Unitario, ",", "."), Replace(vNovo_Valor_Total, ",", "."), Replace(txt_desconto_aplicar.Text, ",", ".")).Execute()
                    TB.MoveNext()
                Loop
                TB.Close()
                Somar_Pedido()
                Limpar_Dados_Produto()
                Calcular_Parcelamento()
                Carregar_Grid_Produtos()
                ' txt_desconto receives the percentage that was applied, not a currency amount.
                txt_desconto.Text = txt_desconto_aplicar.Text
                grp_desconto.Visible = False
            Else
                TB.Close()
            End If
        ElseIf txt_valor_desconto.Text <> "" AndAlso (txt_valor_desconto.Text > 0) = True Then
            If txt_valor_desconto.Text <> "" Then
                Dim valor As Double
                valor = CDbl(txt_valor_desconto.Text)
                txt_valor_desconto.Text = valor.ToString("#0.00")
            End If
            If txt_valor_desconto.Text <> "" Then
                txt_sub_total.Text = Format(CDbl(txt_sub_total.Text) - CDbl(txt_valor_desconto.Text), "##0.00")
                txt_total.Text = Format(CDbl(txt_total.Text) - CDbl(txt_valor_desconto.Text), "##0.00")
                Calcular_Parcelamento()
                grp_desconto.Visible = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' SoNumeros decides which keys are allowed. A return of 0 sets Handled, so the character never
    ''' reaches the box.
    ''' </summary>
    Private Sub txt_desconto_aplicar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_desconto_aplicar.KeyPress
        Dim key As Short = Asc(e.KeyChar)
        key = SoNumeros(key)
        If key = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Rewrites a positive percentage with two decimals in the current culture, so 5 becomes 5,00
    ''' under comma-decimal settings.
    ''' </summary>
    Private Sub txt_desconto_aplicar_LostFocus(sender As Object, e As EventArgs) Handles txt_desconto_aplicar.LostFocus
        If txt_desconto_aplicar.Text <> "" AndAlso txt_desconto_aplicar.Text > 0 Then
            Dim valor As Double
            valor = CDbl(txt_desconto_aplicar.Text)
            txt_desconto_aplicar.Text = valor.ToString("####0.00")
        End If
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        frm_pesq_produto_venda.MdiParent = frm_menu
        frm_pesq_produto_venda.Show()
    End Sub

    ''' <summary>
    ''' Changing the finance company empties the payment conditions. A blank company disables Save.
    ''' Otherwise the conditions for it are reloaded and Save is enabled.
    ''' </summary>
    Private Sub cmb_financeira_LostFocus(sender As Object, e As EventArgs) Handles cmb_financeira.LostFocus
        cmb_cp.Items.Clear()
        If cmb_financeira.Text = "" Then
            bt_salvar.Enabled = False
        ElseIf cmb_financeira.Text <> "" Then
            Carregar_Condicao_Pagamento()
            bt_salvar.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The search box, when filled, replaces vNumero_Contrato. Otherwise the last contract number
    ''' is used. The sale is flagged impresso_anexo_um = 'Sim' before the report opens. A model
    ''' other than the three listed is flagged but shows no report.
    ''' </summary>
    Private Sub bt_emitir_anexo_Click(sender As Object, e As EventArgs) Handles bt_emitir_anexo.Click

        If txt_id_venda_pesq.Text <> "" Then
            vNumero_Contrato = txt_id_venda_pesq.Text
        End If
        If vNumero_Contrato <> "" Then
            sql = "update venda_a set impresso_anexo_um = 'Sim' where id_venda = ?"
            Criar_Comando(sql, vNumero_Contrato).Execute()
            If vModelo_Venda = "MPlanej" Then
                frm_rel_anexo_um_mostra.Show()

            ElseIf vModelo_Venda = "MPlanejLg" Then
                frm_rel_anexo_um_logo.Show()
            ElseIf vModelo_Venda = "MPlanejRS" Then
                frm_rel_anexo_um_resumido.Show()
            End If
        Else
            MsgBox("Campo id da venda não foi identificado.", MsgBoxStyle.Information, "Informação.")
            txt_id_venda.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The warranty suffix is appended every time focus leaves the box, then the whole text is
    ''' uppercased. For example, mesa with vGarantia "1 ano" becomes MESA GARANTIA: 1 ANO.
    ''' </summary>
    Private Sub txt_descricao_produto_LostFocus(sender As Object, e As EventArgs) Handles txt_descricao_produto.LostFocus
        If vGarantia <> "" Then
            txt_descricao_produto.Text = txt_descricao_produto.Text & " Garantia: " & vGarantia
        End If
        txt_descricao_produto.Text = txt_descricao_produto.Text.ToUpper
    End Sub

    ''' <summary>
    ''' Delivery is counted from now. For "Uteis", two days are added for every five working days.
    ''' For example, 10 days gives 10/5*2+10 = 14 calendar days. Because the division is floating
    ''' point, 7 days adds 9.8 days.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        dt_entregar_em.Value = Now
        If vSomar_Dias_Uteis_Corridos = "Corridos" Then
            dt_entregar_em.Value = dt_entregar_em.Value.AddDays(vQtde_Dias_Entrega)
        ElseIf vSomar_Dias_Uteis_Corridos = "Uteis" Then
            dt_entregar_em.Value = dt_entregar_em.Value.AddDays(vQtde_Dias_Entrega / 5 * 2 + vQtde_Dias_Entrega)
        End If
    End Sub

    ''' <summary>
    ''' Opens the warranty report for the typed sale number and does nothing when the box is empty.
    ''' </summary>
    Private Sub bt_garantia_Click(sender As Object, e As EventArgs) Handles bt_garantia.Click
        If txt_id_venda_pesq.Text <> "" Then
            vNumero_Contrato = txt_id_venda_pesq.Text
            frm_rel_garantia_mostra.Show()
        End If
    End Sub

    ''' <summary>
    ''' Pads the sale number to nine digits, so 42 becomes 000000042, and only checks that it
    ''' exists. The form's fields are not loaded from it.
    ''' </summary>
    Private Sub txt_id_venda_pesq_LostFocus(sender As Object, e As EventArgs) Handles txt_id_venda_pesq.LostFocus
        If txt_id_venda_pesq.Text <> "" Then
            txt_id_venda_pesq.Text = txt_id_venda_pesq.Text.PadLeft(9, "0")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from venda_a where id_venda = ?", txt_id_venda_pesq.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount = 0 Then
                MsgBox("Registro não encontrado.", MsgBoxStyle.Critical, "Erro.")
            End If
            TB.Close()
        End If
    End Sub

    Private Sub txt_segunda_via_venda_Click(sender As Object, e As EventArgs) Handles txt_segunda_via_venda.Click
        If vConexao_Ativa = "obp" Then
            End
        End If
        ' vPesquisa0 carries the sale number to the reprint report. MPlanej and MPlanejRS share
        ' one report form, and any other model opens nothing.
        If txt_id_venda_pesq.Text <> "" Then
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

    ''' <summary>
    ''' The commission discount form needs a sale number in the search box first. Without it, the
    ''' user is told and focus returns to that box.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        If txt_id_venda_pesq.Text <> "" Then
            frm_cad_descontos_venda.Show()
        Else
            MsgBox("Informe o pedido de venda que será usado para ser informado o desconto para calculo de comissão.", MsgBoxStyle.Information, "Informação.")
            txt_id_venda_pesq.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Opens the receipt form with no sale-number check.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        frm_cad_recibo.Show()
    End Sub

    ''' <summary>
    ''' Opens the cheque entry only for a sale typed in the search box. Otherwise it asks for the
    ''' order code.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        If txt_id_venda_pesq.Text <> "" Then
            frm_cad_cheques_venda.Show()
        Else
            MsgBox("Informe o código do pedido.", MsgBoxStyle.Information, "Informação.")
            txt_id_venda_pesq.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Opens the promissory note form as a child window of frm_menu.
    ''' </summary>
    Private Sub bt_promissoria_Click(sender As Object, e As EventArgs) Handles bt_promissoria.Click
        frm_cad_promissoria.MdiParent = frm_menu
        frm_cad_promissoria.Show()
    End Sub

    ''' <summary>
    ''' An empty delivery address defaults to the client's address and district, so Rua A and Centro
    ''' give "Rua A - Centro". A typed address is kept.
    ''' </summary>
    Private Sub txt_endereco_entrega_LostFocus(sender As Object, e As EventArgs) Handles txt_endereco_entrega.LostFocus
        If txt_endereco_entrega.Text = "" Then
            txt_endereco_entrega.Text = txt_endereco_cliente.Text & " - " & txt_bairro_cliente.Text
        End If
    End Sub

    ''' <summary>
    ''' Opens the payment booklet report only when a sale number has been typed.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        If txt_id_venda_pesq.Text <> "" Then
            frm_rel_carne_mostra.Show()
        Else
            MsgBox("Escolha o titulo para fazer a impressão do carne.", MsgBoxStyle.Information, "Informação.")
        End If
    End Sub
End Class
