''' <summary>
''' On load, the employment contract report is filtered to rows whose ctps equals the text in
''' frm_cad_usuario.txt_ctps, with quotes doubled, and is then shown in the viewer.
''' </summary>
Public Class frm_rel_contrato_de_trabalho_mostra

    Private Sub frm_rel_contrato_de_trabalho_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rpt_contrato_de_trabalho1.RecordSelectionFormula = "{usuario1.ctps} = '" & frm_cad_usuario.txt_ctps.Text.Replace("'", "''") & "'"

        relatorio.ReportSource = rpt_contrato_de_trabalho1
        relatorio.Refresh()

    End Sub
End Class
