''' <summary>
''' Shows the sales follow-up report, filtered on load by the date, client and sale id ranges read
''' from the open frm_rel_pos_venda.
''' </summary>
Public Class frm_rel_pos_venda_mostra

    Private Sub frm_rel_pos_venda_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Every bound is inclusive; dates become date(yyyy,MM,dd) and single quotes in text are
        ' doubled, so A'B becomes 'A''B'.
        rpt_rel_pos_venda1.RecordSelectionFormula = "{pos_venda1.data_pos} >= date(" & Format(frm_rel_pos_venda.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {pos_venda1.data_pos} <= date(" & Format(frm_rel_pos_venda.dt_data_final.Value, "yyyy,MM,dd") & ") and {pos_venda1.razao_social} >= '" & Replace(frm_rel_pos_venda.cmb_cliente_inicial.Text, "'", "''") & "' and {pos_venda1.razao_social} <= '" & Replace(frm_rel_pos_venda.cmb_cliente_final.Text, "'", "''") & "' and {pos_venda1.id_venda} >= '" & Replace(frm_rel_pos_venda.txt_id_venda_inicial.Text, "'", "''") & "' and {pos_venda1.id_venda} <= '" & Replace(frm_rel_pos_venda.txt_id_venda_final.Text, "'", "''") & "'"

        ' The filter is set before the viewer receives the report.
        relatorio.ReportSource = Me.rpt_rel_pos_venda1
        relatorio.Refresh()
        relatorio.Refresh()
    End Sub
End Class
