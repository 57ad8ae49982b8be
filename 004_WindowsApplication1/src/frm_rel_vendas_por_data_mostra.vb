''' <summary>
''' Displays rpt_venda_por_data1 restricted to the criteria chosen on frm_rel_vendas. The handler
''' builds one selection formula from that form's controls and hands the report to the viewer.
''' </summary>
Public Class frm_rel_vendas_por_data_mostra

    Private Sub frm_rel_vendas_por_data_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        With Me.rpt_venda_por_data1


            ' Lower and upper bounds are paired for each field and all clauses are joined with
            ' "and", so a record must fall inside every range. A start date later than the end
            ' date leaves no records.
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

        Me.relatorio.ReportSource = rpt_venda_por_data1
        ' Refresh re-reads the report so that the newly set formula takes effect in the viewer.
        Me.relatorio.Refresh()

    End Sub
End Class
