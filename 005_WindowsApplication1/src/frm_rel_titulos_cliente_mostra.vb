''' <summary>
''' On load, builds a record selection formula for the customer titles report from fields of the
''' open frm_rel_titulos_cliente form, then binds and refreshes the viewer. Both branches filter by
''' customer, due-date range, company-code range and the current company vID_EMPRESA, and only a
''' non-empty status adds a status clause. Typed text has its single quotes doubled before it goes
''' into a quoted literal.
''' </summary>
Public Class frm_rel_titulos_cliente_mostra

    Private Sub frm_rel_titulos_cliente_mostra_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        If frm_rel_titulos_cliente.cmb_status.Text <> "" Then
            ' Dates become date(yyyy,MM,dd) calls, so year Y, month 3, day 5 gives date(Y,03,05),
            ' and both bounds are inclusive. Company codes are quoted, so the range compares text,
            ' and '10' falls before '9'.
            rpt_titulos_cliente1.RecordSelectionFormula = _
             "{ct_rec1.id_cliente} = '" & frm_rel_titulos_cliente.txt_cliente.Text.Replace("'", "''") & "'" & _
             " and {ct_rec1.data_vencimento} >= date(" & _
            Format(frm_rel_titulos_cliente.dt_data_inicial.Value, "yyyy,MM,dd") & ")" & _
            " and {ct_rec1.data_vencimento} <= date(" & _
            Format(frm_rel_titulos_cliente.dt_data_final.Value, "yyyy,MM,dd") & ")" & _
             " and {ct_rec1.status} = '" & frm_rel_titulos_cliente.cmb_status.Text.Replace("'", "''") & "'" & _
             " and {ct_rec1.id_empresa} >= '" & frm_rel_titulos_cliente.TXT_EMPRESA_INICIAL.Text.Replace("'", "''") & "'" & _
             " and {ct_rec1.id_empresa} <= '" & frm_rel_titulos_cliente.TXT_EMPRESA_FINAL.Text.Replace("'", "''") & "'" & _
             " and {empresa1.id_empresa} = '" & vID_EMPRESA & "'"

        Else

            ' This is the same filter without the status clause, so titles of every status appear.
            rpt_titulos_cliente1.RecordSelectionFormula = _
             "{ct_rec1.id_cliente} = '" & frm_rel_titulos_cliente.txt_cliente.Text.Replace("'", "''") & "'" & _
             " and {ct_rec1.data_vencimento} >= date(" & _
            Format(frm_rel_titulos_cliente.dt_data_inicial.Value, "yyyy,MM,dd") & ")" & _
            " and {ct_rec1.data_vencimento} <= date(" & _
            Format(frm_rel_titulos_cliente.dt_data_final.Value, "yyyy,MM,dd") & ")" & _
             " and {ct_rec1.id_empresa} >= '" & frm_rel_titulos_cliente.TXT_EMPRESA_INICIAL.Text.Replace("'", "''") & "'" & _
             " and {ct_rec1.id_empresa} <= '" & frm_rel_titulos_cliente.TXT_EMPRESA_FINAL.Text.Replace("'", "''") & "'" & _
             " and {empresa1.id_empresa} = '" & vID_EMPRESA & "'"


        End If

        relatorio.ReportSource = rpt_titulos_cliente1
        relatorio.Refresh()


    End Sub
End Class
