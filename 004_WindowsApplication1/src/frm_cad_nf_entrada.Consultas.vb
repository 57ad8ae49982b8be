' Fills and validates the header fields of an incoming invoice form by querying lookup tables
' through ADODB recordsets over Conexao. The Carregar_ routines fill the CFOP, supplier and
' payment-method combos, and the LostFocus handlers turn a chosen description or typed code into
' ids and related fields. Each query reopens TB with a client-side cursor, reads it and closes it
' before the handler ends. Leaving the supplier combo also checks whether that supplier's invoice
' number is already stored; if the user asks to see it, atualizar_form_nf_compra_a copies that row
' into the form and saving is disabled.
Imports ADODB
Imports SyroVo
Partial Public Class frm_cad_nf_entrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes a value fit inside a single-quoted SQL literal by doubling backslashes and single
    ''' quotes, e.g. D'Avila becomes D''Avila and a\b becomes a\\b. Backslashes are handled first so
    ''' the quotes added next are not touched again.
    ''' </summary>
    Private Function EscaparSql(ByVal valor As String) As String
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub Carregar_CFOP()
        'carregar a tabela de CFOP
        TB = New Recordset
        ' A client-side cursor makes RecordCount return the real row count, which the If below
        ' relies on.
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from cfop order by id_cfop", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' An empty table leaves the combo with no items at all, not even the blank entry.
        If TB.RecordCount > 0 Then
            ' The blank first item lets the user clear the choice.
            cmb_cfop.Items.Add("")
            Do While TB.EOF = False
                cmb_cfop.Items.Add(TB.Fields("id_cfop").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    Private Sub Carregar_Fornecedor()
        'carregar a tabela de Fornecedor
        TB = New Recordset
        ' Same pattern as Carregar_CFOP: client cursor, leading blank item only when rows exist,
        ' then one item per supplier name in alphabetical order.
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from fornecedor order by razao_social", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            cmb_fornecedor.Items.Add("")
            Do While TB.EOF = False
                cmb_fornecedor.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    Private Sub Carregar_Forma_Pagamento()
        'carregar a tabela de Forma de Pagamento
        TB = New Recordset
        ' Same pattern, listing payment method descriptions in alphabetical order.
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from forma_pagamento order by descricao_fp", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            cmb_forma_pagto.Items.Add("")
            Do While TB.EOF = False
                cmb_forma_pagto.Items.Add(TB.Fields("descricao_fp").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    Private Sub txt_n_nota_fiscal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_n_nota_fiscal.LostFocus
        'ao perder foco do campo, dara zero preenchido'
        If txt_n_nota_fiscal.Text = "" Then Exit Sub
        ' Left-pads with zeros to nine characters, e.g. 123 becomes 000000123. Longer text is left
        ' unchanged, and an empty box is skipped above.
        txt_n_nota_fiscal.Text = txt_n_nota_fiscal.Text.PadLeft(9, "0"c)
    End Sub
    ''' <summary>
    ''' Has two stages. First it turns the chosen supplier name into its id. Then, when both the id
    ''' and the invoice number are filled, it checks for an invoice already stored for that pair.
    ''' </summary>
    Private Sub cmb_fornecedor_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_fornecedor.LostFocus
        If cmb_fornecedor.Text <> "" Then
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from fornecedor where razao_social = '" & EscaparSql(cmb_fornecedor.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' Only the first matching row is read if several suppliers share the same name.
                txt_fornecedor.Text = (TB.Fields("id_fornecedor").Value)
            Else
                ' Clearing the id on a miss also makes the duplicate check below skip, because it
                ' needs a non-empty supplier id.
                txt_fornecedor.Text = ""
                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
                cmb_fornecedor.Focus()
            End If
            TB.Close()
        End If
        'ao perder foco do codigo fornecedor e nota fiscal, ira buscar no banco de dados para saber se já foi registrada a tal nota, caso tenha sido, ira atualizar o formulario com os dados gravados   
        If txt_fornecedor.Text <> "" And txt_n_nota_fiscal.Text <> "" Then
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from nf_compra_a where numero_nf = '" & EscaparSql(txt_n_nota_fiscal.Text) & "' and id_fornecedor = '" & EscaparSql(txt_fornecedor.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' rsNf keeps this recordset so the Close below acts on it even if TB is given another
            ' recordset during the Yes branch.
            Dim rsNf As Recordset = TB
            If TB.RecordCount > 0 Then
                vPergunta = MsgBox("Existe uma nota fiscal ja lançada para esse fornecedor. Deseja visualizar?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Informação")
                If vPergunta = MsgBoxResult.Yes Then
                    ' atualizar_form_nf_compra_a reads TB's current record, so it must run while
                    ' TB still holds this invoice row.
                    atualizar_form_nf_compra_a()
                    Carregar_Grid_Produto()
                    ' When an existing invoice is being viewed, both action buttons are disabled.
                    ' Answering No leaves them as they were.
                    bt_salvar.Enabled = False
                    Button1.Enabled = False
                End If
            Else
                ' No stored invoice for this number and supplier, so both action buttons are
                ' enabled for a new entry.
                bt_salvar.Enabled = True
                Button1.Enabled = True
            End If
            ' The state check skips Close when the recordset is already closed.
            If rsNf.State = ObjectStateEnum.adStateOpen Then rsNf.Close()
        End If
    End Sub
    ''' <summary>
    ''' Copies every column of TB's current row into the form and runs no query of its own. TB must
    ''' be open and positioned on an nf_compra_a row, and that row must carry each column named
    ''' here, including the descriptive names.
    ''' </summary>
    Private Sub atualizar_form_nf_compra_a()
        'para visualizar os dados da nota fiscal
        dt_lancamento.Value = TB.Fields("data_lancamento").Value
        cmb_cfop.Text = TB.Fields("id_cfop").Value
        txt_n_nota_fiscal.Text = TB.Fields("numero_nf").Value
        dt_emissao.Value = TB.Fields("data_emissao").Value
        dt_saida.Value = TB.Fields("data_saida").Value
        txt_fornecedor.Text = TB.Fields("id_fornecedor").Value
        cmb_fornecedor.Text = TB.Fields("razao_social").Value
        txt_forma_pagto.Text = TB.Fields("id_fp").Value
        cmb_forma_pagto.Text = TB.Fields("descricao_fp").Value
        txt_condicao_pagamento.Text = TB.Fields("id_cp").Value
        cmb_condicao_pagamento.Text = TB.Fields("descricao_cp").Value
        ' Money fields are formatted with two decimals and no thousands separator, e.g. 1234.5
        ' becomes 1234.50. The ####0.00 masks give the same output as ###0.00.
        txt_base_calculo_icms.Text = Format(TB.Fields("base_calculo_icms").Value, "###0.00")
        txt_valor_icms.Text = Format(TB.Fields("valor_icms").Value, "####0.00")
        txt_base_icms_subst.Text = Format(TB.Fields("base_calculo_icms_subst").Value, "###0.00")
        txt_valor_total_prod.Text = Format(TB.Fields("valor_total_produtos").Value, "####0.00")
        txt_valor_frete.Text = Format(TB.Fields("valor_frete").Value, "###0.00")
        txt_valor_seguro.Text = Format(TB.Fields("valor_seguro").Value, "###0.00")
        txt_outras_despesas.Text = Format(TB.Fields("outras_despesas").Value, "###0.00")
        txt_valor_total_ipi.Text = Format(TB.Fields("valor_total_ipi").Value, "###0.00")
        txt_valor_total_nota.Text = Format(TB.Fields("valor_total_nota").Value, "###0.00")
        'transportadora'
        txt_transportadora.Text = TB.Fields("id_transportadora").Value
        cmb_transportadora.Text = TB.Fields("razao_social_transportadora").Value
        txt_endereco_tranportadora.Text = TB.Fields("endereco_transportadora").Value
        txt_municipio_transportadora.Text = TB.Fields("municipio_transportadora").Value
        ' The uf_transportadora column fills cmb_municipio_transportadora, while
        ' cmb_uf_transportadora further down takes uf_veiculo.
        cmb_municipio_transportadora.Text = TB.Fields("uf_transportadora").Value
        txt_cnpj_transportadora.Text = TB.Fields("cnpj_transportadora").Value
        txt_insc_transportadora.Text = TB.Fields("inscricao_transportadora").Value
        txt_placa_veiculo_transportadora.Text = TB.Fields("placa_veiculo").Value
        cmb_uf_transportadora.Text = TB.Fields("uf_veiculo").Value
        ' Quantity and the two weights use the same two-decimal format as the money fields.
        txt_quantidade_transportadora.Text = Format(TB.Fields("quantidade_volume").Value, "###0.00")
        txt_especie_transportadora.Text = TB.Fields("especie").Value
        txt_marca_transportadora.Text = TB.Fields("marca").Value
        txt_peso_bruto_transportadora.Text = Format(TB.Fields("peso_bruto").Value, "####0.00")
        txt_peso_liquido_transportadora.Text = Format(TB.Fields("peso_liquido").Value, "####0.00")
        'outras informações'
        txt_ordem_compra.Text = TB.Fields("id_ordem_compra").Value
        txt_numero_pedido_fabrica.Text = TB.Fields("id_pedido_fabrica").Value
        txt_id_venda_loja.Text = TB.Fields("id_venda").Value
        txt_id_historico_conta.Text = TB.Fields("id_historico_conta").Value
        cmb_descricao_historico_conta.Text = TB.Fields("descricao_historico").Value
        ' D/C and balance-sheet flags are shown as label text, not as editable controls.
        lbl_dc.Text = TB.Fields("d_c").Value
        txt_id_conta_contabil.Text = TB.Fields("id_conta_contabil").Value
        cmb_descricao_conta_contabil.Text = TB.Fields("descricao_conta_contabil").Value
        lbl_lancar_balancete.Text = TB.Fields("lancar_balancete").Value
        cmb_tipo_despesa.Text = TB.Fields("tipo_despesa").Value
    End Sub

    Private Sub cmb_forma_pagto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_forma_pagto.LostFocus
        ' Looks up the payment method by its exact description. On a miss, txt_forma_pagto keeps
        ' whatever it held before and focus returns to the combo.
        If cmb_forma_pagto.Text <> "" Then
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from forma_pagamento where descricao_fp = '" & EscaparSql(cmb_forma_pagto.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_forma_pagto.Text = (TB.Fields("id_fp").Value)
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
                cmb_forma_pagto.Focus()
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Besides the id, the payment condition supplies the number of installments, the first
    ''' installment and the interval, copied to their boxes as stored. A miss leaves those boxes
    ''' unchanged.
    ''' </summary>
    Private Sub cmb_condicao_pagamento_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_condicao_pagamento.LostFocus
        If cmb_condicao_pagamento.Text <> "" Then
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from condicao_pagamento where descricao_cp = '" & EscaparSql(cmb_condicao_pagamento.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_condicao_pagamento.Text = (TB.Fields("id_cp").Value)
                txt_qtde_parcela.Text = (TB.Fields("quantidade_parcela_cp").Value)
                txt_primeira_parcela.Text = (TB.Fields("primeira_parcela_cp").Value)
                txt_intervalo.Text = (TB.Fields("intervalo_cp").Value)
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
                cmb_condicao_pagamento.Focus()
            End If
            TB.Close()
        End If
    End Sub

    Private Sub cmb_transportadora_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_transportadora.LostFocus
        ' Fills the carrier block from the transportadora table. The cidade_transportadora column
        ' goes to the municipality text box, and uf_transportadora goes to
        ' cmb_municipio_transportadora, as in atualizar_form_nf_compra_a.
        If cmb_transportadora.Text <> "" Then
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from transportadora where razao_social_transportadora = '" & EscaparSql(cmb_transportadora.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_transportadora.Text = (TB.Fields("id_transportadora").Value)
                txt_endereco_tranportadora.Text = (TB.Fields("endereco_transportadora").Value)
                txt_bairro_transportadora.Text = (TB.Fields("bairro_transportadora").Value)
                txt_municipio_transportadora.Text = (TB.Fields("cidade_transportadora").Value)
                cmb_municipio_transportadora.Text = (TB.Fields("uf_transportadora").Value)
                txt_cnpj_transportadora.Text = (TB.Fields("cnpj_transportadora").Value)
                txt_insc_transportadora.Text = (TB.Fields("inscricao_transportadora").Value)
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
                cmb_transportadora.Focus()
            End If
            TB.Close()
        End If
    End Sub
    Private Sub txt_ordem_compra_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ordem_compra.LostFocus
        If txt_ordem_compra.Text <> "" Then
            ' The purchase order number is padded to nine digits before the query, e.g. 45 becomes
            ' 000000045, so it compares equal to the stored id.
            txt_ordem_compra.Text = txt_ordem_compra.Text.PadLeft(9, "0"c)
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from ordem_compra_a where id_ordem_compra = '" & EscaparSql(txt_ordem_compra.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' An order number that is not found raises no message and leaves the text as padded.
            If TB.RecordCount > 0 Then
                'verifica se existe essa ordem de compra para esse fornecedor. Caso nao exista alerta e deixa dados em branco'
                If TB.Fields("id_fornecedor").Value <> txt_fornecedor.Text Then
                    MsgBox("Esta ordem de compra não pertence a este fornecedor.", MsgBoxStyle.Information, "Informação.")
                    txt_ordem_compra.Text = ""
                    txt_ordem_compra.Focus()
                End If
                'caso existe, verificar se a mercadoria é igual a "Nao"'
                If TB.Fields("mercadoria_entregue").Value <> "Nao" Then
                    MsgBox("A mercadoria referente a esta ordem de compra já foi entregue.", MsgBoxStyle.Information, "Informação.")
                    txt_ordem_compra.Focus()
                End If
            End If
            TB.Close()
        End If
    End Sub
    Private Sub txt_id_venda_loja_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_venda_loja.LostFocus
        If txt_id_venda_loja.Text <> "" Then
            ' Pads the sale id to nine digits, as for the invoice and order numbers.
            txt_id_venda_loja.Text = txt_id_venda_loja.Text.PadLeft(9, "0"c)
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from venda_b where id_venda = '" & EscaparSql(txt_id_venda_loja.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' The grid is cleared only when the sale has items, so an unknown id leaves the
                ' previous items shown.
                dbg_item_venda.Rows.Clear()
                TB.MoveFirst()
                Do While TB.EOF = False
                    Dim r As New DataGridViewRow()
                    ' CreateCells builds the cells from the grid's columns. The four values are
                    ' then set by position: internal id, product code, quantity, description.
                    r.CreateCells(dbg_item_venda)
                    r.Cells(0).Value = TB.Fields("id_interno").Value
                    r.Cells(1).Value = TB.Fields("codigo_produto").Value
                    r.Cells(2).Value = TB.Fields("quantidade").Value
                    r.Cells(3).Value = TB.Fields("descricao_produto").Value
                    Me.dbg_item_venda.Rows.Add(r)
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
        End If
    End Sub

    Private Sub txt_cod_prod_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_cod_prod.LostFocus
        ' The lookup runs only on a fresh entry, when barcode and description are still blank. A
        ' code typed over an already filled product is not looked up again.
        If txt_cod_prod.Text <> "" And txt_barras.Text = "" And cmb_descricao_produto.Text = "" Then
            ' Product ids are padded to six digits, e.g. 42 becomes 000042.
            txt_cod_prod.Text = txt_cod_prod.Text.PadLeft(6, "0"c)
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open("Select * from produto where id_produto = '" & EscaparSql(txt_cod_prod.Text) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' Fills the barcode, description and unit of measure. Filling them also stops this
                ' lookup from running again until they are cleared.
                txt_barras.Text = (TB.Fields("codigo_barras").Value)
                cmb_descricao_produto.Text = (TB.Fields("descricao").Value)
                txt_um.Text = (TB.Fields("unidade_medida").Value)

            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
                txt_cod_prod.Focus()
            End If
            TB.Close()
        End If
    End Sub

End Class
