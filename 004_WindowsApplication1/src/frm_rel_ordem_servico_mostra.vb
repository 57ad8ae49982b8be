''' <summary>
''' Shows the service-order report, filtered by the choices on frm_rel_ordem_servico, which must
''' still hold its values when this form loads. The load handler turns those choices into a Crystal
''' Reports selection formula, then gives the report to the viewer.
''' </summary>
Public Class frm_rel_ordem_servico_mostra

    Private Sub frm_rel_ordem_servico_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If frm_rel_ordem_servico.cmb_status.Text <> "Todos" Then

            ' Every range is inclusive at both ends. Single quotes in text inputs are doubled so
            ' they stay inside the quoted literals, and dates are written as date(yyyy,MM,dd).
            rpt_rel_ordem_servico1.RecordSelectionFormula = "{ordem_servico1.data_emissao} >= date(" & Format(frm_rel_ordem_servico.dt_data_inicial.Value, "yyyy,MM,dd") & ")" & " and " & "{ordem_servico1.data_emissao} <= date(" & Format(frm_rel_ordem_servico.dt_data_final.Value, "yyyy,MM,dd") & ")" & " " & " and " & "{ordem_servico1.razao_social} " & ">= '" & Replace(frm_rel_ordem_servico.cmb_cliente_inicial.Text, "'", "''") & "'" & " and " & "{ordem_servico1.razao_social} " & "<= '" & Replace(frm_rel_ordem_servico.cmb_cliente_final.Text, "'", "''") & "'" + " and " & "{ordem_servico1.id_venda} " & ">= '" & Replace(frm_rel_ordem_servico.txt_venda_inicial.Text, "'", "''") & "'" & " and " & "{ordem_servico1.id_venda} " & "<= '" & Replace(frm_rel_ordem_servico.txt_venda_final.Text, "'", "''") & "'" + " And " & "{ordem_servico1.status} = '" & Replace(frm_rel_ordem_servico.cmb_status.Text, "'", "''") & "'"

        Else

            rpt_rel_ordem_servico1.RecordSelectionFormula = "{ordem_servico1.data_emissao} >= date(" & Format(frm_rel_ordem_servico.dt_data_inicial.Value, "yyyy,MM,dd") & ")" & " and " & "{ordem_servico1.data_emissao} <= date(" & Format(frm_rel_ordem_servico.dt_data_final.Value, "yyyy,MM,dd") & ")" & " and " & "{ordem_servico1.razao_social} " & ">= '" & Replace(frm_rel_ordem_servico.cmb_cliente_inicial.Text, "'", "''") & "'" & " and " & "{ordem_servico1.razao_social} " & "<= '" & Replace(frm_rel_ordem_servico.cmb_cliente_final.Text, "'", "''") & "'" + " and " & "{ordem_servico1.id_venda} " & ">= '" & Replace(frm_rel_ordem_servico.txt_venda_inicial.Text, "'", "''") & "'" & " and " & "{ordem_servico1.id_venda} " & "<= '" & Replace(frm_rel_ordem_servico.txt_venda_final.Text, "'", "''") & "'"

        End If

        ' The formula is set before binding, so the first display already uses it.
        relatorio.ReportSource = rpt_rel_ordem_servico1
        relatorio.Refresh()

    End Sub
End Class
