''' <summary>
''' Filters the report to rows whose data_lancamento lies between the first form's two date pickers
''' and whose razao_social lies between its two combo texts. Single quotes are doubled so the names
''' stay inside the formula's string literals.
''' </summary>
Public Class frm_rel_nfe_entrada_mostra

    Private Sub frm_rel_nfe_entrada_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.rpt_rel_nfe_entrada1.RecordSelectionFormula = "{nf_compra_a1.data_lancamento} >= date(" & Format(frm_rel_nfe_entrada.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {nf_compra_a1.data_lancamento} <= date(" & Format(frm_rel_nfe_entrada.dt_data_final.Value, "yyyy,MM,dd") & ") and {nf_compra_a1.razao_social} >= '" & frm_rel_nfe_entrada.cmb_fornecedor_inicial.Text.Replace("'", "''") & "' and {nf_compra_a1.razao_social} <= '" & frm_rel_nfe_entrada.cmb_fornecedor_final.Text.Replace("'", "''") & "'"
        relatorio.ReportSource = Me.rpt_rel_nfe_entrada1
        relatorio.Refresh()

    End Sub
End Class
