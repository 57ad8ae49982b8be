''' <summary>
''' On load, filters the architect report to the current vID_EMPRESA and to names between the two
''' selections on frm_rel_arquiteto, doubling any quotes in them, then binds and refreshes the
''' viewer.
''' </summary>
Public Class frm_rel_arquiteto_mostra

    Private Sub frm_rel_arquiteto_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rpt_arquiteto1.RecordSelectionFormula = "{empresa1.id_empresa} = '" & vID_EMPRESA & "' and {arquiteto1.nome} >= '" & Replace(frm_rel_arquiteto.cmb_arquiteto_inicial.Text, "'", "''") & "' and {arquiteto1.nome} <= '" & Replace(frm_rel_arquiteto.cmb_arquiteto_final.Text, "'", "''") & "'"
        Relatorio.ReportSource = rpt_arquiteto1
        Relatorio.Refresh()
    End Sub

    Private Sub Relatorio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Relatorio.Load

    End Sub
End Class
