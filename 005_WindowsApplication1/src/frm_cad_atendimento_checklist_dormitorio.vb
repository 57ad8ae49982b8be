''' <summary>
''' On load, limits rpt_ficha_atendimento_dormitorio1 to records whose empresa1.id_empresa equals
''' vID_EMPRESA, with single quotes doubled so the value stays one literal, then shows it in
''' relatorio and refreshes.
''' </summary>
Public Class frm_cad_atendimento_checklist_dormitorio

    Private Sub frm_cad_atendimento_checklist_dormitorio_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        rpt_ficha_atendimento_dormitorio1.RecordSelectionFormula = "{empresa1.id_empresa} = '" & Replace(vID_EMPRESA, "'", "''") & "'"
        relatorio.ReportSource = rpt_ficha_atendimento_dormitorio1
        relatorio.Refresh()

    End Sub

End Class
