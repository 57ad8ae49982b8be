''' <summary>
''' Builds a Crystal record selection from the choices on frm_pesq_vale_funcionario and the company
''' id on frm_menu, then shows rpt_vale_funcionario1 in the viewer; Button1 closes the window.
''' </summary>
Public Class frm_rel_vale_funcionario_mostra
    Private Sub frm_rel_vale_funcionario_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both the name range and the date range are inclusive; doubling single quotes keeps
        ' entered text a valid Crystal string literal, and Format turns each date into
        ' date(yyyy,MM,dd) arguments.
        rpt_vale_funcionario1.RecordSelectionFormula = "{vale_funcionario1.nome} >= '" & Replace(frm_pesq_vale_funcionario.cmb_usuario_inicial.Text, "'", "''") & "'" & _
            " and {vale_funcionario1.nome} <= '" & Replace(frm_pesq_vale_funcionario.cmb_usuario_final.Text, "'", "''") & "'" & _
            " and {vale_funcionario1.vale_descontado} = '" & Replace(frm_pesq_vale_funcionario.cmb_status.Text, "'", "''") & "'" & _
            " and {vale_funcionario1.data_para_desconto} >= date(" & Format(frm_pesq_vale_funcionario.dt_data_inicial.Value, "yyyy,MM,dd") & ")" & _
            " and {vale_funcionario1.data_para_desconto} <= date(" & Format(frm_pesq_vale_funcionario.dt_data_final.Value, "yyyy,MM,dd") & ")" & _
            " and  {empresa1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") & "'"
        relatorio.ReportSource = rpt_vale_funcionario1
        relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
