''' <summary>
''' Shows the sold-products report limited to sales between the two chosen dates and products, both
''' ends inclusive, and only rows whose orc_val is 'ven'.
''' </summary>
Public Class frm_rel_produtos_vendidos_mostra

    Private Sub frm_rel_produtos_vendidos_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Dates go in as date(yyyy,MM,dd), and single quotes in product names are doubled, so
        ' d'água becomes d''água inside the quoted formula text.
        rpt_produtos_vendidos1.RecordSelectionFormula = "{venda_b1.data_venda} >= date(" & Format(frm_rel_produtos_vendidos.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {venda_b1.data_venda} <= date(" & Format(frm_rel_produtos_vendidos.dt_data_final.Value, "yyyy,MM,dd") & ") and {venda_b1.descricao_produto} >= '" & frm_rel_produtos_vendidos.cmb_produto_inicial.Text.Replace("'", "''") & "' and {venda_b1.descricao_produto} <= '" & frm_rel_produtos_vendidos.cmb_produto_final.Text.Replace("'", "''") & "' and {venda_b1.orc_val} = 'ven'"
        relatorio.ReportSource = rpt_produtos_vendidos1
        relatorio.Refresh()
    End Sub
End Class
