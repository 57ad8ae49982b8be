''' <summary>
''' On load, keeps only user names between the two chosen on the selection form, both ends included.
''' Apostrophes are doubled so each name stays one string literal. The viewer is then bound and
''' refreshed.
''' </summary>
Public Class frm_rel_observacao_usuario_mostra

    Private Sub frm_rel_observacao_usuario_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rpt_observacao_usuario1.RecordSelectionFormula = "{observacao_usuario1.nome_usuario} >= '" & Replace(frm_rel_observacao_usuario.cmb_usuario_inicial.Text, "'", "''") & "' and {observacao_usuario1.nome_usuario} <= '" & Replace(frm_rel_observacao_usuario.cmb_usuario_final.Text, "'", "''") & "'"
        relatorio.ReportSource = rpt_observacao_usuario1
        relatorio.Refresh()
    End Sub

End Class
