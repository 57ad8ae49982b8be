''' <summary>
''' When this form loads, it shows the ct_pag1 report filtered by the supplier id, date range and
''' optional status read from frm_rel_titulos_fornecedor.
''' </summary>
Public Class frm_rel_titulos_fornecedor_mostra

    Private Sub frm_rel_titulos_fornecedor_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If frm_rel_titulos_fornecedor.cmb_status.Text <> "" Then

            ' Quotes in typed text are doubled so they stay inside the formula's string literal,
            ' and dates become date(yyyy,MM,dd) arguments.
            rpt_titulos_fornecedor1.RecordSelectionFormula = "{ct_pag1.id_fornecedor} = '" & Replace(frm_rel_titulos_fornecedor.txt_fornecedor.Text, "'", "''") & "' and {ct_pag1.data_lancamento} >= date(" & Format(frm_rel_titulos_fornecedor.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {ct_pag1.data_lancamento} <= date(" & Format(frm_rel_titulos_fornecedor.dt_data_final.Value, "yyyy,MM,dd") & ") and {ct_pag1.status} = '" & Replace(frm_rel_titulos_fornecedor.cmb_status.Text, "'", "''") & "'"

        Else

            ' An empty status means the status condition is dropped, keeping only supplier and
            ' date bounds.
            rpt_titulos_fornecedor1.RecordSelectionFormula = "{ct_pag1.id_fornecedor} = '" & Replace(frm_rel_titulos_fornecedor.txt_fornecedor.Text, "'", "''") & "' and {ct_pag1.data_lancamento} >= date(" & Format(frm_rel_titulos_fornecedor.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {ct_pag1.data_lancamento} <= date(" & Format(frm_rel_titulos_fornecedor.dt_data_final.Value, "yyyy,MM,dd") & ")"

        End If

        ' The formula is set before binding and refreshing, so the viewer loads already filtered.
        Me.relatorio.ReportSource = rpt_titulos_fornecedor1
        relatorio.Refresh()

    End Sub

End Class
