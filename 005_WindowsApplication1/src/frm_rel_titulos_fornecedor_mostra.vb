''' <summary>
''' On load, builds a Crystal Reports record selection formula from the filter fields of
''' frm_rel_titulos_fornecedor: supplier, due-date range, optional status and company range, plus
''' the current company in vID_EMPRESA. It then binds the report to the viewer and refreshes it.
''' That form's controls are read directly, so it must be filled in before this form loads.
''' </summary>
Public Class frm_rel_titulos_fornecedor_mostra

    Private Sub frm_rel_titulos_fornecedor_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' A blank status means no status filter. Each typed value has its single quotes doubled so
        ' it stays inside its quoted formula literal.
        If Not frm_rel_titulos_fornecedor.cmb_status.Text = "" Then
            '##################################### MANDA DADOS PARA O CRYTAL E RODA O RELATORIO########################
            rpt_titulos_fornecedor1.RecordSelectionFormula = "{ct_pag1.id_fornecedor} = '" & Replace(frm_rel_titulos_fornecedor.txt_fornecedor.Text, "'", "''") & "' and {ct_pag1.data_vencimento} >= date(" & Format(frm_rel_titulos_fornecedor.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {ct_pag1.data_vencimento} <= date(" & Format(frm_rel_titulos_fornecedor.dt_data_final.Value, "yyyy,MM,dd") & ") and {ct_pag1.status} = '" & Replace(frm_rel_titulos_fornecedor.cmb_status.Text, "'", "''") & "' and {empresa1.id_empresa} = '" & vID_EMPRESA & "' and {ct_pag1.id_empresa} >= '" & Replace(frm_rel_titulos_fornecedor.TXT_EMPRESA_INICIAL.Text, "'", "''") & "' and {ct_pag1.id_empresa} <= '" & Replace(frm_rel_titulos_fornecedor.TXT_EMPRESA_FINAL.Text, "'", "''") & "'"

        Else
            ' Same formula without the status clause. Each date is formatted as year, month and
            ' day, which is the argument order of the formula's date() function.
            rpt_titulos_fornecedor1.RecordSelectionFormula = "{ct_pag1.id_fornecedor} = '" & Replace(frm_rel_titulos_fornecedor.txt_fornecedor.Text, "'", "''") & "' and {ct_pag1.data_vencimento} >= date(" & Format(frm_rel_titulos_fornecedor.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {ct_pag1.data_vencimento} <= date(" & Format(frm_rel_titulos_fornecedor.dt_data_final.Value, "yyyy,MM,dd") & ") and {empresa1.id_empresa} = '" & vID_EMPRESA & "' and {ct_pag1.id_empresa} >= '" & Replace(frm_rel_titulos_fornecedor.TXT_EMPRESA_INICIAL.Text, "'", "''") & "' and {ct_pag1.id_empresa} <= '" & Replace(frm_rel_titulos_fornecedor.TXT_EMPRESA_FINAL.Text, "'", "''") & "'"
        End If

        ' The selection formula is already set when the report is bound, so Refresh runs it with
        ' these filters.
        relatorio.ReportSource = rpt_titulos_fornecedor1
        relatorio.Refresh()

    End Sub
End Class
