''' <summary>
''' On load, reads six date pickers and two text boxes from the frm_rel_pedido_fabrica default
''' instance, so that form must already be filled in, then filters rpt_rel_pedido_fabrica1 with them
''' and shows it in relatorio.
''' </summary>
Public Class frm_rel_pedido_fabrica_mostra

    Private Sub frm_rel_pedido_fabrica_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        With rpt_rel_pedido_fabrica1

            ' All six bounds are inclusive. Dates are written as date(yyyy,MM,dd) literals.
            ' id_venda is compared as quoted text, so "10" sorts before "9". Single quotes are
            ' doubled so typed text cannot end the literal.
            .RecordSelectionFormula = "{venda_a1.data_venda} >= date(" & Format(frm_rel_pedido_fabrica.dt_data_venda_inicial.Value, "yyyy,MM,dd") & ") and {venda_a1.data_venda} <= date(" & Format(frm_rel_pedido_fabrica.dt_data_venda_final.Value, "yyyy,MM,dd") & ") and {venda_a1.data_pedido_fabrica} >= date(" & Format(frm_rel_pedido_fabrica.dt_data_pedido_inicial.Value, "yyyy,MM,dd") & ") and {venda_a1.data_pedido_fabrica} <= date(" & Format(frm_rel_pedido_fabrica.dt_data_pedido_final.Value, "yyyy,MM,dd") & ") and {venda_a1.previsao_chegada_fabrica} >= date(" & Format(frm_rel_pedido_fabrica.dt_data_previsao_inicial.Value, "yyyy,MM,dd") & ") and {venda_a1.previsao_chegada_fabrica} <= date(" & Format(frm_rel_pedido_fabrica.dt_data_previsao_final.Value, "yyyy,MM,dd") & ") and {venda_a1.id_venda} >= '" & frm_rel_pedido_fabrica.txt_numero_venda_inicial.Text.Replace("'", "''") & "' and {venda_a1.id_venda} <= '" & frm_rel_pedido_fabrica.txt_numero_venda_final.Text.Replace("'", "''") & "'"
            relatorio.ReportSource = rpt_rel_pedido_fabrica1
            ' Refresh makes the viewer rerun the report with the new selection formula.
            relatorio.Refresh()
        End With
    End Sub
End Class
