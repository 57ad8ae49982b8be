''' <summary>
''' On load, shows the summarized report for the sale in vNumero_Contrato.
''' </summary>
Public Class frm_rel_anexo_um_resumido

    Private Sub frm_rel_anexo_um_resumido_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Doubled quotes keep an id like 12'A inside the formula's string literal as '12''A'.
        Me.rpt_anexo_um_resumido1.RecordSelectionFormula = "{venda_a1.id_venda} = '" & Replace(vNumero_Contrato, "'", "''") & "'"

        Me.relatorio.ReportSource = Me.rpt_anexo_um_resumido1
        Me.relatorio.Refresh()

    End Sub
End Class
