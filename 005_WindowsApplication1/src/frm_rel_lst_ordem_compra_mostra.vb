''' <summary>
''' Shows the purchase order report filtered by choices made on frm_rel_ordem_compra: an issue date
''' range, a supplier name range compared alphabetically, and the company id from frm_menu. The
''' formula is set before the report is bound and refreshed, so the viewer loads it already
''' filtered.
''' </summary>
Public Class frm_rel_lst_ordem_compra_mostra

    Private Sub frm_rel_lst_ordem_compra_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Dates are formatted as year,month,day to fill Crystal's date() arguments, and both range
        ' ends are inclusive.
        Me.rpt_rel_ordem_compra1.RecordSelectionFormula = "{ordem_compra_a1.data_emissao} >= date(" & Format(frm_rel_ordem_compra.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {ordem_compra_a1.data_emissao} <= date(" + Format(frm_rel_ordem_compra.dt_data_final.Value, "yyyy,MM,dd") + ") and {ordem_compra_a1.razao_social} >= '" + frm_rel_ordem_compra.cmb_fornecedor_inicial.Text.Replace("'", "''") + "' and {ordem_compra_a1.razao_social} <= '" + frm_rel_ordem_compra.cmb_fornecedor_final.Text.Replace("'", "''") + "' and {empresa1.id_empresa} = '" + frm_menu.TXT_ID_EMPRESA.Text.Replace("'", "''") + "'"
        Me.relatorio.ReportSource = rpt_rel_ordem_compra1
        Me.relatorio.Refresh()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
