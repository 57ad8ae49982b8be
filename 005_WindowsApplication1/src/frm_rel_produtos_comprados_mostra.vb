''' <summary>
''' Filters the purchased-products report on the dates and supplier names chosen on
''' frm_rel_produtos_comprados and on the company id in frm_menu, then shows it in the viewer.
''' </summary>
Public Class frm_rel_produtos_comprados_mostra

    ''' <summary>
    ''' Format with yyyy,MM,dd turns each picker value into the three arguments of the formula's
    ''' date() call, and each single quote in a typed value is doubled so it cannot end its quoted
    ''' literal early.
    ''' </summary>
    Private Sub frm_rel_produtos_comprados_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Items of the purchase orders issued in the period, for the supplier range; both ends inclusive.
        rpt_produtos_comprados1.RecordSelectionFormula = "{ordem_compra_a1.data_emissao} >= date(" & Format(frm_rel_produtos_comprados.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {ordem_compra_a1.data_emissao} <= date(" & Format(frm_rel_produtos_comprados.dt_data_final.Value, "yyyy,MM,dd") & ") and {ordem_compra_a1.razao_social} >= '" & Replace(frm_rel_produtos_comprados.cmb_fornecedor_inicial.Text, "'", "''") & "' and {ordem_compra_a1.razao_social} <= '" & Replace(frm_rel_produtos_comprados.cmb_fornecedor_final.Text, "'", "''") & "' and {ordem_compra_b1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") & "'"
        relatorio.ReportSource = rpt_produtos_comprados1
        relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
