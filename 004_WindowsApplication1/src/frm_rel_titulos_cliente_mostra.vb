' On load, builds a record selection formula for rpt_titulos_cliente1 from the client, due-date
' range and optional status on frm_rel_titulos_cliente, then shows the report in relatorio.
Imports System.Data.OleDb
Imports TalroLio.Conexao


Public Class frm_rel_titulos_cliente_mostra


    Private Sub frm_rel_titulos_cliente_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' An empty status leaves out the status condition, so the client's titles of every status
        ' are listed.
        If frm_rel_titulos_cliente.cmb_status.Text <> "" Then
            ' Single quotes are doubled so the text stays inside the quoted values; dates become
            ' date(yyyy,MM,dd) and both bounds are inclusive.
            rpt_titulos_cliente1.RecordSelectionFormula = "{ct_rec1.id_cliente} = '" + Replace(frm_rel_titulos_cliente.txt_cliente.Text, "'", "''") + "' and {ct_rec1.data_vencimento} >= date(" + Format(frm_rel_titulos_cliente.dt_data_inicial.Value, "yyyy,MM,dd") + ") and {ct_rec1.data_vencimento} <= date(" + Format(frm_rel_titulos_cliente.dt_data_final.Value, "yyyy,MM,dd") + ") and {ct_rec1.status} = '" + Replace(frm_rel_titulos_cliente.cmb_status.Text, "'", "''") + "'"
        Else
            rpt_titulos_cliente1.RecordSelectionFormula = "{ct_rec1.id_cliente} = '" + Replace(frm_rel_titulos_cliente.txt_cliente.Text, "'", "''") + "' and {ct_rec1.data_vencimento} >= date(" + Format(frm_rel_titulos_cliente.dt_data_inicial.Value, "yyyy,MM,dd") + ") and {ct_rec1.data_vencimento} <= date(" + Format(frm_rel_titulos_cliente.dt_data_final.Value, "yyyy,MM,dd") + ")"
        End If

        ' The formula is set before the viewer is bound to the report and refreshed.
        relatorio.ReportSource = rpt_titulos_cliente1
        relatorio.Refresh()

    End Sub
End Class
