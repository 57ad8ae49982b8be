''' <summary>
''' Shows the assembler commission report, filtered by the emission date range and team id range
''' read from frm_rel_comissao's controls, so that form must still hold the user's choices when this
''' one loads.
''' </summary>
Public Class frm_rel_comissao_montador_mostra
    Private Sub frm_rel_comissao_montador_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Crystal's date() takes year, month, day, so 5 March 2024 becomes date(2024,03,05). Team
        ' ids compare as text, so "10" sorts before "9".
        rpt_comissao_montador1.RecordSelectionFormula = "{montagem1.data_emissao} >= date(" & Format(frm_rel_comissao.dt_data_inicial.Value, "yyyy,MM,dd") & ")" & " and {montagem1.data_emissao} <= date(" & Format(frm_rel_comissao.dt_data_final.Value, "yyyy,MM,dd") & ")" & " and {montagem1.id_equipe} >= '" & frm_rel_comissao.txt_vendedor_inicial.Text.Replace("'", "''") & "' and {montagem1.id_equipe} <= '" & frm_rel_comissao.txt_vendedor_final.Text.Replace("'", "''") & "'"
        ' Binding and refreshing only after the formula is set makes the viewer display just the
        ' filtered records.
        Me.relatorio.ReportSource = Me.rpt_comissao_montador1
        Me.relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
