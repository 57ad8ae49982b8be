''' <summary>
''' On load, builds a record selection formula from the values entered on frm_rel_atendimento and
''' the company id on frm_menu, assigns it to rpt_atendimento1, and shows that report in the
''' relatorio viewer; Button1 closes the form. The two forms' controls are read directly, so their
''' default instances must hold the user's entries when this form opens.
''' </summary>
Public Class frm_rel_atendimento_mostra

    ''' <summary>
    ''' Each date picker is formatted as "yyyy,MM,dd" to fill the date(y,m,d) call, so day 7 of
    ''' month 3 in year Y becomes date(Y,03,07); both emission and measurement ranges are inclusive
    ''' at each end.
    ''' </summary>
    Private Sub frm_rel_atendimento_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If frm_rel_atendimento.cmb_status.Text = "Todos" Then

            ' The two formulas differ only in the status clause, so change both together. Call and
            ' salesperson ids are compared as text, so '10' falls between '1' and '2'. The company
            ' clause limits rows to the company in frm_menu.TXT_ID_EMPRESA.
            rpt_atendimento1.RecordSelectionFormula = "{atendimento1.data_emissao} >= date(" & Format(frm_rel_atendimento.dt_data_emissao_inicial.Value, "yyyy,MM,dd") & ") and {atendimento1.data_emissao} <= date(" & Format(frm_rel_atendimento.dt_data_emissao_final.Value, "yyyy,MM,dd") & ")" & _
                    " and {atendimento1.data_medicao} >= date(" & Format(frm_rel_atendimento.dt_data_medicao_inicial.Value, "yyyy,MM,dd") & ") and {atendimento1.data_medicao} <= date(" & Format(frm_rel_atendimento.dt_data_medicao_final.Value, "yyyy,MM,dd") & ")" & _
                    " and {atendimento1.id_atendimento} >= '" & Replace(frm_rel_atendimento.txt_atendimento_inicial.Text, "'", "''") & "' and {atendimento1.id_atendimento} <= '" & Replace(frm_rel_atendimento.txt_atendimento_final.Text, "'", "''") & "' and {atendimento1.id_usuario} >= '" & Replace(frm_rel_atendimento.txt_vendedor_inicial.Text, "'", "''") & "' and {atendimento1.id_usuario} <= '" & Replace(frm_rel_atendimento.txt_vendedor_final.Text, "'", "''") & "' AND {empresa1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") & "'"
        Else

            ' Every text value has its single quotes doubled before being wrapped in quotes, so a
            ' typed ab'c becomes 'ab''c' and does not end the literal early.
            rpt_atendimento1.RecordSelectionFormula = "{atendimento1.data_emissao} >= date(" & Format(frm_rel_atendimento.dt_data_emissao_inicial.Value, "yyyy,MM,dd") & ") and {atendimento1.data_emissao} <= date(" & Format(frm_rel_atendimento.dt_data_emissao_final.Value, "yyyy,MM,dd") & ")" & _
                                   " and {atendimento1.data_medicao} >= date(" & Format(frm_rel_atendimento.dt_data_medicao_inicial.Value, "yyyy,MM,dd") & ") and {atendimento1.data_medicao} <= date(" & Format(frm_rel_atendimento.dt_data_medicao_final.Value, "yyyy,MM,dd") & ")" & _
                                   " and {atendimento1.id_atendimento} >= '" & Replace(frm_rel_atendimento.txt_atendimento_inicial.Text, "'", "''") & "' and {atendimento1.id_atendimento} <= '" & Replace(frm_rel_atendimento.txt_atendimento_final.Text, "'", "''") & "' and {atendimento1.id_usuario} >= '" & Replace(frm_rel_atendimento.txt_vendedor_inicial.Text, "'", "''") & "' and {atendimento1.id_usuario} <= '" & Replace(frm_rel_atendimento.txt_vendedor_final.Text, "'", "''") & "' and {atendimento1.status} = '" & Replace(frm_rel_atendimento.cmb_status.Text, "'", "''") & "' and {empresa1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") & "'"
        End If


        ' The formula is set before the report is assigned and refreshed, so the viewer loads
        ' already filtered.
        relatorio.ReportSource = rpt_atendimento1
        relatorio.Refresh()

    End Sub

    ''' <summary>
    ''' Closes only this viewer form; frm_rel_atendimento keeps its entries for another run.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Me.Close()

    End Sub

End Class
