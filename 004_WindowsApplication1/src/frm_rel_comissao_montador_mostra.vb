''' <summary>
''' Filters the assembly commission report to rows whose completion date and team ID fall within the
''' ranges typed on frm_rel_comissao, then binds it to the viewer and refreshes.
''' </summary>
Public Class frm_rel_comissao_montador_mostra

    Private Sub frm_rel_comissao_montador_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Team IDs are quoted, so they compare as text with both ends inclusive; '10' sorts before
        ' '9'.
        Me.rpt_comissao_montador1.RecordSelectionFormula = "{montagem1.data_termino_montagem} >= date(" & Format$(frm_rel_comissao.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {montagem1.data_termino_montagem} <= date(" & Format$(frm_rel_comissao.dt_data_final.Value, "yyyy,MM,dd") & ") and {montagem1.id_equipe} >= '" & frm_rel_comissao.txt_vendedor_inicial.Text.Replace("'", "''") & "' and {montagem1.id_equipe} <= '" & frm_rel_comissao.txt_vendedor_final.Text.Replace("'", "''") & "'"
        Me.relatorio.ReportSource = Me.rpt_comissao_montador1
        Me.relatorio.Refresh()
    End Sub
End Class
