Public Class frm_rel_comissao_externa_mostra
    Private Sub frm_rel_rel_comissao_externa_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Filter values are read from frm_rel_comissoes_externas, which must still hold the user's
        ' choices. Dates are formatted as yyyy,MM,dd to become arguments of the Crystal date()
        ' function. A chosen partner is matched exactly; with none chosen, every partner is listed.
        rpt_comissao_externa1.RecordSelectionFormula = "{venda_a1.data_venda} >= date(" & Format(frm_rel_comissoes_externas.dt_inicial.Value, "yyyy,MM,dd") & ")" & _
            " and {venda_a1.data_venda} <= date(" & Format(frm_rel_comissoes_externas.dt_final.Value, "yyyy,MM,dd") & ")" & _
            " and {venda_a1.id_arquiteto} " & IIf(frm_rel_comissoes_externas.txt_id_externo.Text = "", ">=", "=") & " '" & Replace(frm_rel_comissoes_externas.txt_id_externo.Text, "'", "''") & "' " & _
            " and {venda_a1.orc_val} = '" & "ven" & "'"
        vPesquisa0 = "ven"
        vPesquisa1 = frm_rel_comissoes_externas.cmb_externo.Text
        relatorio.ReportSource = rpt_comissao_externa1
        relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
