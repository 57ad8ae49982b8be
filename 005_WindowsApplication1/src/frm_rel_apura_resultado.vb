' Shows a results report for one sale, combining sale, customer, invoice, assembly and after-sales
' data across text fields and six grids. Buttons and shortcut keys lead to two shared routines: a
' search routine, and Rotina_Limpar, which empties the inputs and grids so a new query starts
' blank. The load routine only styles the grids, so their columns must exist before it runs. The
' verify button passes the after-sales code to frm_pesq_pos through vPesquisa1, which must be set
' before that form opens.
Partial Public Class frm_rel_apura_resultado
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Turns Enter into a Tab press so the user can move from field to field with Enter.
    ''' </summary>
    Private Sub frm_pesq_apura_resultado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            ' Marking the key as handled keeps the Enter character out of the focused control.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

    ''' <summary>
    ''' F4 runs the same search as the search button and F5 the same reset as the clear button.
    ''' Escape closes the form, and any other key passes through unchanged.
    ''' </summary>
    Private Sub frm_pesq_valor_receber_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.F4 Then
            Rotina_Pesquisa()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()

        End If


    End Sub

    Private Sub bt_verificar_Click(sender As Object, e As EventArgs) Handles bt_verificar.Click
        ' vPesquisa1 is assigned before Show so the search form opened next can read the typed
        ' code; an empty combo passes an empty string.
        vPesquisa1 = cmb_codigo_pos.Text
        frm_pesq_pos.Show()
    End Sub
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_rel_apura_resultado_Load(sender As Object, e As EventArgs)
        ' Columns are addressed by position, so each grid must already have at least as many
        ' columns as the highest index used for it here, or the indexer throws.
        dbg_produto_adquirido.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        dbg_produto_adquirido.Columns(0).Width = 100
        dbg_produto_adquirido.Columns(1).Width = 100
        dbg_produto_adquirido.Columns(2).Width = 500
        dbg_produto_adquirido.Columns(3).Width = 115
        dbg_produto_adquirido.Columns(4).Width = 115
        dbg_produto_adquirido.Columns(5).Width = 50

        dbg_entrada.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        dbg_entrada.Columns(0).Width = 600
        dbg_entrada.Columns(1).Width = 105
        dbg_entrada.Columns(2).Width = 110
        dbg_entrada.Columns(3).Width = 110

        dbg_saida.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        dbg_saida.Columns(0).Width = 450
        dbg_saida.Columns(1).Width = 105
        dbg_saida.Columns(2).Width = 110
        dbg_saida.Columns(3).Width = 110
        dbg_saida.Columns(3).Width = 150

        dbg_perda_produto.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        dbg_perda_produto.Columns(0).Width = 400
        dbg_perda_produto.Columns(1).Width = 100
        dbg_perda_produto.Columns(2).Width = 109
        dbg_perda_produto.Columns(3).Width = 320

        dbg_montagem.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        dbg_montagem.Columns(0).Width = 105
        dbg_montagem.Columns(1).Width = 355
        dbg_montagem.Columns(2).Width = 360
        dbg_montagem.Columns(3).Width = 110

        dbg_assistencia.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        dbg_assistencia.Columns(0).Width = 70
        dbg_assistencia.Columns(1).Width = 80
        dbg_assistencia.Columns(2).Width = 100
        dbg_assistencia.Columns(3).Width = 200
        dbg_assistencia.Columns(0).Width = 100
        dbg_assistencia.Columns(1).Width = 80
        dbg_assistencia.Columns(2).Width = 100
        dbg_assistencia.Columns(3).Width = 200

    End Sub

    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub
    ''' <summary>
    ''' Resets the whole report, so no value or grid row from the previous query survives into the
    ''' next one. Only the Text of the combo boxes is cleared, so their item lists stay available.
    ''' </summary>
    Private Sub Rotina_Limpar()


        Me.txt_codigo_venda.Text = ""
        Me.txt_id_cliente.Text = ""
        Me.txt_nome_cliente.Text = ""
        Me.txt_codigo_atendimento.Text = ""
        Me.cmb_nota_entrada.Text = ""
        Me.cmb_nota_saida.Text = ""
        Me.cmb_pos_venda.Text = ""
        Me.cmb_codigo_assistencia.Text = ""
        Me.dt_venda.Text = ""
        Me.dt_pedido_fabrica.Text = ""
        Me.dt_previsao_chegada.Text = ""
        Me.dt_previsao_entrega.Text = ""
        Me.dt_previsao_montagem.Text = ""
        Me.txt_valor_venda_bruto.Text = ""
        Me.txt_indice_financeira.Text = ""
        Me.txt_juros_pagos.Text = ""
        Me.txt_venda_liquida.Text = ""
        Me.txt_valor_entrada.Text = ""
        Me.txt_valor_parcela.Text = ""
        Me.txt_comissao_vendedor.Text = ""
        Me.txt_comissao_arquiteto.Text = ""
        Me.txt_comissao_montador.Text = ""
        Me.txt_comissao_outras.Text = ""
        Me.txt_valor_nfe_entrada.Text = ""
        Me.txt_custo_adicional.Text = ""
        Me.txt_valor_nfe_saida.Text = ""
        Me.txt_imposto_nfe_saida.Text = ""
        Me.txt_id_pagamento.Text = ""
        Me.txt_pagamento.Text = ""
        Me.txt_id_condicao_pag.Text = ""
        Me.txt_condicao_pag.Text = ""
        Me.dt_atendimento.Text = ""
        Me.txt_id_vendedor.Text = ""
        Me.txt_vendedor.Text = ""
        Me.txt_id_arquiteto.Text = ""
        Me.txt_arquiteto.Text = ""
        Me.txt_conhecimento_loja.Text = ""
        Me.txt_perspectiva_investimento.Text = ""
        Me.dt_medicao.Text = ""
        Me.dt_apresentacao.Text = ""
        Me.dt_fechamento.Text = ""
        ' Clearing the rows here and for the other grids below leaves them empty, ready for the
        ' next search to fill.
        Me.dbg_produto_adquirido.Rows.Clear()
        Me.cmb_n_nfe.Text = ""
        Me.dt_emissao.Text = ""
        Me.txt_xml.Text = ""
        Me.txt_chave_acesso_ent.Text = ""
        Me.txt_protocolo.Text = ""
        Me.txt_id_fornecedor.Text = ""
        Me.txt_fornecedor.Text = ""
        Me.txt_valor.Text = ""
        Me.dbg_entrada.Rows.Clear()
        Me.cmb_nfe_saida.Text = ""
        Me.dt_emissao_saida.Text = ""
        Me.txt_xml_saida.Text = ""
        Me.txt_chave_acesso_saida.Text = ""
        Me.txt_protocolo_saida.Text = ""
        Me.txt_lote.Text = ""
        Me.txt_valor_nfe.Text = ""
        Me.txt_valor_imposto.Text = ""
        Me.dbg_saida.Rows.Clear()
        Me.dbg_perda_produto.Rows.Clear()
        Me.dbg_montagem.Rows.Clear()
        Me.dbg_assistencia.Rows.Clear()
        Me.cmb_codigo_pos.Text = ""
        Me.dt_data.Text = ""
    End Sub


    Private Sub txt_codigo_venda_LostFocus(sender As Object, e As EventArgs) Handles txt_codigo_venda.LostFocus
        ' Pads the sale code to nine characters with leading zeros. For example, "123" becomes
        ' "000000123" and an empty box becomes "000000000". A value that is already nine or more
        ' characters long is left as it is.
        txt_codigo_venda.Text = txt_codigo_venda.Text.PadLeft(9, "0"c)

    End Sub

    ''' <summary>
    ''' This is the same entry point that F4 triggers, so the button and the key behave the same
    ''' way.
    ''' </summary>
    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        Rotina_Pesquisa()
    End Sub

End Class
