''' <summary>
''' Shows the service order report for the order id in vPesquisa1, limited to the company id on
''' frm_menu. The button closes the form.
''' </summary>
Public Class frm_rel_assistencia_mostra

    Private Sub frm_rel_assistencia_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Each single quote is doubled before the value is quoted, so an id a'b is written as
        ' 'a''b' in the formula.
        rpt_assistencia1.RecordSelectionFormula = "{ordem_servico1.id_ordem} = '" & Replace(vPesquisa1, "'", "''") & "' and {empresa1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") & "'"
        relatorio.ReportSource = rpt_assistencia1
        Me.relatorio.Refresh()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()

    End Sub
End Class
