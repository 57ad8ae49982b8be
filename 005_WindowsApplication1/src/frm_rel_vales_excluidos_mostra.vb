''' <summary>
''' Shows excluded sales on load, limited to sale dates between the two pickers of
''' frm_rel_vales_excluidos, with both ends inclusive. The button closes the viewer.
''' </summary>
Public Class frm_rel_vales_excluidos_mostra

    Private Sub frm_rel_vales_excluidos_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Picker values are written as yyyy,MM,dd to supply the arguments of the formula's date()
        ' function.
        rpt_vales_excluidos1.RecordSelectionFormula = "{vendas_excluidas1.data_venda} >= date(" & Format(frm_rel_vales_excluidos.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {vendas_excluidas1.data_venda} <= date(" & Format(frm_rel_vales_excluidos.dt_data_final.Value, "yyyy,MM,dd") & ") and {vendas_excluidas1.id_venda} <> '" & "'"
        relatorio.ReportSource = rpt_vales_excluidos1
        relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
