' Displays the assembly-order report in a viewer, filtered by the criteria entered on
' frm_rel_ordem_montagem. On load, the handler reads that form's date pickers, combo box and text
' boxes, builds a Crystal Reports record selection formula, assigns it to rpt_ordem_montagem1,
' then binds the report to the viewer and refreshes it. The filter form's controls must still hold
' their values when this form loads.
Imports CrystalDecisions.Windows.Forms.CrystalReportViewer
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Public Class frm_rel_ordem_montagem_mostra

    Private Sub frm_rel_ordem_montagem_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' Only "Sim" and "Nao" set a formula; any other text leaves the report's existing
        ' selection formula unchanged. "Sim" also adds completion-date and assembly-team ranges.
        If frm_rel_ordem_montagem.cmb_montagem_terminada.Text = "Sim" Then

            ' Dates are formatted "yyyy,MM,dd" so they fit Crystal's date(year,month,day) call.
            ' Each single quote in typed text is doubled so it stays inside its quoted literal.
            ' Sale IDs and teams compare as text, so '10' sorts between '1' and '2'.
            rpt_ordem_montagem1.RecordSelectionFormula = "{venda_a1.data_venda} >= date(" + Format(frm_rel_ordem_montagem.dt_emissao_montagem_inicial.Value, "yyyy,MM,dd") + ") and {venda_a1.data_venda} <= date(" + Format(frm_rel_ordem_montagem.dt_emissao_montagem_final.Value, "yyyy,MM,dd") + ") and {venda_a1.data_montagem_terminada} >= date(" + Format(frm_rel_ordem_montagem.dt_termino_montagem_inicial.Value, "yyyy,MM,dd") + ") and {venda_a1.data_montagem_terminada} <= date(" + Format(frm_rel_ordem_montagem.dt_termino_montagem_final.Value, "yyyy,MM,dd") + ") and {venda_a1.servico_terminado} = '" + frm_rel_ordem_montagem.cmb_montagem_terminada.Text + "' and {venda_a1.id_venda} >= '" + frm_rel_ordem_montagem.txt_id_venda_inicial.Text.Replace("'", "''") + "' and {venda_a1.id_venda} <= '" + frm_rel_ordem_montagem.txt_id_venda_final.Text.Replace("'", "''") + "' and {venda_b1.equipe_montagem} >= '" + frm_rel_ordem_montagem.txt_equipe_inicial.Text.Replace("'", "''") + "' and {venda_b1.equipe_montagem} <= '" + frm_rel_ordem_montagem.txt_equipe_final.Text.Replace("'", "''") + "'  and {venda_b1.produto_planejado} = 'Sim'"


        ElseIf frm_rel_ordem_montagem.cmb_montagem_terminada.Text = "Nao" Then


            ' Keeps only the sale-date range, the status, the sale ID range and the
            ' planned-product condition.
            rpt_ordem_montagem1.RecordSelectionFormula = "{venda_a1.data_venda} >= date(" + Format(frm_rel_ordem_montagem.dt_emissao_montagem_inicial.Value, "yyyy,MM,dd") + ") and {venda_a1.data_venda} <= date(" + Format(frm_rel_ordem_montagem.dt_emissao_montagem_final.Value, "yyyy,MM,dd") + ") and {venda_a1.servico_terminado} = '" + frm_rel_ordem_montagem.cmb_montagem_terminada.Text + "' and {venda_a1.id_venda} >= '" + frm_rel_ordem_montagem.txt_id_venda_inicial.Text.Replace("'", "''") + "' and {venda_a1.id_venda} <= '" + frm_rel_ordem_montagem.txt_id_venda_final.Text.Replace("'", "''") + "' and {venda_b1.produto_planejado} = 'Sim'"
        End If

        ' The formula is set before binding, so the refresh below runs the query with it.
        relatorio.ReportSource = rpt_ordem_montagem1

        [relatorio].Refresh()


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub relatorio_Load(sender As Object, e As EventArgs) Handles relatorio.Load

    End Sub
End Class
