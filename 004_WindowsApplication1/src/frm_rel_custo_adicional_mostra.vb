''' <summary>
''' On load, filters the report to this form's sale id, doubling single quotes so the id stays a
''' literal, then shows it.
''' </summary>
Public Class frm_rel_custo_adicional_mostra

    Private Sub frm_rel_custo_adicional_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.rpt_custo_adicional1.RecordSelectionFormula = "{custo_adicional_venda1.id_venda} = '" & Replace(frm_rel_custo_adicional.txt_id_venda.Text, "'", "''") & "'"
        relatorio.ReportSource = Me.rpt_custo_adicional1
        relatorio.Refresh()
    End Sub
End Class
