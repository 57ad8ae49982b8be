''' <summary>
''' Shows rpt_venda_por_resumo_completo1 filtered by the date and company ranges chosen on
''' frm_rel_vendas, which must still hold those choices when this form loads.
''' </summary>
Public Class frm_rel_vendas_por_resumo_mostra

    Private Sub frm_rel_vendas_por_resumo_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Only rows whose orc_val is 'ven' are kept, and company ids are compared as quoted text,
        ' so their bounds follow string order.
        rpt_venda_por_resumo_completo1.RecordSelectionFormula = "{venda_a1.data_venda} >= date(" & Format(frm_rel_vendas.dt_data_inicial.Value, "yyyy,MM,dd") & ")" & _
            " and {venda_a1.data_venda} <= date(" & Format(frm_rel_vendas.dt_data_final.Value, "yyyy,MM,dd") & ")" & _
            " and {venda_a1.orc_val} = 'ven'" & _
            " and {venda_a1.id_empresa} >= '" & Replace(frm_rel_vendas.TXT_EMPRESA_INICIAL.Text, "'", "''") & "'" & _
            " and {venda_a1.id_empresa} <= '" & Replace(frm_rel_vendas.TXT_EMPRESA_FINAL.Text, "'", "''") & "'"

        relatorio.ReportSource = rpt_venda_por_resumo_completo1
        relatorio.Refresh()

    End Sub
End Class
