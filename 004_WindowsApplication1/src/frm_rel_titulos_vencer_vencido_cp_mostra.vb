' Builds a Crystal Reports record selection formula from the filters on the
' frm_rel_titulos_vencer_vencido_cp form when this form loads, then attaches the report to the
' viewer and refreshes it. The status combo chooses one of three formulas. Each formula bounds
' supplier name and cost-centre id by inclusive text ranges and the two date pickers by an
' inclusive date range.
Imports CrystalDecisions.CrystalReports.Engine
''' <summary>
''' Shows bills payable through the Crystal report, filtered by the values currently in the
''' frm_rel_titulos_vencer_vencido_cp search form, which must be filled in before this form loads.
''' </summary>
Public Class frm_rel_titulos_vencer_vencido_cp_mostra

    Private Sub frm_rel_titulos_vencer_vencido_cp_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If frm_rel_titulos_vencer_vencido_cp.cmb_status.Text = "Todos" Then
            rpt_titulos_vencer_vencidos_cp1.RecordSelectionFormula = "{ct_pag1.razao_social} >= " & "'" & _
                       frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_inicial.Text.Replace("'", "''") & "'" & " and " & _
                       "{ct_pag1.razao_social} <= " & "'" & frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_final.Text.Replace("'", "''") & _
                       "'" & " and " & "{ct_pag1.id_ccusto} >= " & "'" & frm_rel_titulos_vencer_vencido_cp.txt_ccusto_inicial.Text.Replace("'", "''") & "'" & " and " & _
                       "{ct_pag1.id_ccusto} <= " & "'" & frm_rel_titulos_vencer_vencido_cp.txt_ccusto_final.Text.Replace("'", "''") & "'" & " and " & _
                       "{ct_pag1.data_vencimento} >= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_inicial.Value, "yyyy,MM,dd") & ")" & " and " & _
                       "{ct_pag1.data_vencimento} <= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_final.Value, "yyyy,MM,dd") & ") "

        Else
            ' Open bills are filtered by due date.
            If frm_rel_titulos_vencer_vencido_cp.cmb_status.Text = "Aberto" Then
                rpt_titulos_vencer_vencidos_cp1.RecordSelectionFormula = "{ct_pag1.razao_social} >= " & "'" & _
                       frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_inicial.Text.Replace("'", "''") & "'" & " and " & _
                       "{ct_pag1.razao_social} <= " & "'" & frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_final.Text.Replace("'", "''") & _
                       "'" & " and " & "{ct_pag1.id_ccusto} >= " & "'" & frm_rel_titulos_vencer_vencido_cp.txt_ccusto_inicial.Text.Replace("'", "''") & "'" & " and " & _
                       "{ct_pag1.id_ccusto} <= " & "'" & frm_rel_titulos_vencer_vencido_cp.txt_ccusto_final.Text.Replace("'", "''") & "'" & " and " & _
                        "{ct_pag1.status} = " & "'" & "Aberto" & "'" & " and " & _
                       "{ct_pag1.data_vencimento} >= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_inicial.Value, "yyyy,MM,dd") & ")" & " and " & _
                       "{ct_pag1.data_vencimento} <= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_final.Value, "yyyy,MM,dd") & ") "
            Else
                ' Paid bills are filtered by payment date, not due date.
                If frm_rel_titulos_vencer_vencido_cp.cmb_status.Text = "Pago" Then
                    ' The date pickers here bound data_pagamento, so a paid bill due inside the
                    ' range but paid outside it is excluded.
                    rpt_titulos_vencer_vencidos_cp1.RecordSelectionFormula = "{ct_pag1.razao_social} >= " & "'" & _
                           frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_inicial.Text.Replace("'", "''") & "'" & " and " & _
                           "{ct_pag1.razao_social} <= " & "'" & frm_rel_titulos_vencer_vencido_cp.cmb_fornecedor_final.Text.Replace("'", "''") & _
                           "'" & " and " & "{ct_pag1.id_ccusto} >= " & "'" & frm_rel_titulos_vencer_vencido_cp.txt_ccusto_inicial.Text.Replace("'", "''") & "'" & " and " & _
                           "{ct_pag1.id_ccusto} <= " & "'" & frm_rel_titulos_vencer_vencido_cp.txt_ccusto_final.Text.Replace("'", "''") & "'" & " and " & _
                            "{ct_pag1.status} = " & "'" & "Pago" & "'" & " and " & _
                           "{ct_pag1.data_pagamento} >= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_inicial.Value, "yyyy,MM,dd") & ")" & " and " & _
                           "{ct_pag1.data_pagamento} <= date(" & Format(frm_rel_titulos_vencer_vencido_cp.dt_data_final.Value, "yyyy,MM,dd") & ") "
                End If
            End If
        End If

        ' Refresh reruns the report so the newly set selection formula takes effect.
        relatorio.ReportSource = rpt_titulos_vencer_vencidos_cp1
        relatorio.Refresh()
    End Sub
End Class
