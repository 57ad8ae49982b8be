Public Class frm_rel_atendimento_mostra


    Private Sub frm_rel_atendimento_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If frm_rel_atendimento.cmb_status.Text = "Todos" Then
            ' Each range is inclusive at both ends. The user-id bounds come from the txt_vendedor
            ' boxes. The ids compare as quoted strings, so their order is textual, not numeric.
            ' Doubled single quotes stop a quote typed by the user from ending the literal.
            rpt_atendimento1.RecordSelectionFormula = "{atendimento1.data_emissao} >= date(" & Format(frm_rel_atendimento.dt_data_emissao_inicial.Value, "yyyy,MM,dd") & ") and {atendimento1.data_emissao} <= date(" & Format(frm_rel_atendimento.dt_data_emissao_final.Value, "yyyy,MM,dd") & ") and {atendimento1.data_medicao} >= date(" & Format(frm_rel_atendimento.dt_data_medicao_inicial.Value, "yyyy,MM,dd") & ") and {atendimento1.data_medicao} <= date(" & Format(frm_rel_atendimento.dt_data_medicao_final.Value, "yyyy,MM,dd") & ") and {atendimento1.id_atendimento} >= '" & frm_rel_atendimento.txt_atendimento_inicial.Text.Replace("'", "''") & "' and {atendimento1.id_atendimento} <= '" & frm_rel_atendimento.txt_atendimento_final.Text.Replace("'", "''") & "' and {atendimento1.id_usuario} >= '" & frm_rel_atendimento.txt_vendedor_inicial.Text.Replace("'", "''") & "' and {atendimento1.id_usuario} <= '" & frm_rel_atendimento.txt_vendedor_final.Text.Replace("'", "''") & "'"
        Else
            ' This branch adds an exact status match to the same range tests.
            rpt_atendimento1.RecordSelectionFormula = "{atendimento1.data_emissao} >= date(" & Format(frm_rel_atendimento.dt_data_emissao_inicial.Value, "yyyy,MM,dd") & ") and {atendimento1.data_emissao} <= date(" & Format(frm_rel_atendimento.dt_data_emissao_final.Value, "yyyy,MM,dd") & ") and {atendimento1.data_medicao} >= date(" & Format(frm_rel_atendimento.dt_data_medicao_inicial.Value, "yyyy,MM,dd") & ") and {atendimento1.data_medicao} <= date(" & Format(frm_rel_atendimento.dt_data_medicao_final.Value, "yyyy,MM,dd") & ") and {atendimento1.id_atendimento} >= '" & frm_rel_atendimento.txt_atendimento_inicial.Text.Replace("'", "''") & "' and {atendimento1.id_atendimento} <= '" & frm_rel_atendimento.txt_atendimento_final.Text.Replace("'", "''") & "' and {atendimento1.id_usuario} >= '" & frm_rel_atendimento.txt_vendedor_inicial.Text.Replace("'", "''") & "' and {atendimento1.id_usuario} <= '" & frm_rel_atendimento.txt_vendedor_final.Text.Replace("'", "''") & "' and {atendimento1.status} = '" & frm_rel_atendimento.cmb_status.Text.Replace("'", "''") & "'"

        End If

        ' The binding sits after the If, so either formula is in place before the viewer
        ' refreshes.
        relatorio.ReportSource = rpt_atendimento1
        relatorio.Refresh()

    End Sub
End Class
