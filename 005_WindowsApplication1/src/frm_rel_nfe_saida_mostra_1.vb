''' <summary>
''' Shows the outgoing invoice report filtered by what was picked on frm_rel_nfe_saida. On load it
''' reads that form's date range, client name range and optional CFOP, plus the company id from
''' frm_menu. It builds a Crystal Reports record selection formula from them and binds the report to
''' the viewer. frm_rel_nfe_saida must therefore still hold its values when this form opens.
''' </summary>
Public Class frm_rel_nfe_saida_mostra_1

    Private Sub frm_rel_nfe_saida_mostra_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' An empty CFOP means no CFOP filter; otherwise the only difference is an extra equality
        ' clause on nf_saida_a1.cfop.
        If frm_rel_nfe_saida.cmb_cfop.Text = "" Then
            ' Dates are formatted as "yyyy,MM,dd" to give the three comma-separated arguments that
            ' Crystal's date() function takes. Both ranges are inclusive, and client names compare
            ' as text. Single quotes are doubled so a quote in a name stays inside the string
            ' literal.
            rpt_rel_nfe_saida_11.RecordSelectionFormula = "{nf_saida_a1.data_lancamento} >= date(" & Format(frm_rel_nfe_saida.dt_data_inicial.Value, "yyyy,MM,dd") _
                                  & ") and {nf_saida_a1.data_lancamento} <= date(" & Format(frm_rel_nfe_saida.dt_data_final.Value, "yyyy,MM,dd") _
                                  & ") and {nf_saida_a1.razao_social} >= '" & Replace(frm_rel_nfe_saida.cmb_cliente_inicial.Text, "'", "''") _
                                  & "' and {nf_saida_a1.razao_social} <= '" & Replace(frm_rel_nfe_saida.cmb_cliente_final.Text, "'", "''") _
                                  & "' and {nf_saida_a1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") _
                                  & "' and {empresa1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") & "'"
        Else
            rpt_rel_nfe_saida_11.RecordSelectionFormula = "{nf_saida_a1.data_lancamento} >= date(" & Format(frm_rel_nfe_saida.dt_data_inicial.Value, "yyyy,MM,dd") _
                                 & ") and {nf_saida_a1.data_lancamento} <= date(" & Format(frm_rel_nfe_saida.dt_data_final.Value, "yyyy,MM,dd") _
                                 & ") and {nf_saida_a1.razao_social} >= '" & Replace(frm_rel_nfe_saida.cmb_cliente_inicial.Text, "'", "''") _
                                 & "' and {nf_saida_a1.razao_social} <= '" & Replace(frm_rel_nfe_saida.cmb_cliente_final.Text, "'", "''") _
                                 & "' and {nf_saida_a1.cfop} = '" & Replace(frm_rel_nfe_saida.cmb_cfop.Text, "'", "''") _
                                 & "' and  {nf_saida_a1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") _
                                 & "' and {empresa1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") & "'"


        End If


        ' The formula is set before the source is assigned and refreshed, so the first render is
        ' already filtered.
        rpt_relatorio.ReportSource = rpt_rel_nfe_saida_11
        rpt_relatorio.Refresh()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Me.Close()

    End Sub
End Class
