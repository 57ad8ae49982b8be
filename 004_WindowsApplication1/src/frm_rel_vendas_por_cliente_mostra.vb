''' <summary>
''' On load, filters the customer sales report by the date range and customer code entered on
''' frm_rel_vendas_por_cliente, then shows the report in the viewer.
''' </summary>
Public Class frm_rel_vendas_por_cliente_mostra

    Private Sub frm_rel_vendas_por_cliente_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        With Me.rpt_venda_por_cliente1


            ' Both date bounds are inclusive. Single quotes in the customer code are doubled, so
            ' A'B becomes A''B inside the quoted literal.
            .RecordSelectionFormula = "{venda_a1.data_venda} >= date(" & Format(frm_rel_vendas_por_cliente.dt_data_inicial.Value, "yyyy,MM,dd") & ") " & _
            "and {venda_a1.data_venda} <= date(" & Format(frm_rel_vendas_por_cliente.dt_data_final.Value, "yyyy,MM,dd") & ") " & _
            "and {venda_a1.id_cliente} = '" & frm_rel_vendas_por_cliente.txt_cliente.Text.Replace("'", "''") & "' " & _
            "and {venda_a1.id_venda} <> ''"

        End With

        Me.relatorio.ReportSource = rpt_venda_por_cliente1
        Me.relatorio.Refresh()


    End Sub
End Class
