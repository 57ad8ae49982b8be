''' <summary>
''' Shows the payables due and overdue report, filtered by values read from the controls of
''' frm_rel_titulos_vencer_vencido_cp. On load it builds a record selection formula from the
''' supplier, cost-center, date and company ranges and the chosen status, then binds the report
''' object to the viewer and refreshes it. The filter form's controls are read through its default
''' instance at load time, so they must already hold the user's choices when this form opens.
''' </summary>
Public Class frm_rel_titulos_vencer_vencido_cp_mostra
    ''' <summary>
    ''' Doubles each single quote so typed text stays inside the quoted literal of the formula: a'b
    ''' becomes a''b. Nothing passes through as Nothing.
    ''' </summary>
    Private Shared Function EscapaTexto(ByVal texto As String) As String
        If texto Is Nothing Then Return texto
        Return texto.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Every range uses inclusive &gt;= and &lt;= bounds. Supplier, cost-center and company bounds
    ''' are compared as quoted text. Each date is formatted as yyyy,MM,dd, which gives the three
    ''' comma-separated numbers for year, month and day that the formula's date() function takes.
    ''' </summary>
    Private Sub frm_rel_titulos_vencer_vencido_cp_mostra_Load(sender As Object, e As EventArgs) Handles Me.Load
        'CARREGA O RELATÓRIO

        If frm_rel_titulos_vencer_vencido_cp.cmb_status.Text = "Todos" Then
            rpt_titulos_vencer_vencidos_cp1.RecordSelectionFormula = "{ct_pag1.razao_social} >= '" & EscapaTexto(frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_inicial.Text) & "' and {ct_pag1.razao_social} <= '" & EscapaTexto(frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_final.Text) & "' and {ct_pag1.id_ccusto} >= '" & EscapaTexto(frm_rel_titulos_vencer_vencido_cp.txt_ccusto_inicial.Text) & "' and {ct_pag1.id_ccusto} <= '" & EscapaTexto(frm_rel_titulos_vencer_vencido_cp.txt_ccusto_final.Text) & "' and {ct_pag1.data_vencimento} >= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {ct_pag1.data_vencimento} <= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_final.Value, "yyyy,MM,dd") & ") and {empresa1.id_empresa} = '" & vID_EMPRESA & "' and {ct_pag1.id_empresa} >= '" & EscapaTexto(frm_rel_titulos_vencer_vencido_cp.TXT_EMPRESA_INICIAL.Text) & "' and {ct_pag1.id_empresa} <= '" & EscapaTexto(frm_rel_titulos_vencer_vencido_cp.TXT_EMPRESA_FINAL.Text) & "'"
        ElseIf frm_rel_titulos_vencer_vencido_cp.cmb_status.Text = "Aberto" Then
            rpt_titulos_vencer_vencidos_cp1.RecordSelectionFormula = "{ct_pag1.razao_social} >= '" & EscapaTexto(frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_inicial.Text) & "' and {ct_pag1.razao_social} <= '" & EscapaTexto(frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_final.Text) & "' and {ct_pag1.id_ccusto} >= '" & EscapaTexto(frm_rel_titulos_vencer_vencido_cp.txt_ccusto_inicial.Text) & "' and {ct_pag1.id_ccusto} <= '" & EscapaTexto(frm_rel_titulos_vencer_vencido_cp.txt_ccusto_final.Text) & "' and {ct_pag1.status} = 'Aberto' and {ct_pag1.data_vencimento} >= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {ct_pag1.data_vencimento} <= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_final.Value, "yyyy,MM,dd") & ") and {empresa1.id_empresa} = '" & vID_EMPRESA & "' and {ct_pag1.id_empresa} >= '" & EscapaTexto(frm_rel_titulos_vencer_vencido_cp.TXT_EMPRESA_INICIAL.Text) & "' and {ct_pag1.id_empresa} <= '" & EscapaTexto(frm_rel_titulos_vencer_vencido_cp.TXT_EMPRESA_FINAL.Text) & "'"
        Else
            If frm_rel_titulos_vencer_vencido_cp.cmb_status.Text = "Pago" Then
                ' For paid titles the ordering combo decides which date the range applies to.
                ' "Pagamento" bounds by payment date. If the combo holds neither value, no formula
                ' is set.
                If frm_rel_titulos_vencer_vencido_cp.cmb_ordenar_por.Text = "Pagamento" Then
                    rpt_titulos_vencer_vencidos_cp1.RecordSelectionFormula = "{ct_pag1.razao_social} >= '" & EscapaTexto(frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_inicial.Text) & "' and {ct_pag1.razao_social} <= '" & EscapaTexto(frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_final.Text) & "' and {ct_pag1.id_ccusto} >= '" & EscapaTexto(frm_rel_titulos_vencer_vencido_cp.txt_ccusto_inicial.Text) & "' and {ct_pag1.id_ccusto} <= '" & EscapaTexto(frm_rel_titulos_vencer_vencido_cp.txt_ccusto_final.Text) & "' and {ct_pag1.status} = 'Pago' and {ct_pag1.data_pagamento} >= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {ct_pag1.data_pagamento} <= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_final.Value, "yyyy,MM,dd") & ") and {empresa1.id_empresa} = '" & vID_EMPRESA & "' and {ct_pag1.id_empresa} >= '" & EscapaTexto(frm_rel_titulos_vencer_vencido_cp.TXT_EMPRESA_INICIAL.Text) & "' and {ct_pag1.id_empresa} <= '" & EscapaTexto(frm_rel_titulos_vencer_vencido_cp.TXT_EMPRESA_FINAL.Text) & "'"
                ElseIf frm_rel_titulos_vencer_vencido_cp.cmb_ordenar_por.Text = "Vencimento" Then
                    ' Paid titles bounded by due date instead of payment date.
                    rpt_titulos_vencer_vencidos_cp1.RecordSelectionFormula = "{ct_pag1.razao_social} >= '" & EscapaTexto(frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_inicial.Text) & "' and {ct_pag1.razao_social} <= '" & EscapaTexto(frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_final.Text) & "' and {ct_pag1.id_ccusto} >= '" & EscapaTexto(frm_rel_titulos_vencer_vencido_cp.txt_ccusto_inicial.Text) & "' and {ct_pag1.id_ccusto} <= '" & EscapaTexto(frm_rel_titulos_vencer_vencido_cp.txt_ccusto_final.Text) & "' and {ct_pag1.status} = 'Pago' and {ct_pag1.data_vencimento} >= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {ct_pag1.data_vencimento} <= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_final.Value, "yyyy,MM,dd") & ") and {empresa1.id_empresa} = '" & vID_EMPRESA & "' and {ct_pag1.id_empresa} >= '" & EscapaTexto(frm_rel_titulos_vencer_vencido_cp.TXT_EMPRESA_INICIAL.Text) & "' and {ct_pag1.id_empresa} <= '" & EscapaTexto(frm_rel_titulos_vencer_vencido_cp.TXT_EMPRESA_FINAL.Text) & "'"
                End If
            End If
        End If

        ' The report object is assigned only after its selection formula is set, and Refresh makes
        ' the viewer load it with the current filter.
        relatorio.ReportSource = rpt_titulos_vencer_vencidos_cp1
        relatorio.Refresh()
    End Sub

    ''' <summary>
    ''' Only closes this viewer window. The filter form is left untouched.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
