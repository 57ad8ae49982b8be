''' <summary>
''' Filters rpt_ficha_atendimento_home1 the same way, by vID_EMPRESA with single quotes doubled,
''' then binds it to the relatorio viewer and refreshes it.
''' </summary>
Public Class frm_cad_atendimento_checklist_home

    Private Sub frm_cad_atendimento_checklist_home_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        rpt_ficha_atendimento_home1.RecordSelectionFormula = "{empresa1.id_empresa} = '" & Replace(vID_EMPRESA, "'", "''") & "'"
        relatorio.ReportSource = rpt_ficha_atendimento_home1
        relatorio.Refresh()

    End Sub

End Class
