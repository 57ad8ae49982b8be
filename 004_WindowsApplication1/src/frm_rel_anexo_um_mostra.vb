Public Class frm_rel_anexo_um_mostra

    Private Sub frm_rel_anexo_um_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Trager o numero da venda pela escolha no list
        Me.rpt_anexo_um1.RecordSelectionFormula = "{venda_a1.id_venda} = '" & Replace(vNumero_Contrato, "'", "''") & "'"

        Me.rpt_relatorio.ReportSource = rpt_anexo_um1
        ' Refresh after the formula is set so the viewer reruns the report for the chosen contract
        ' only.
        Me.rpt_relatorio.Refresh()

    End Sub
End Class
