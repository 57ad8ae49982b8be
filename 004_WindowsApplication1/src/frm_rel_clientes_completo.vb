''' <summary>
''' Shows the full client report, limited to a range of company names.
''' </summary>
Public Class frm_rel_clientes_completo

    Private Sub frm_rel_clientes_completo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Both bounds come from the combos on frm_rel_cliente, so that form must hold them before
        ' this one loads, and both ends are inclusive.
        rpt_clientes_completo1.RecordSelectionFormula = "{cliente1.razao_social} >= '" + frm_rel_cliente.cmb_cliente_inicial.Text.Replace("'", "''") + "' and {cliente1.razao_social} <= '" + frm_rel_cliente.cmb_cliente_final.Text.Replace("'", "''") + "'"
        relatorio.ReportSource = (rpt_clientes_completo1)
        relatorio.Refresh()
      
    End Sub

End Class
