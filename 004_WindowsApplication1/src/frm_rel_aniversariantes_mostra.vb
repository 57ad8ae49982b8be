Public Class frm_rel_aniversariantes_mostra

    Private Sub frm_rel_aniversariantes_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' CInt drops the leading zero, e.g. "03" gives "{@mes} = 3".
        rpt_aniversariantes1.RecordSelectionFormula = "{@mes} = " & CStr(CInt(vPesquisa0)) & ""
        relatorio.ReportSource = rpt_aniversariantes1
        relatorio.Refresh()

        ' Cleared after use, so callers must set vPesquisa0 to a numeric string again before each
        ' load of this form.
        vPesquisa0 = ""
    End Sub
End Class
