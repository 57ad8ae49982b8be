''' <summary>
''' On load, filters the user observation report to the user name range chosen on
''' frm_rel_observacao_usuario and the current company from frm_menu, then shows it in the viewer.
''' </summary>
Public Class frm_rel_observacao_usuario_mostra


    Private Sub frm_rel_observacao_usuario_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Both name bounds are inclusive text comparisons. Doubled single quotes keep a quote in a
        ' name inside the formula literal.
        rpt_observacao_usuario1.RecordSelectionFormula = "{observacao_usuario1.nome_usuario} >= '" & Replace(frm_rel_observacao_usuario.cmb_usuario_inicial.Text, "'", "''") _
                              & "' and {observacao_usuario1.nome_usuario} <= '" & Replace(frm_rel_observacao_usuario.cmb_usuario_final.Text, "'", "''") _
                              & "' and {empresa1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") & "'"

        relatorio.ReportSource = rpt_observacao_usuario1
        relatorio.Refresh()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Me.Close()

    End Sub
End Class
