''' <summary>
''' Shows the collections-made report, restricted by ranges of collection date, ligar_em date and
''' client id, all read from frm_rel_cobrancas_efetuadas.
''' </summary>
Public Class frm_rel_cobrancas_efetuada_mostra

    Private Sub frm_rel_cobranca_efetuada_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Formatting with "yyyy,MM,dd" produces year, month and day separated by commas, which
        ' become the arguments of the report's date() function. All six bounds are inclusive, and
        ' a record appears only if every one of them holds.
        rpt_cobrancas_efetuadas1.RecordSelectionFormula = "{cobranca_cliente1.data_cobranca} >= date(" + Format(frm_rel_cobrancas_efetuadas.dt_data_cobranca_inicial.Value, "yyyy,MM,dd") _
        + ") and {cobranca_cliente1.data_cobranca} <= date(" + Format(frm_rel_cobrancas_efetuadas.dt_data_cobranca_final.Value, "yyyy,MM,dd") _
        + ") and {cobranca_cliente1.ligar_em} >= date(" + Format(frm_rel_cobrancas_efetuadas.dt_ligar_em_inicial.Value, "yyyy,MM,dd") _
        + ") and {cobranca_cliente1.ligar_em} <= date(" + Format(frm_rel_cobrancas_efetuadas.dt_ligar_em_final.Value, "yyyy,MM,dd") _
        + ") and {cobranca_cliente1.id_cliente} >= '" + frm_rel_cobrancas_efetuadas.txt_cliente_inicial.Text.Replace("'", "''") _
        + "' and {cobranca_cliente1.id_cliente} <= '" + frm_rel_cobrancas_efetuadas.txt_cliente_final.Text.Replace("'", "''") + "'"
        relatorio.ReportSource = (rpt_cobrancas_efetuadas1)
        relatorio.Refresh()


    End Sub
End Class
