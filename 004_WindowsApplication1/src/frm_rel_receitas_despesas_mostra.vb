''' <summary>
''' On load, builds a Crystal Reports record selection formula from the filter controls on
''' frm_rel_receitas_despesas, then binds rpt_receita_despesa1 to the viewer. The filter form's
''' controls are read directly, so they must already hold the wanted values when this window opens.
''' </summary>
Public Class frm_rel_receitas_despesas_mostra
    Private Sub frm_rel_receitas_despesas_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With rpt_receita_despesa1
            ' Each quote is doubled so typed text cannot close the formula's string literal.
            ' Ranges are inclusive and compared as text, so history '12' passes a '1' to '5'
            ' range.
            .RecordSelectionFormula = "{movimento_conta_corrente1.id_historico_conta} >= '" & Replace(frm_rel_receitas_despesas.txt_id_historico_inicial.Text, "'", "''") & "' and {movimento_conta_corrente1.id_historico_conta} <= '" & Replace(frm_rel_receitas_despesas.txt_id_historico_final.Text, "'", "''") & "' and {movimento_conta_corrente1.id_conta_contabil} >= '" & Replace(frm_rel_receitas_despesas.txt_id_conta_contabil_inicial.Text, "'", "''") & "' and {movimento_conta_corrente1.id_conta_contabil} <= '" & Replace(frm_rel_receitas_despesas.txt_id_conta_contabil_final.Text, "'", "''") & "' and {movimento_conta_corrente1.id_conta_corrente} >= '" & Replace(frm_rel_receitas_despesas.cmb_id_conta_corrente_inicial.Text, "'", "''") & "' and {movimento_conta_corrente1.id_conta_corrente} <= '" & Replace(frm_rel_receitas_despesas.cmb_id_conta_corrente_final.Text, "'", "''") & "' and {movimento_conta_corrente1.data_lancamento} >= date(" & Format((frm_rel_receitas_despesas.dt_data_inicial.Value), "yyyy,MM,dd") & ") and {movimento_conta_corrente1.data_lancamento} <= date(" & Format((frm_rel_receitas_despesas.dt_data_final.Value), "yyyy,MM,dd") & ") and {movimento_conta_corrente1.somar_balancete} = '" & Replace(frm_rel_receitas_despesas.cmb_filtrar.Text, "'", "''") & "'"            'RECEBE O VALOR DA PESQUISA
        End With

        relatorio.ReportSource = rpt_receita_despesa1
        relatorio.Refresh()
    End Sub
End Class
