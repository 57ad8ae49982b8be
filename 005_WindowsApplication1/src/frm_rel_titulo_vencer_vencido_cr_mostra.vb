''' <summary>
''' Restricts the receivables report to due and overdue titles when the form loads, using ranges for
''' client name, cost center, due date, payment form and company plus an exact status, all read from
''' frm_rel_titulo_vencer_vencido_cr, then hands the report to the viewer. Each range is inclusive
''' at both ends and always applied. The button only closes this viewer form.
''' </summary>
Public Class frm_rel_titulo_vencer_vencido_cr_mostra

    ''' <summary>
    ''' Text criteria have single quotes doubled. The date pickers are formatted as yyyy,MM,dd so
    ''' they become the year, month and day arguments of the formula's date() function. The joined
    ''' company record must equal vID_EMPRESA.
    ''' </summary>
    Private Sub frm_rel_titulo_vencer_vencido_cr_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'CLIENTE
        rpt_titulos_vencer_vencidos_cr1.RecordSelectionFormula = "{ct_rec1.razao_social} >= '" & Replace(frm_rel_titulo_vencer_vencido_cr.cmb_cliente_inicial.Text, "'", "''") & "' and {ct_rec1.razao_social} <= '" & Replace(frm_rel_titulo_vencer_vencido_cr.cmb_cliente_final.Text, "'", "''") & "' " & _
        "and {ct_rec1.id_ccusto} >= '" & Replace(frm_rel_titulo_vencer_vencido_cr.txt_ccusto_inicial.Text, "'", "''") & "' and {ct_rec1.id_ccusto} <= '" & Replace(frm_rel_titulo_vencer_vencido_cr.txt_ccusto_final.Text, "'", "''") & "' " & _
        "and {ct_rec1.status} = '" & Replace(frm_rel_titulo_vencer_vencido_cr.cmb_status.Text, "'", "''") & "' " & _
        "and {ct_rec1.data_vencimento} >= date(" & Format(frm_rel_titulo_vencer_vencido_cr.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {ct_rec1.data_vencimento} <= date(" & Format(frm_rel_titulo_vencer_vencido_cr.dt_data_final.Value, "yyyy,MM,dd") & ") " & _
        "and {ct_rec1.id_fp} >= '" & Replace(frm_rel_titulo_vencer_vencido_cr.txt_fp_inicial.Text, "'", "''") & "' and {ct_rec1.id_fp} <= '" & Replace(frm_rel_titulo_vencer_vencido_cr.txt_fp_final.Text, "'", "''") & "' " & _
        "AND {ct_rec1.id_empresa} >= '" & Replace(frm_rel_titulo_vencer_vencido_cr.TXT_EMPRESA_INICIAL.Text, "'", "''") & "' " & _
        "and {ct_rec1.id_empresa} <= '" & Replace(frm_rel_titulo_vencer_vencido_cr.TXT_EMPRESA_FINAL.Text, "'", "''") & "' " & _
        "and {empresa1.id_empresa} = '" & vID_EMPRESA & "'"

        relatorio.ReportSource = rpt_titulos_vencer_vencidos_cr1
        ' Refreshing after the source is assigned makes the viewer re-read the data under the new
        ' selection formula.
        relatorio.Refresh()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
