Public Class frm_rel_atendimento_medicao_mostra

    Private Sub frm_rel_atendimento_medicao_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If frm_rel_atendimento_medicao.cmb_status.Text = "Todos" Then
            ' The "yyyy,MM,dd" pattern turns each picker value into a Crystal date(y,MM,dd) call.
            ' All bounds are inclusive. User ids compare as strings, so '10' sorts before '9'.
            ' Doubling single quotes keeps input such as a'b inside its literal as 'a''b'.
            rpt_atendimento_medicao1.RecordSelectionFormula = "{atendimento1.data_medicao} >= date(" & Format(frm_rel_atendimento_medicao.dt_data_medicao_inicial.Value, "yyyy,MM,dd") & ") and {atendimento1.data_medicao} <= date(" & Format(frm_rel_atendimento_medicao.dt_data_medicao_final.Value, "yyyy,MM,dd") & ") and {atendimento1.data_apresentacao} >= date(" & Format(frm_rel_atendimento_medicao.dt_data_apresentacao_inicial.Value, "yyyy,MM,dd") & ") and {atendimento1.data_apresentacao} <= date(" & Format(frm_rel_atendimento_medicao.dt_data_apresentacao_final.Value, "yyyy,MM,dd") & ") and {atendimento1.id_usuario} >= '" & frm_rel_atendimento_medicao.txt_usuario_inicial.Text.Replace("'", "''") & "' and  {atendimento1.id_usuario} <= '" & frm_rel_atendimento_medicao.txt_usuario_final.Text.Replace("'", "''") & "'"

            ' The formula is set before the viewer is bound and refreshed, so the refresh applies
            ' this filter.
            relatorio.ReportSource = rpt_atendimento_medicao1
            relatorio.Refresh()
        Else
            ' This is the same formula with an added status test that uses the combo text, escaped
            ' the same way.
            rpt_atendimento_medicao1.RecordSelectionFormula = "{atendimento1.data_medicao} >= date(" & Format(frm_rel_atendimento_medicao.dt_data_medicao_inicial.Value, "yyyy,MM,dd") & ") and {atendimento1.data_medicao} <= date(" & Format(frm_rel_atendimento_medicao.dt_data_medicao_final.Value, "yyyy,MM,dd") & ") and {atendimento1.data_apresentacao} >= date(" & Format(frm_rel_atendimento_medicao.dt_data_apresentacao_inicial.Value, "yyyy,MM,dd") & ") and {atendimento1.data_apresentacao} <= date(" & Format(frm_rel_atendimento_medicao.dt_data_apresentacao_final.Value, "yyyy,MM,dd") & ") and {atendimento1.id_usuario} >= '" & frm_rel_atendimento_medicao.txt_usuario_inicial.Text.Replace("'", "''") & "' and  {atendimento1.id_usuario} <= '" & frm_rel_atendimento_medicao.txt_usuario_final.Text.Replace("'", "''") & "' and {atendimento1.status} = '" & frm_rel_atendimento_medicao.cmb_status.Text.Replace("'", "''") & "'"

            relatorio.ReportSource = rpt_atendimento_medicao1
            relatorio.Refresh()
        End If


    End Sub
End Class
