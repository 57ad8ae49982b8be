' Shows the rpt_permuta1 report for the single id held in vPesquisa3, which must be set before
' this form loads.
Imports System.Windows.Forms

Public Class frm_rel_permuta_mostra

    Private Sub frm_rel_permuta_mostra_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The same escaped id filters both ct_rec1 and ct_pag1.
        rpt_permuta1.RecordSelectionFormula = "{ct_rec1.id_permuta} = '" & Replace(vPesquisa3, "'", "''") & "' and {ct_pag1.id_permuta} = '" & Replace(vPesquisa3, "'", "''") & "'"
        relatorio.ReportSource = rpt_permuta1
        relatorio.Refresh()
    End Sub
End Class
