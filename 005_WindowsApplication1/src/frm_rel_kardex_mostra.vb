' On load, builds a Crystal selection formula from another form's date range and product id plus
' the menu's company id, then shows the report; the button closes the form.
Imports CrystalDecisions.CrystalReports.Engine


Public Class frm_rel_kardex_mostra


    Private Sub frm_rel_kardex_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Dates formatted as yyyy,MM,dd become date(year,month,day) arguments, and both bounds are
        ' inclusive.
        rpt_rel_kardex1.RecordSelectionFormula = "{kardex1.data_movimento} >= date(" & Format(frm_rel_kardex.dt_data_inicial.Value, "yyyy,MM,dd") & ")" &
            " and {kardex1.data_movimento} <= date(" & Format(frm_rel_kardex.dt_data_final.Value, "yyyy,MM,dd") & ")" &
                " and {kardex1.ID_PRODUTO} = '" + Replace(frm_rel_kardex.txt_id_produto.Text, "'", "''") + "'" & " and {empresa1.id_empresa} = '" + Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") + "'"
        relatorio.ReportSource = rpt_rel_kardex1
        relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub
End Class
