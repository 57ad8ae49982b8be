''' <summary>
''' When loaded, this form reads the filter values entered on frm_rel_receitas_despesas, turns them
''' into a selection formula for the receipts and expenses report, and shows the report in the
''' viewer. That form must still hold its values when this one opens.
''' </summary>
Public Class frm_rel_receitas_despesas_mostra
    Private Sub frm_rel_receitas_despesas_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Every range is inclusive at both ends. Text values pass through TextoFormula. Dates
        ' become date(yyyy,MM,dd) literals, and rows are limited to the company in vID_EMPRESA.
        rpt_receita_despesa1.RecordSelectionFormula = "{movimento_conta_corrente1.id_historico_conta} >= '" & TextoFormula(frm_rel_receitas_despesas.txt_id_historico_inicial.Text) & "' and {movimento_conta_corrente1.id_historico_conta} <= '" & TextoFormula(frm_rel_receitas_despesas.txt_id_historico_final.Text) & "' and {movimento_conta_corrente1.id_conta_contabil} >= '" & TextoFormula(frm_rel_receitas_despesas.txt_id_conta_contabil_inicial.Text) & "' and {movimento_conta_corrente1.id_conta_contabil} <= '" & TextoFormula(frm_rel_receitas_despesas.txt_id_conta_contabil_final.Text) & "' and {movimento_conta_corrente1.id_conta_corrente} >= '" & TextoFormula(frm_rel_receitas_despesas.cmb_id_conta_corrente_inicial.Text) & "' and {movimento_conta_corrente1.id_conta_corrente} <= '" & TextoFormula(frm_rel_receitas_despesas.cmb_id_conta_corrente_final.Text) & "' and {movimento_conta_corrente1.data_lancamento} >= date(" & Format(frm_rel_receitas_despesas.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {movimento_conta_corrente1.data_lancamento} <= date(" & Format(frm_rel_receitas_despesas.dt_data_final.Value, "yyyy,MM,dd") & ") and {movimento_conta_corrente1.somar_balancete} = '" & TextoFormula(frm_rel_receitas_despesas.cmb_filtrar.Text) & "' and {empresa1.id_empresa} = '" & vID_EMPRESA & "'"
        relatorio.ReportSource = rpt_receita_despesa1
        ' Refresh makes the viewer apply the formula just set.
        relatorio.Refresh()
    End Sub

    Private Function TextoFormula(valor As String) As String
        ' Doubles single quotes so typed text cannot end the quoted literal early, e.g. a'b
        ' becomes a''b.
        Return Replace(valor, "'", "''")
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Closes only this viewer, not the filter form.
        Me.Close()
    End Sub

End Class
