''' <summary>
''' Loads rpt_venda_por_condicao_pagamento1 filtered by the date and id ranges typed on
''' frm_rel_vendas, and displays it in the relatorio viewer.
''' </summary>
Public Class frm_rel_vendas_por_cp_mostra

    Private Sub frm_rel_vendas_por_cp_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        With Me.rpt_venda_por_condicao_pagamento1


            ' Doubling each single quote keeps a typed value inside its quoted literal. The last
            ' clause drops records whose id_venda is empty.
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

        ' The report is bound after the formula is set, and Refresh is then called, so the viewer
        ' loads the report with the selection already applied.
        Me.relatorio.ReportSource = rpt_venda_por_condicao_pagamento1
        Me.relatorio.Refresh()


    End Sub
End Class
