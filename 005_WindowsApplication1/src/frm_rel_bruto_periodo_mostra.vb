' Shows a Crystal Reports sales report filtered by the ranges typed into frm_rel_vendas and by the
' company in frm_menu. On load it builds the record selection formula from those forms' current
' values, then attaches the report to the viewer and refreshes it. Both forms must be open and
' filled in before this one loads.
Imports CrystalDecisions.CrystalReports.Engine

Public Class frm_rel_bruto_periodo_mostra

    Private Sub frm_rel_bruto_periodo_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Dates are formatted as year,month,day to fill Crystal's date(y,m,d) call. Text bounds go
        ' into quoted literals with each ' doubled, so a'b becomes 'a''b'. Every range is
        ' inclusive and compares strings, so '10' sorts before '9'. The id_venda test drops rows
        ' whose sale id is empty.
        rpt_bruto_periodo1.RecordSelectionFormula = "{venda_a1.data_venda} >= date(" & Format(frm_rel_vendas.dt_data_inicial.Value, "yyyy,MM,dd") & ")" & _
                                                      " and {venda_a1.data_venda} <= date(" & Format(frm_rel_vendas.dt_data_final.Value, "yyyy,MM,dd") & ")" & _
                                                      " and {venda_a1.id_usuario} >= '" & Replace(frm_rel_vendas.txt_id_usuario_inicial.Text, "'", "''") & "' " & _
                                                      " and {venda_a1.id_usuario} <= '" & Replace(frm_rel_vendas.txt_id_usuario_final.Text, "'", "''") & "'" & _
                                                      " and {venda_a1.id_ccusto} >= '" & Replace(frm_rel_vendas.txt_ccusto_inicial.Text, "'", "''") & "'" & _
                                                      " and {venda_a1.id_ccusto} <= '" & Replace(frm_rel_vendas.txt_ccusto_final.Text, "'", "''") & "'" & _
                                                      " and {venda_a1.id_fp} >= '" & Replace(frm_rel_vendas.txt_id_fp_inicial.Text, "'", "''") & "'" & _
                                                      " and {venda_a1.id_fp} <= '" & Replace(frm_rel_vendas.txt_id_fp_final.Text, "'", "''") & "'" & _
                                                      " and {venda_a1.id_cp} >= '" & Replace(frm_rel_vendas.txt_id_cp_inicial.Text, "'", "''") & "'" & _
                                                      " and {venda_a1.id_cp} <= '" & Replace(frm_rel_vendas.txt_id_cp_final.Text, "'", "''") & "'" & _
                                                      " and {venda_a1.id_venda} <> '" & "'" & _
                                                      " and {venda_a1.id_empresa} >= '" & Replace(frm_rel_vendas.TXT_EMPRESA_INICIAL.Text, "'", "''") & "'" & _
                                                      " and {venda_a1.id_empresa} <= '" & Replace(frm_rel_vendas.TXT_EMPRESA_FINAL.Text, "'", "''") & "'" & _
                                                      " and {empresa1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") & "'"
        ' The formula is set before the report is attached and refreshed, so the viewer queries
        ' with the new filter.
        relatorio.ReportSource = rpt_bruto_periodo1
        relatorio.Refresh()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
