''' <summary>
''' Filters and displays an assembly-order report: on load it reads the filter controls of the
''' default instance of frm_rel_ordem_montagem, turns them into a Crystal Reports record selection
''' formula on rpt_ordem_montagem1, and shows that report in the relatorio viewer.
''' </summary>
Public Class frm_rel_ordem_montagem_mostra

    Private Sub frm_rel_ordem_montagem_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only "Sim" adds the completion-date range; any text other than "Sim" or "Nao" sets no
        ' formula, so the report keeps whatever selection it already had.
        If frm_rel_ordem_montagem.cmb_montagem_terminada.Text = "Sim" Then
            ' Dates are formatted "yyyy,MM,dd" to become the arguments of the formula's
            ' date(y,m,d) function, e.g. 5 March 2024 gives date(2024,03,05). Single quotes in the
            ' text boxes are doubled so they stay inside the quoted literals. Sale id and team
            ' bounds compare as strings, so "10" sorts before "9".
            rpt_ordem_montagem1.RecordSelectionFormula = "{venda_a1.data_venda} >= date(" & (Format(frm_rel_ordem_montagem.dt_emissao_montagem_inicial.Value, "yyyy,MM,dd")) & _
                                                          ") and {venda_a1.data_venda} <= date(" & (Format(frm_rel_ordem_montagem.dt_emissao_montagem_final.Value, "yyyy,MM,dd")) & _
                                                          ") and {venda_a1.data_montagem_terminada} >= date(" & (Format(frm_rel_ordem_montagem.dt_termino_montagem_inicial.Value, "yyyy,MM,dd")) & _
                                                          ") and {venda_a1.data_montagem_terminada} <= date(" & (Format(frm_rel_ordem_montagem.dt_termino_montagem_final.Value, "yyyy,MM,dd")) & _
                                                          ") and {venda_a1.servico_terminado} = '" & frm_rel_ordem_montagem.cmb_montagem_terminada.Text & "'" & _
                                                          " and {venda_a1.id_venda} >= '" & Replace(frm_rel_ordem_montagem.txt_id_venda_inicial.Text, "'", "''") & _
                                                          "' and {venda_a1.id_venda} <= '" & Replace(frm_rel_ordem_montagem.txt_id_venda_final.Text, "'", "''") & _
                                                          "' and {venda_b1.equipe_montagem} >= '" & Replace(frm_rel_ordem_montagem.txt_equipe_inicial.Text, "'", "''") & _
                                                          "' and {venda_b1.equipe_montagem} <= '" & Replace(frm_rel_ordem_montagem.txt_equipe_final.Text, "'", "''") & "'"
        ElseIf frm_rel_ordem_montagem.cmb_montagem_terminada.Text = "Nao" Then
            ' Same filter without the completion-date bounds: only sale date, status "Nao", sale
            ' id and team are checked.
            rpt_ordem_montagem1.RecordSelectionFormula = "{venda_a1.data_venda} >= date(" & (Format(frm_rel_ordem_montagem.dt_emissao_montagem_inicial.Value, "yyyy,MM,dd")) & _
                                                          ") and {venda_a1.data_venda} <= date(" & (Format(frm_rel_ordem_montagem.dt_emissao_montagem_final.Value, "yyyy,MM,dd")) & _
                                                          ") and {venda_a1.servico_terminado} = '" & frm_rel_ordem_montagem.cmb_montagem_terminada.Text & "'" & _
                                                          " and {venda_a1.id_venda} >= '" & Replace(frm_rel_ordem_montagem.txt_id_venda_inicial.Text, "'", "''") & _
                                                          "' and {venda_a1.id_venda} <= '" & Replace(frm_rel_ordem_montagem.txt_id_venda_final.Text, "'", "''") & _
                                                          "' and {venda_b1.equipe_montagem} >= '" & Replace(frm_rel_ordem_montagem.txt_equipe_inicial.Text, "'", "''") & _
                                                          "' and {venda_b1.equipe_montagem} <= '" & Replace(frm_rel_ordem_montagem.txt_equipe_final.Text, "'", "''") & "'"
        End If

        ' The source is assigned after the formula is set, and Refresh makes the viewer run the
        ' report with the new selection.
        relatorio.ReportSource = rpt_ordem_montagem1
        relatorio.Refresh()
    End Sub
End Class
