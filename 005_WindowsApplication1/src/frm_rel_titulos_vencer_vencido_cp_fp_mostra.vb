''' <summary>
''' Filters the accounts-payable due and overdue titles report and shows it when the form loads,
''' using the criteria on frm_rel_titulos_vencer_vencido_cp. The status combo chooses the branch
''' that builds the record selection formula. For "Pago", the sort combo also decides which date
''' field the date range tests. Each branch filters by supplier name, cost center and company id
''' ranges, and joins the report's company to vID_EMPRESA. Text from the controls passes through
''' TextoFormula before it goes into the formula.
''' </summary>
Public Class frm_rel_titulos_vencer_vencido_cp_fp_mostra

    Private Sub frm_rel_titulos_vencer_vencido_cp_fp_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        If frm_rel_titulos_vencer_vencido_cp.cmb_status.Text = "Todos" Then

            ' empresa1.id_empresa is fixed to vID_EMPRESA, while ct_pag1.id_empresa must fall in
            ' the typed company range, so both conditions apply together.
            rpt_titulos_vencer_vencidos_cp_FP1.RecordSelectionFormula = "{ct_pag1.razao_social} >= '" & TextoFormula(frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_inicial.Text) & "' and {ct_pag1.razao_social} <= '" & TextoFormula(frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_final.Text) & "' and {ct_pag1.id_ccusto} >= '" & TextoFormula(frm_rel_titulos_vencer_vencido_cp.txt_ccusto_inicial.Text) & "' and {ct_pag1.id_ccusto} <= '" & TextoFormula(frm_rel_titulos_vencer_vencido_cp.txt_ccusto_final.Text) & "' and {ct_pag1.data_vencimento} >= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {ct_pag1.data_vencimento} <= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_final.Value, "yyyy,MM,dd") & ") and {empresa1.id_empresa} = '" & vID_EMPRESA & "' and {ct_pag1.id_empresa} >= '" & TextoFormula(frm_rel_titulos_vencer_vencido_cp.TXT_EMPRESA_INICIAL.Text) & "' and {ct_pag1.id_empresa} <= '" & TextoFormula(frm_rel_titulos_vencer_vencido_cp.TXT_EMPRESA_FINAL.Text) & "'"
        ElseIf frm_rel_titulos_vencer_vencido_cp.cmb_status.Text = "Aberto" Then
            ' "Aberto" adds status = 'Aberto' and still uses the due date for the range.
            rpt_titulos_vencer_vencidos_cp_FP1.RecordSelectionFormula = "{ct_pag1.razao_social} >= '" & TextoFormula(frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_inicial.Text) & "' and {ct_pag1.razao_social} <= '" & TextoFormula(frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_final.Text) & "' and {ct_pag1.id_ccusto} >= '" & TextoFormula(frm_rel_titulos_vencer_vencido_cp.txt_ccusto_inicial.Text) & "' and {ct_pag1.id_ccusto} <= '" & TextoFormula(frm_rel_titulos_vencer_vencido_cp.txt_ccusto_final.Text) & "' and {ct_pag1.status} = 'Aberto' and {ct_pag1.data_vencimento} >= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {ct_pag1.data_vencimento} <= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_final.Value, "yyyy,MM,dd") & ") and {empresa1.id_empresa} = '" & vID_EMPRESA & "' and {ct_pag1.id_empresa} >= '" & TextoFormula(frm_rel_titulos_vencer_vencido_cp.TXT_EMPRESA_INICIAL.Text) & "' and {ct_pag1.id_empresa} <= '" & TextoFormula(frm_rel_titulos_vencer_vencido_cp.TXT_EMPRESA_FINAL.Text) & "'"
        ElseIf frm_rel_titulos_vencer_vencido_cp.cmb_status.Text = "Pago" Then
            ' For paid titles, the same dt_data_inicial..dt_data_final range is applied to the
            ' payment date when sorting by "Pagamento".
            If frm_rel_titulos_vencer_vencido_cp.cmb_ordenar_por.Text = "Pagamento" Then

                rpt_titulos_vencer_vencidos_cp_FP1.RecordSelectionFormula = "{ct_pag1.razao_social} >= '" & TextoFormula(frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_inicial.Text) & "' and {ct_pag1.razao_social} <= '" & TextoFormula(frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_final.Text) & "' and {ct_pag1.id_ccusto} >= '" & TextoFormula(frm_rel_titulos_vencer_vencido_cp.txt_ccusto_inicial.Text) & "' and {ct_pag1.id_ccusto} <= '" & TextoFormula(frm_rel_titulos_vencer_vencido_cp.txt_ccusto_final.Text) & "' and {ct_pag1.status} = 'Pago' and {ct_pag1.data_pagamento} >= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {ct_pag1.data_pagamento} <= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_final.Value, "yyyy,MM,dd") & ") and {empresa1.id_empresa} = '" & vID_EMPRESA & "' and {ct_pag1.id_empresa} >= '" & TextoFormula(frm_rel_titulos_vencer_vencido_cp.TXT_EMPRESA_INICIAL.Text) & "' and {ct_pag1.id_empresa} <= '" & TextoFormula(frm_rel_titulos_vencer_vencido_cp.TXT_EMPRESA_FINAL.Text) & "'"
            Else
                ' Sorting by "Vencimento" applies the range to the due date instead. With any
                ' other sort text, or any status other than the three listed, no branch runs and
                ' the report keeps its existing formula.
                If frm_rel_titulos_vencer_vencido_cp.cmb_ordenar_por.Text = "Vencimento" Then
                    rpt_titulos_vencer_vencidos_cp_FP1.RecordSelectionFormula = "{ct_pag1.razao_social} >= '" & TextoFormula(frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_inicial.Text) & "' and {ct_pag1.razao_social} <= '" & TextoFormula(frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_final.Text) & "' and {ct_pag1.id_ccusto} >= '" & TextoFormula(frm_rel_titulos_vencer_vencido_cp.txt_ccusto_inicial.Text) & "' and {ct_pag1.id_ccusto} <= '" & TextoFormula(frm_rel_titulos_vencer_vencido_cp.txt_ccusto_final.Text) & "' and {ct_pag1.status} = 'Pago' and {ct_pag1.data_vencimento} >= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {ct_pag1.data_vencimento} <= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_final.Value, "yyyy,MM,dd") & ") and {empresa1.id_empresa} = '" & vID_EMPRESA & "' and {ct_pag1.id_empresa} >= '" & TextoFormula(frm_rel_titulos_vencer_vencido_cp.TXT_EMPRESA_INICIAL.Text) & "' and {ct_pag1.id_empresa} <= '" & TextoFormula(frm_rel_titulos_vencer_vencido_cp.TXT_EMPRESA_FINAL.Text) & "'"
                End If


            End If

        End If

        ' Binding and refreshing after the formula is set makes the viewer run the report with the
        ' chosen filter.
        rpt_relatorio.ReportSource = rpt_titulos_vencer_vencidos_cp_FP1
        rpt_relatorio.Refresh()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Escapes single quotes by doubling them so values such as "d'agua" cannot close the quoted
    ''' literal early. Nothing becomes an empty string.
    ''' </summary>
    Private Shared Function TextoFormula(ByVal valor As String) As String
        If valor Is Nothing Then Return String.Empty
        Return valor.Replace("'", "''")
    End Function
End Class
