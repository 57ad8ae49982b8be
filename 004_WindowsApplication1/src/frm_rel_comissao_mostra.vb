''' <summary>
''' The Load handler is empty, so loading applies no selection formula.
''' </summary>
Public Class frm_rel_comissao_mostra

    Private Sub frm_rel_comissao_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
