' Drives a sales result report form whose text boxes, combo boxes and six grids are filled by
' Rotina_Pesquisa and emptied by Rotina_Limpar. A search runs from F4, the search button, or
' whenever the sale code box loses focus, after that code is zero-padded. Clearing runs from F5 or
' the clear button. Enter is turned into Tab, so typing a sale code and pressing Enter moves focus
' away from the box and so also starts the search. Load sets only the grids' zebra striping and
' column widths.
Partial Public Class frm_rel_apura_resultado
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This form-level handler only sees keys typed in child controls when the form's KeyPreview is
    ''' enabled.
    ''' </summary>
    Private Sub frm_pesq_apura_resultado_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' Stops the Enter character from reaching the focused control, so it does not act on
            ' it.
            e.Handled = True 'Set Handled to True, to suppress the KeyPress event
            ' Focus moves to the next control in tab order, which fires LostFocus on the control
            ' being left, including txt_codigo_venda.
            SendKeys.Send("{TAB}") 'Generate a Tab key press event
        End If
    End Sub

    ''' <summary>
    ''' F4 searches, F5 clears every field and grid, and Esc closes the form without asking.
    ''' </summary>
    Private Sub frm_pesq_valor_receber_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Call Rotina_Pesquisa()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub bt_verificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_verificar.Click
        ' vPesquisa1 is assigned before frm_pesq_pos is shown, so the value is already set when
        ' that form opens.
        vPesquisa1 = cmb_codigo_pos.Text
        frm_pesq_pos.Show()
    End Sub


    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Columns are addressed by index, so each grid must already have at least as many columns as
    ''' the highest index used here, or an ArgumentOutOfRangeException is thrown.
    ''' </summary>
    Private Sub frm_rel_apura_resultado_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'Abre o formulario.
        Dim sis_cor As Color

        ' Alternate rows get a light yellow background; the same striping is applied to every grid
        ' below.
        Me.dbg_produto_adquirido.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        dbg_produto_adquirido.Columns(0).Width = 100
        dbg_produto_adquirido.Columns(1).Width = 100
        dbg_produto_adquirido.Columns(2).Width = 500
        dbg_produto_adquirido.Columns(3).Width = 115
        dbg_produto_adquirido.Columns(4).Width = 115
        dbg_produto_adquirido.Columns(5).Width = 50

        Me.dbg_entrada.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        dbg_entrada.Columns(0).Width = 600
        dbg_entrada.Columns(1).Width = 105
        dbg_entrada.Columns(2).Width = 110
        dbg_entrada.Columns(3).Width = 110

        Me.dbg_saida.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        dbg_saida.Columns(0).Width = 450
        dbg_saida.Columns(1).Width = 105
        dbg_saida.Columns(2).Width = 110
        dbg_saida.Columns(3).Width = 110
        dbg_saida.Columns(3).Width = 150


        'Aplica efeito zebrado
        Me.dbg_perda_produto.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow

        dbg_perda_produto.Columns(0).Width = 400
        dbg_perda_produto.Columns(1).Width = 100
        dbg_perda_produto.Columns(2).Width = 109
        dbg_perda_produto.Columns(3).Width = 320


        'Confi de largura
        Me.dbg_montagem.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        dbg_montagem.Columns(0).Width = 105
        dbg_montagem.Columns(1).Width = 355
        dbg_montagem.Columns(2).Width = 360
        dbg_montagem.Columns(3).Width = 110

        'Confi de largura
        Me.dbg_assistencia.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        dbg_assistencia.Columns(0).Width = 70
        dbg_assistencia.Columns(1).Width = 80
        dbg_assistencia.Columns(2).Width = 100
        dbg_assistencia.Columns(3).Width = 200

        dbg_assistencia.Columns(0).Width = 100
        dbg_assistencia.Columns(1).Width = 80
        dbg_assistencia.Columns(2).Width = 100
        dbg_assistencia.Columns(3).Width = 200


    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar()
    End Sub

    ''' <summary>
    ''' Sets every listed control's Text to an empty string and removes all rows from the six grids.
    ''' It is shared by F5 and the clear button, so a control added to the form must also be added
    ''' here to be reset.
    ''' </summary>
    Private Sub Rotina_Limpar()

        txt_codigo_venda.Text = ""
        txt_id_cliente.Text = ""
        txt_nome_cliente.Text = ""
        txt_codigo_atendimento.Text = ""
        cmb_nota_entrada.Text = ""
        cmb_nota_saida.Text = ""
        cmb_pos_venda.Text = ""
        cmb_codigo_assistencia.Text = ""

        dt_venda.Text = ""
        dt_pedido_fabrica.Text = ""
        dt_previsao_chegada.Text = ""
        dt_previsao_entrega.Text = ""
        dt_previsao_montagem.Text = ""

        txt_valor_venda_bruto.Text = ""
        txt_indice_financeira.Text = ""
        txt_juros_pagos.Text = ""
        txt_venda_liquida.Text = ""
        txt_valor_entrada.Text = ""
        txt_valor_parcela.Text = ""
        txt_comissao_vendedor.Text = ""
        txt_comissao_arquiteto.Text = ""
        txt_comissao_montador.Text = ""
        txt_comissao_outras.Text = ""
        txt_valor_nfe_entrada.Text = ""
        txt_custo_adicional.Text = ""
        txt_valor_nfe_saida.Text = ""
        txt_imposto_nfe_saida.Text = ""


        txt_id_pagamento.Text = ""
        txt_pagamento.Text = ""

        txt_id_condicao_pag.Text = ""
        txt_condicao_pag.Text = ""

        dt_atendimento.Text = ""

        txt_id_vendedor.Text = ""
        txt_vendedor.Text = ""

        txt_id_arquiteto.Text = ""
        txt_arquiteto.Text = ""

        txt_conhecimento_loja.Text = ""
        txt_perspectiva_investimento.Text = ""

        dt_medicao.Text = ""
        dt_apresentacao.Text = ""
        dt_fechamento.Text = ""


        dbg_produto_adquirido.Rows.Clear()

        cmb_n_nfe.Text = ""
        dt_emissao.Text = ""
        txt_xml.Text = ""
        txt_chave_acesso_ent.Text = ""
        txt_protocolo.Text = ""
        txt_id_fornecedor.Text = ""
        txt_fornecedor.Text = ""
        txt_valor.Text = ""

        dbg_entrada.Rows.Clear()

        cmb_nfe_saida.Text = ""
        dt_emissao_saida.Text = ""
        txt_xml_saida.Text = ""
        txt_chave_acesso_saida.Text = ""
        txt_protocolo_saida.Text = ""
        txt_lote.Text = ""
        txt_valor_nfe.Text = ""
        txt_valor_imposto.Text = ""

        dbg_saida.Rows.Clear()
        dbg_perda_produto.Rows.Clear()
        dbg_montagem.Rows.Clear()
        dbg_assistencia.Rows.Clear()
        cmb_codigo_pos.Text = ""
        dt_data.Text = ""

    End Sub

    Private Sub txt_codigo_venda_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_codigo_venda.LostFocus
        ' Left-pads with zeros to nine characters, e.g. "123" becomes "000000123" and an empty box
        ' becomes "000000000". Text already nine or more characters long is left as is.
        txt_codigo_venda.Text = txt_codigo_venda.Text.PadLeft(9, "0"c)
        ' The search runs on every focus loss, even when the code has not changed.
        Rotina_Pesquisa()
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        Call Rotina_Pesquisa()
    End Sub

End Class
