Imports CrystalDecisions.CrystalReports.Engine
Public Class frm_rel_vale_funcionario_mostra

    ''' <summary>
    ''' Reads the filters from the default instance of frm_pesq_vale_funcionario, so that search
    ''' form must already hold the user's choices when this form loads.
    ''' </summary>
    Private Sub frm_rel_vale_funcionario_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Keeps rows whose name lies in the chosen range, whose status equals the combo text and
        ' whose discount date is in range; quotes are doubled to stay inside Crystal string
        ' literals, and dates become date(year,month,day).
        rpt_vale_funcionario1.RecordSelectionFormula = "{vale_funcionario1.nome} >= " & "'" & _
                               frm_pesq_vale_funcionario.cmb_usuario_inicial.Text.Replace("'", "''") & "'" & " and " & _
                               "{vale_funcionario1.nome} <= " & "'" & frm_pesq_vale_funcionario.cmb_usuario_final.Text.Replace("'", "''") & _
                               "'" & " and " & _
                               "{vale_funcionario1.vale_descontado} = " & "'" & frm_pesq_vale_funcionario.cmb_status.Text.Replace("'", "''") & _
                               "'" & " and " & "{vale_funcionario1.data_para_desconto} >= date(" & _
                               Format(frm_pesq_vale_funcionario.dt_data_inicial.Value, "yyyy,MM,dd") & ")" & " and " & _
                           "{vale_funcionario1.data_para_desconto} <= date(" & _
                           Format(frm_pesq_vale_funcionario.dt_data_final.Value, "yyyy,MM,dd") & ") "

        ' The formula is set before binding, so the first display is already filtered.
        relatorio.ReportSource = rpt_vale_funcionario1
        relatorio.Refresh()

    End Sub
End Class
