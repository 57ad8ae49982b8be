''' <summary>
''' Shows the architect report for the current company, limited to names between the two picked on
''' frm_rel_arquiteto, and closes on Button1.
''' </summary>
Public Class frm_rel_arquiteto_mostra

    Private Sub frm_rel_arquiteto_mostra_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Quotes in the chosen names are doubled so they cannot end the formula's literals; both
        ' range ends are inclusive.
        rpt_arquiteto1.RecordSelectionFormula = "{empresa1.id_empresa} = '" + vID_EMPRESA + "'" + _
        " and {arquiteto1.nome} >= '" + Replace(frm_rel_arquiteto.cmb_arquiteto_inicial.Text, "'", "''") + "'" + _
        " and {arquiteto1.nome} <= '" + Replace(frm_rel_arquiteto.cmb_arquiteto_final.Text, "'", "''") + "'"

        Relatorio.ReportSource = rpt_arquiteto1
        Relatorio.Refresh()

    End Sub

    Private Sub Relatorio_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Relatorio.Load

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
