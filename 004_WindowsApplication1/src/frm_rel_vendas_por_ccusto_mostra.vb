''' <summary>
''' Builds a record filter from the date, user, cost-centre, fp and cp ranges typed on
''' frm_rel_vendas, attaches it to the report, and shows that report in the viewer when this form
''' loads.
''' </summary>
Public Class frm_rel_vendas_por_ccusto_mostra


    Private Sub frm_rel_vendas_por_ccusto_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Dates become date(yyyy,MM,dd) calls with zero-padded month and day. Text bounds sit
        ' inside single quotes, so each one passes through TextoFormula. The last clause drops
        ' rows whose id_venda is empty.
        rpt_venda_por_ccusto1.RecordSelectionFormula = "{venda_a1.data_venda} >= " & _
        "date(" & Format(frm_rel_vendas.dt_data_inicial.Value, "yyyy,MM,dd") & _
        ") and {venda_a1.data_venda} <= date(" & Format(frm_rel_vendas.dt_data_final.Value, "yyyy,MM,dd") & _
        ") and {venda_a1.id_usuario} >= '" & TextoFormula(frm_rel_vendas.txt_id_usuario_inicial.Text) & "' " & _
        " and {venda_a1.id_usuario} <= '" & TextoFormula(frm_rel_vendas.txt_id_usuario_final.Text) & "'" & _
        " and {venda_a1.id_ccusto} >= '" & TextoFormula(frm_rel_vendas.txt_ccusto_inicial.Text) & _
        "' and {venda_a1.id_ccusto} <= '" & TextoFormula(frm_rel_vendas.txt_ccusto_final.Text) & _
        "' and {venda_a1.id_fp} >= '" & TextoFormula(frm_rel_vendas.txt_id_fp_inicial.Text) & _
        "' and {venda_a1.id_fp} <= '" & TextoFormula(frm_rel_vendas.txt_id_fp_final.Text) & _
        "' and {venda_a1.id_cp} >= '" & TextoFormula(frm_rel_vendas.txt_id_cp_inicial.Text) & _
        "' and {venda_a1.id_cp} <= '" & TextoFormula(frm_rel_vendas.txt_id_cp_final.Text) & _
        "' and {venda_a1.id_venda} <> ''"

        ' The formula is set before binding and refreshing, so the viewer renders only the
        ' filtered records.
        relatorio.ReportSource = rpt_venda_por_ccusto1
        relatorio.Refresh()

    End Sub

    ''' <summary>
    ''' Doubles each single quote, so d'agua becomes d''agua and stays inside the quoted literal.
    ''' </summary>
    Private Function TextoFormula(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function


End Class
