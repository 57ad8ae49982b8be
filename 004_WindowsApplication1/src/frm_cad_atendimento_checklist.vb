''' <summary>
''' Form whose Load handler calls Refresh on its relatorio member before the form first appears.
''' </summary>
Public Class frm_cad_atendimento_checklist


    Private Sub frm_cad_atendimento_checklist_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        relatorio.Refresh()
    End Sub

End Class
