''' <summary>
''' Loads the registered-clients summary in the relacao viewer, filtered to a range of company
''' names.
''' </summary>
Public Class frm_rel_clientes_resumo

    Private Sub frm_rel_clientes_resumo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rpt_clientes_cadastrados1.RecordSelectionFormula = "{cliente1.razao_social} >= '" + frm_rel_cliente.cmb_cliente_inicial.Text.Replace("'", "''") + "' and {cliente1.razao_social} <= '" + frm_rel_cliente.cmb_cliente_final.Text.Replace("'", "''") + "'"
        relacao.ReportSource = (rpt_clientes_cadastrados1)
        ' Refresh reruns the report, so the viewer shows only the records that match the formula
        ' set above.
        relacao.Refresh()
    End Sub
End Class
