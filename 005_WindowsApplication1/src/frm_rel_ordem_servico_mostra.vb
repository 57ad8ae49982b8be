Public Class frm_rel_ordem_servico_mostra

    Private Sub frm_rel_ordem_servico_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If frm_rel_ordem_servico.cmb_status.Text <> "Todos" Then


            ' Each typed value is wrapped in single quotes with inner quotes doubled, so a'b
            ' becomes 'a''b' and cannot end the literal early. Ranges include both ends and
            ' compare as text. Dates use "yyyy,MM,dd" to fill date(year,month,day).
            rpt_rel_ordem_servico1.RecordSelectionFormula = "{ordem_servico1.data_emissao} >= date(" + Format(frm_rel_ordem_servico.dt_data_inicial.Value, "yyyy,MM,dd") + ") and {ordem_servico1.data_emissao} <= date(" + Format(frm_rel_ordem_servico.dt_data_final.Value, "yyyy,MM,dd") + ") and {ordem_servico1.razao_social} >= '" + frm_rel_ordem_servico.cmb_cliente_inicial.Text.Replace("'", "''") + "' and {ordem_servico1.razao_social} <= '" + frm_rel_ordem_servico.cmb_cliente_final.Text.Replace("'", "''") + "' and {ordem_servico1.id_venda} >= '" + frm_rel_ordem_servico.txt_venda_inicial.Text.Replace("'", "''") + "' and {ordem_servico1.id_venda} <= '" + frm_rel_ordem_servico.txt_venda_final.Text.Replace("'", "''") + "' and {ordem_servico1.id_empresa} >= '" + frm_rel_ordem_servico.TXT_EMPRESA_INICIAL.Text.Replace("'", "''") + "' and {ordem_servico1.id_empresa} <= '" + frm_rel_ordem_servico.TXT_EMPRESA_FINAL.Text.Replace("'", "''") + "' and {empresa1.id_empresa} = '" + frm_menu.TXT_ID_EMPRESA.Text.Replace("'", "''") + "' and {ordem_servico1.status} = '" + frm_rel_ordem_servico.cmb_status.Text.Replace("'", "''") + "'"

        Else

            ' Same conditions as the branch above, minus the status clause.
            rpt_rel_ordem_servico1.RecordSelectionFormula = "{ordem_servico1.data_emissao} >= date(" + Format(frm_rel_ordem_servico.dt_data_inicial.Value, "yyyy,MM,dd") + ") and {ordem_servico1.data_emissao} <= date(" + Format(frm_rel_ordem_servico.dt_data_final.Value, "yyyy,MM,dd") + ") and {ordem_servico1.razao_social} >= '" + frm_rel_ordem_servico.cmb_cliente_inicial.Text.Replace("'", "''") + "' and {ordem_servico1.razao_social} <= '" + frm_rel_ordem_servico.cmb_cliente_final.Text.Replace("'", "''") + "' and {ordem_servico1.id_venda} >= '" + frm_rel_ordem_servico.txt_venda_inicial.Text.Replace("'", "''") + "' and {ordem_servico1.id_venda} <= '" + frm_rel_ordem_servico.txt_venda_final.Text.Replace("'", "''") + "' and {ordem_servico1.id_empresa} >= '" + frm_rel_ordem_servico.TXT_EMPRESA_INICIAL.Text.Replace("'", "''") + "' and {ordem_servico1.id_empresa} <= '" + frm_rel_ordem_servico.TXT_EMPRESA_FINAL.Text.Replace("'", "''") + "' and {empresa1.id_empresa} = '" + frm_menu.TXT_ID_EMPRESA.Text.Replace("'", "''") + "'"

        End If


        ' Binding happens after the formula is assigned, so the refresh below applies the new
        ' selection.
        relatorio.ReportSource = rpt_rel_ordem_servico1


        [relatorio].Refresh()


    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
