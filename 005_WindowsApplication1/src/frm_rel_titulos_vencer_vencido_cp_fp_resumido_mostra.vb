''' <summary>
''' Formulário para exibir os relatórios resumidos de Títulos a Vencer/Vencidos a PAGAR.
''' Responsável por carregar o relatório (.rpt) e aplicar as fórmulas de seleção de registros
''' baseadas nos parâmetros (Fornecedor, Datas, Status) informados na tela anterior
''' (frm_rel_titulos_vencer_vencido_cp).
''' </summary>
Public Class frm_rel_titulos_vencer_vencido_cp_fp_resumido_mostra

    ' <summary>
    ' Carrega o relatório Crystal Report ao abrir o formulário, aplicando as fórmulas de seleção
    ' com base nos status (Todos, Aberto, Pago) e intervalos de Fornecedor e Data.
    ' As variáveis de filtro são acessadas via 'My.Forms.frm_rel_titulos_vencer_vencido_cp'.
    ' </summary>
    Private Sub frm_rel_titulos_vencer_vencido_cp_fp_resumido_mostra_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Lógica para status 'Todos'
        If frm_rel_titulos_vencer_vencido_cp.cmb_status.Text = "Todos" Then

            Me.rpt_rel_contas_pagar_resumido1.RecordSelectionFormula = ("{ct_pag1.razao_social} >= '" & EscapaFormula(frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_inicial.Text) & _
                                                                       "' and {ct_pag1.razao_social} <= '" & EscapaFormula(frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_final.Text) & _
                                                                       "' and {ct_pag1.data_vencimento} >= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_inicial.Value, "yyyy,MM,dd") & _
                                                                       ") and {ct_pag1.data_vencimento} <= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_final.Value, "yyyy,MM,dd") & _
                                                                       ") and {empresa1.id_empresa} = '" & vID_EMPRESA & _
                                                                       "' and {ct_pag1.id_empresa} >= '" & EscapaFormula(frm_rel_titulos_vencer_vencido_cp.TXT_EMPRESA_INICIAL.Text) & _
                                                                       "' and {ct_pag1.id_empresa} <= '" & EscapaFormula(frm_rel_titulos_vencer_vencido_cp.TXT_EMPRESA_FINAL.Text) & "'")

            ' Lógica para status 'Aberto'
        ElseIf frm_rel_titulos_vencer_vencido_cp.cmb_status.Text = "Aberto" Then

            Me.rpt_rel_contas_pagar_resumido1.RecordSelectionFormula = ("{ct_pag1.razao_social} >= '" & EscapaFormula(frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_inicial.Text) & _
                   "' and {ct_pag1.razao_social} <= '" & EscapaFormula(frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_final.Text) & _
                                                                       "' and {ct_pag1.status} = '" & frm_rel_titulos_vencer_vencido_cp.cmb_status.Text & _
                                                                       "' and {ct_pag1.data_vencimento} >= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_inicial.Value, "yyyy,MM,dd") & _
                                                                       ") and {ct_pag1.data_vencimento} <= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_final.Value, "yyyy,MM,dd") & _
                                                                       ") and {empresa1.id_empresa} = '" & vID_EMPRESA & _
                                                                       "' and {ct_pag1.id_empresa} >= '" & EscapaFormula(frm_rel_titulos_vencer_vencido_cp.TXT_EMPRESA_INICIAL.Text) & _
                                                                       "' and {ct_pag1.id_empresa} <= '" & EscapaFormula(frm_rel_titulos_vencer_vencido_cp.TXT_EMPRESA_FINAL.Text) & "'")
            ' Lógica para status 'Pago'
        ElseIf frm_rel_titulos_vencer_vencido_cp.cmb_status.Text = "Pago" Then

            ' Se ordena por 'Pagamento'
            If frm_rel_titulos_vencer_vencido_cp.cmb_ordenar_por.Text = "Pagamento" Then

                ' For paid titles ordered by Pagamento, the date range is applied to
                ' {ct_pag1.data_pagamento} instead of the due date. The chosen dates therefore
                ' select titles by the day they were paid. The supplier, status and company terms
                ' are the same as in the other branches.
                Me.rpt_rel_contas_pagar_resumido1.RecordSelectionFormula = ("{ct_pag1.razao_social} >= '" & EscapaFormula(frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_inicial.Text) & _
                        "' and {ct_pag1.razao_social} <= '" & EscapaFormula(frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_final.Text) & _
                                                                           "' and {ct_pag1.status} = '" & frm_rel_titulos_vencer_vencido_cp.cmb_status.Text & _
                                                                           "' and {ct_pag1.data_pagamento} >= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_inicial.Value, "yyyy,MM,dd") & _
                                                                           ") and {ct_pag1.data_pagamento} <= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_final.Value, "yyyy,MM,dd") & _
                                                                           ") and {empresa1.id_empresa} = '" & vID_EMPRESA & _
                                                                           "' and {ct_pag1.id_empresa} >= '" & EscapaFormula(frm_rel_titulos_vencer_vencido_cp.TXT_EMPRESA_INICIAL.Text) & _
                                                                           "' and {ct_pag1.id_empresa} <= '" & EscapaFormula(frm_rel_titulos_vencer_vencido_cp.TXT_EMPRESA_FINAL.Text) & "'")
                ' Se ordena por 'Vencimento'
            ElseIf frm_rel_titulos_vencer_vencido_cp.cmb_ordenar_por.Text = "Vencimento" Then

                ' For paid titles ordered by Vencimento, the date range goes back to
                ' {ct_pag1.data_vencimento}. A title paid inside the range but due outside it is
                ' left out here, though it would appear under Pagamento. If the order combo holds
                ' any other text, no formula is assigned in this Pago path. The same holds when
                ' the status combo matches none of the three branches. In both cases the report
                ' keeps whatever selection formula it already had.
                Me.rpt_rel_contas_pagar_resumido1.RecordSelectionFormula = ("{ct_pag1.razao_social} >= '" & EscapaFormula(frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_inicial.Text) & _
                       "' and {ct_pag1.razao_social} <= '" & EscapaFormula(frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_final.Text) & _
                                                                           "' and {ct_pag1.status} = '" & frm_rel_titulos_vencer_vencido_cp.cmb_status.Text & _
                                                                           "' and {ct_pag1.data_vencimento} >= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_inicial.Value, "yyyy,MM,dd") & _
                                                                           ") and {ct_pag1.data_vencimento} <= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_final.Value, "yyyy,MM,dd") & _
                                                                           ") and {empresa1.id_empresa} = '" & vID_EMPRESA & _
                                                                           "' and {ct_pag1.id_empresa} >= '" & EscapaFormula(frm_rel_titulos_vencer_vencido_cp.TXT_EMPRESA_INICIAL.Text) & _
                                                                           "' and {ct_pag1.id_empresa} <= '" & EscapaFormula(frm_rel_titulos_vencer_vencido_cp.TXT_EMPRESA_FINAL.Text) & "'")
            End If
        End If


        ' Associa o relatório ao CrystalReportViewer e atualiza a visualização
        Me.rpt_relatorio.ReportSource = Me.rpt_rel_contas_pagar_resumido1
        ' The report source is assigned only after the selection formula has been set, so the
        ' viewer loads the report with the filter already in place. Refresh then makes the viewer
        ' read the records again under that formula.
        Me.rpt_relatorio.Refresh()

    End Sub

    ' <summary>
    ' Duplica as aspas simples para uso seguro do texto dentro da fórmula de seleção.
    ' </summary>
    Private Function EscapaFormula(ByVal valor As String) As String
        ' Each single quote is doubled, because every text value is placed inside a single-quoted
        ' literal in the formula. For example, AB'C becomes AB''C, which the formula reads as the
        ' single text AB'C rather than as the end of the literal. Only the supplier and company
        ' texts pass through this function.
        Return Replace(valor, "'", "''")
    End Function

    ' <summary>
    ' Fecha o formulário de visualização do relatório.
    ' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Closing only disposes of this viewer form. The filter form keeps its values, so the
        ' report can be opened again with the same choices.
        Me.Close()
    End Sub

End Class
