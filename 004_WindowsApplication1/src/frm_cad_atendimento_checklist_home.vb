''' <summary>
''' On load, refreshes the relatorio viewer so its report reloads.
''' </summary>
Public Class frm_cad_atendimento_checklist_home

    Private Sub frm_cad_atendimento_checklist_home_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        relatorio.Refresh()
    End Sub
End Class
