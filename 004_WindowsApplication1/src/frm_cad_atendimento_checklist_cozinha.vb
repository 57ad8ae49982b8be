''' <summary>
''' Form whose Load handler is empty, so loading it runs no setup of its own.
''' </summary>
Public Class frm_cad_atendimento_checklist_cozinha

    Private Sub frm_cad_atendimento_checklist_cozinha_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
