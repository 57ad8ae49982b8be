Imports CrystalDecisions.CrystalReports.Engine

Public Class frm_rel_atendimento_medicao_mostra

    ''' <summary>
    ''' Reads every filter from the default instance of frm_rel_atendimento_medicao, so that screen
    ''' must still be open and filled in when this form loads.
    ''' </summary>
    Private Sub frm_rel_atendimento_medicao_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If frm_rel_atendimento_medicao.cmb_status.Text = "Todos" Then
            ' The yyyy,MM,dd format gives the three arguments Crystal's date() expects. Single
            ' quotes are doubled so typed text stays inside its literal. Both ends of each range
            ' are included and compared as text, so "10" sorts before "9".
            rpt_atendimento_medicao1.RecordSelectionFormula = "{atendimento1.data_medicao} >= date(" & Format(frm_rel_atendimento_medicao.dt_data_medicao_inicial.Value, "yyyy,MM,dd") & ")" & _
                                                          " and {atendimento1.data_medicao} <= date(" & Format(frm_rel_atendimento_medicao.dt_data_medicao_final.Value, "yyyy,MM,dd") & ")" & _
                                                          " and {atendimento1.data_apresentacao} >= date(" & Format(frm_rel_atendimento_medicao.dt_data_apresentacao_inicial.Value, "yyyy,MM,dd") & ")" & _
                                                          " and {atendimento1.data_apresentacao} <= date(" & Format(frm_rel_atendimento_medicao.dt_data_apresentacao_final.Value, "yyyy,MM,dd") & ")" & _
                                                          " and {atendimento1.id_usuario} >= '" & Replace(frm_rel_atendimento_medicao.txt_usuario_inicial.Text, "'", "''") & "'" & _
                                                          " and  {atendimento1.id_usuario} <= '" & Replace(frm_rel_atendimento_medicao.txt_usuario_final.Text, "'", "''") & "' " & _
                                                          " and {atendimento1.id_empresa} >= '" & Replace(frm_rel_atendimento_medicao.TXT_EMPRESA_INICIAL.Text, "'", "''") & "'" & _
                                                          " and {atendimento1.id_empresa} <= '" & Replace(frm_rel_atendimento_medicao.TXT_EMPRESA_FINAL.Text, "'", "''") & "'" & _
                                                          " and {empresa1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") & "'"
            ' Set the formula before Refresh, which runs the query again with it.
            relatorio.ReportSource = rpt_atendimento_medicao1
            ' With no status clause, records of every status that fall within the ranges are
            ' shown. The empresa1 condition still ties the report to the company id shown on
            ' frm_menu, whatever empresa range was typed.
            relatorio.Refresh()

        Else
            ' This formula holds the same conditions as the branch above plus the status clause,
            ' so any change to a filter must be made in both formulas. For a status of Aberto, the
            ' added clause reads {atendimento1.status} = 'Aberto'.
            rpt_atendimento_medicao1.RecordSelectionFormula = "{atendimento1.data_medicao} >= date(" & Format(frm_rel_atendimento_medicao.dt_data_medicao_inicial.Value, "yyyy,MM,dd") & ")" & _
                                                          " and {atendimento1.data_medicao} <= date(" & Format(frm_rel_atendimento_medicao.dt_data_medicao_final.Value, "yyyy,MM,dd") & ")" & _
                                                          " and {atendimento1.data_apresentacao} >= date(" & Format(frm_rel_atendimento_medicao.dt_data_apresentacao_inicial.Value, "yyyy,MM,dd") & ")" & _
                                                          " and {atendimento1.data_apresentacao} <= date(" & Format(frm_rel_atendimento_medicao.dt_data_apresentacao_final.Value, "yyyy,MM,dd") & ")" & _
                                                          " and {atendimento1.id_usuario} >= '" & Replace(frm_rel_atendimento_medicao.txt_usuario_inicial.Text, "'", "''") & "'" & _
                                                          " and  {atendimento1.id_usuario} <= '" & Replace(frm_rel_atendimento_medicao.txt_usuario_final.Text, "'", "''") & "'" & _
                                                          " and {atendimento1.status} = '" & Replace(frm_rel_atendimento_medicao.cmb_status.Text, "'", "''") & "'" & _
                                                          " and {atendimento1.id_empresa} >= '" & Replace(frm_rel_atendimento_medicao.TXT_EMPRESA_INICIAL.Text, "'", "''") & "'" & _
                                                          " and {atendimento1.id_empresa} <= '" & Replace(frm_rel_atendimento_medicao.TXT_EMPRESA_FINAL.Text, "'", "''") & "'" & _
                                                          " and {empresa1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") & "'"
            relatorio.ReportSource = rpt_atendimento_medicao1
            ' Refresh runs the report with the status-filtered formula just set, and the rows are
            ' limited by both the status and the frm_menu company id.
            relatorio.Refresh()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Only this viewer form is closed. The filter form is not touched here, so its values
        ' remain for another run.
        Me.Close()
    End Sub
End Class
