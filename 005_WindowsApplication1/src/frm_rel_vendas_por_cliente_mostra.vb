''' <summary>
''' Shows the sales-by-client report filtered by criteria read from other open forms.
''' </summary>
Public Class frm_rel_vendas_por_cliente_mostra

    Private Sub frm_rel_vendas_por_cliente_mostra_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        ' Both date bounds are inclusive, formatted as date(yyyy,MM,dd); single quotes are doubled
        ' so typed text stays inside the quoted literals, and sales with an empty id are excluded.
        rpt_venda_por_cliente1.RecordSelectionFormula = "{venda_a1.data_venda} >= date(" & Format(frm_rel_vendas_por_cliente.dt_data_inicial.Value, "yyyy,MM,dd") & ")" & " and {venda_a1.data_venda} <= date(" & Format(frm_rel_vendas_por_cliente.dt_data_final.Value, "yyyy,MM,dd") & ")" & " and {venda_a1.id_cliente} = " & "'" & frm_rel_vendas_por_cliente.txt_cliente.Text.Replace("'", "''") & "'" & " and {venda_a1.id_venda} <> '" & "'" & " AND {empresa1.id_empresa} = " & "'" & frm_menu.TXT_ID_EMPRESA.Text.Replace("'", "''") & "'"

        relatorio.ReportSource = rpt_venda_por_cliente1
        relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
