''' <summary>
''' Shows rpt_autorizacao_lepd1 in the viewer for the one sale named by vNumero_Contrato, and the
''' button closes the form.
''' </summary>
Public Class frm_rel_autorizacao_lepd

    Private Sub frm_rel_autorizacao_lepd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Single quotes are doubled so the value stays inside the formula's quoted literal.
        rpt_autorizacao_lepd1.RecordSelectionFormula = "{venda_a1.id_venda} = '" & Replace(vNumero_Contrato, "'", "''") & "'"
        relatorio.ReportSource = rpt_autorizacao_lepd1
        relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
