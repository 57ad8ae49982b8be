''' <summary>
''' Shows rpt_contrato_de_trabalho1 for the usuario1 records whose ctps matches frm_cad_usuario's
''' txt_ctps, apostrophes doubled to keep the formula's literal intact.
''' </summary>
Public Class frm_rel_contrato_de_trabalho_mostra

    Private Sub frm_rel_contrato_de_trabalho_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        rpt_contrato_de_trabalho1.RecordSelectionFormula = "{usuario1.ctps} = '" & frm_cad_usuario.txt_ctps.Text.Replace("'", "''") & "'"
        Me.relatorio.ReportSource = Me.rpt_contrato_de_trabalho1
        Me.relatorio.Refresh()

    End Sub
End Class
