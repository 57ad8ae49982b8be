''' <summary>
''' Shows the receipt report limited to the recibo whose id equals the shared vPesquisa0 value, with
''' quotes doubled.
''' </summary>
Public Class frm_rel_recibo

    Private Sub frm_rel_recibo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rpt_emissao_recibo1.RecordSelectionFormula = "{recibo1.id_recibo} = '" & Replace(vPesquisa0, "'", "''") & "'"            'RECEBE O VALOR DA PESQUISA

        relatorio.ReportSource = rpt_emissao_recibo1
        relatorio.Refresh()
    End Sub
End Class
