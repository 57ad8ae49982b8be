''' <summary>
''' Opens the full per-order sales report, filtered by the criteria entered on frm_rel_vendas. The
''' load handler reads that form's controls, so the user's choices must already be on it when this
''' form loads. The selection formula is set before the report is bound to the viewer and refreshed.
''' </summary>
Public Class frm_rel_vendas_por_completo

    Private Sub frm_rel_vendas_por_completo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        With Me.rpt_venda_por_pedido_completo1


            ' Each id filter is an inclusive range compared as text, so "10" sorts before "9".
            ' When both bounds are empty, only empty values pass. Dates are written as yyyy,MM,dd
            ' to fill the arguments of date(y,m,d).
            .RecordSelectionFormula = "{venda_a1.data_venda} >= date(" & Format(frm_rel_vendas.dt_data_inicial.Value, "yyyy,MM,dd") & ") " & _
            "and {venda_a1.data_venda} <= date(" & Format(frm_rel_vendas.dt_data_final.Value, "yyyy,MM,dd") & ") " & _
            "and {venda_a1.id_usuario} >= '" & frm_rel_vendas.txt_id_usuario_inicial.Text.Replace("'", "''") & "'  and {venda_a1.id_usuario} <= '" & frm_rel_vendas.txt_id_usuario_final.Text.Replace("'", "''") & "' " & _
            "and {venda_a1.id_ccusto} >= '" & frm_rel_vendas.txt_ccusto_inicial.Text.Replace("'", "''") & "' " & _
            "and {venda_a1.id_ccusto} <= '" & frm_rel_vendas.txt_ccusto_final.Text.Replace("'", "''") & "' " & _
            "and {venda_a1.id_fp} >= '" & frm_rel_vendas.txt_id_fp_inicial.Text.Replace("'", "''") & "' " & _
            "and {venda_a1.id_fp} <= '" & frm_rel_vendas.txt_id_fp_final.Text.Replace("'", "''") & "' " & _
            "and {venda_a1.id_cp} >= '" & frm_rel_vendas.txt_id_cp_inicial.Text.Replace("'", "''") & "' " & _
            "and {venda_a1.id_cp} <= '" & frm_rel_vendas.txt_id_cp_final.Text.Replace("'", "''") & "' " & _
            "and {venda_a1.id_venda} <> ''"

        End With

        Me.relatorio.ReportSource = rpt_venda_por_pedido_completo1
        Me.relatorio.Refresh()

    End Sub
End Class
