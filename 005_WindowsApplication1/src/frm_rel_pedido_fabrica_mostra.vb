' Shows a report filtered by the date and sale-number ranges taken from the frm_rel_pedido_fabrica
' form's controls, which must already be filled in when this window loads.
Imports System.Data.OleDb
Public Class frm_rel_pedido_fabrica_mostra

    Private Sub frm_rel_pedido_fabrica_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' All six date bounds are inclusive and are written as date(yyyy,MM,dd). Sale numbers are
        ' compared as quoted text, so '10' sorts before '9'. Any single quote typed in them is
        ' doubled so it stays inside the literal.
        rpt_rel_pedido_fabrica1.RecordSelectionFormula = "{venda_a1.data_venda} >= date(" + Format(frm_rel_pedido_fabrica.dt_data_venda_inicial.Value, "yyyy,MM,dd") + ") and {venda_a1.data_venda} <= date(" + Format(frm_rel_pedido_fabrica.dt_data_venda_final.Value, "yyyy,MM,dd") + ") and {venda_a1.data_pedido_fabrica} >= date(" + Format(frm_rel_pedido_fabrica.dt_data_pedido_inicial.Value, "yyyy,MM,dd") + ") and {venda_a1.data_pedido_fabrica} <= date(" + Format(frm_rel_pedido_fabrica.dt_data_pedido_final.Value, "yyyy,MM,dd") + ") and {venda_a1.previsao_chegada_fabrica} >= date(" + Format(frm_rel_pedido_fabrica.dt_data_previsao_inicial.Value, "yyyy,MM,dd") + ") and {venda_a1.previsao_chegada_fabrica} <= date(" + Format(frm_rel_pedido_fabrica.dt_data_previsao_final.Value, "yyyy,MM,dd") + ") and {venda_a1.id_venda} >= '" + frm_rel_pedido_fabrica.txt_numero_venda_inicial.Text.Replace("'", "''") + "' and {venda_a1.id_venda} <= '" + frm_rel_pedido_fabrica.txt_numero_venda_final.Text.Replace("'", "''") + "'"
        ' The filter is set before the report is bound and refreshed, so the viewer shows only the
        ' matching rows.
        relatorio.ReportSource = rpt_rel_pedido_fabrica1
        relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
