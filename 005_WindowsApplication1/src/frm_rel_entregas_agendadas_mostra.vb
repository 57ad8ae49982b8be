''' <summary>
''' Filters and displays the scheduled-deliveries report using criteria read from the default
''' instances of frm_rel_entregas_agendadas and frm_menu, so their option buttons, date pickers and
''' company id must already be set when this form loads. Loading sets the report's selection
''' formula, binds the report to the viewer and refreshes it, while Button1 closes the window.
''' </summary>
Public Class frm_rel_entregas_agendadas_mostra

    Private Sub frm_rel_entregas_agendadas_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' If neither option is checked, the report keeps whatever selection formula it already
        ' had.
        If frm_rel_entregas_agendadas.opt_venda.Checked Then
            Me.rpt_entrega_agendada1.RecordSelectionFormula = "{venda_a1.data_venda} >= date(" + Format(frm_rel_entregas_agendadas.dt_data_inicial.Value, "yyyy,MM,dd") + ") and {venda_a1.data_venda} <= date(" + Format(frm_rel_entregas_agendadas.dt_data_final.Value, "yyyy,MM,dd") + ") and {venda_a1.id_venda} <> '" & "" & "' and {empresa1.id_empresa} = '" & frm_menu.TXT_ID_EMPRESA.Text & "'"

        ElseIf frm_rel_entregas_agendadas.opt_entrega.Checked Then
            Me.rpt_entrega_agendada1.RecordSelectionFormula = "{venda_a1.data_entrega} >= date(" + Format(frm_rel_entregas_agendadas.dt_data_inicial.Value, "yyyy,MM,dd") + ") and {venda_a1.data_entrega} <= date(" + Format(frm_rel_entregas_agendadas.dt_data_final.Value, "yyyy,MM,dd") + ") and {venda_a1.id_venda} <> '" & "" & "' and {empresa1.id_empresa} = '" & frm_menu.TXT_ID_EMPRESA.Text & "'"

        End If
        Me.relatorio.ReportSource = rpt_entrega_agendada1
        Me.relatorio.Refresh()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    
End Class
