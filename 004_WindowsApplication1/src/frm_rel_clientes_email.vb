''' <summary>
''' Displays the client e-mail report for the company-name range picked on frm_rel_cliente.
''' </summary>
Public Class frm_rel_clientes_email

    Private Sub frm_rel_clientes_email_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Apostrophes are doubled, so a name such as Bar's stays one quoted literal in the
        ' formula.
        rpt_clientes_email1.RecordSelectionFormula = "{cliente1.razao_social} >= '" + frm_rel_cliente.cmb_cliente_inicial.Text.Replace("'", "''") + "' and {cliente1.razao_social} <= '" + frm_rel_cliente.cmb_cliente_final.Text.Replace("'", "''") + "'"
        relatorio.ReportSource = (rpt_clientes_email1)
        relatorio.Refresh()
    End Sub
End Class
