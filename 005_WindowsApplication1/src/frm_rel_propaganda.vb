''' <summary>
''' Filters a Crystal report by a service-date range and a sale-date range, and shows it in the
''' viewer. The generate button and F4 both run Montar_Relatorio, which builds the record selection
''' formula from four date pickers, binds the report and refreshes the viewer. The exit button and
''' Escape close the form. KeyPreview is set on load so the form's KeyDown handler receives these
''' keys even when a child control has focus.
''' </summary>
Public Class frm_rel_propaganda
    Private Sub frm_rel_propaganda_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Call Montar_Relatorio()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub
    Private Sub Montar_Relatorio()
        ' All four bounds are inclusive, and a record must fall in both the service-date and
        ' sale-date ranges. Format gives year,month,day arguments for Crystal's date().
        rpt_investimento_propaganda1.RecordSelectionFormula = "{atendimento1.data_emissao} >= date(" & Format(dt_data_inicial.Value, "yyyy,MM,dd") & ") and {atendimento1.data_emissao} <= date(" & Format(dt_data_final.Value, "yyyy,MM,dd") & ") and {atendimento1.data_venda} >= date(" & Format(dt_data_venda_inicial.Value, "yyyy,MM,dd") & ") and {atendimento1.data_venda} <= date(" & Format(dt_data_venda_final.Value, "yyyy,MM,dd") & ") "
        ' The report is bound to the viewer and refreshed after the formula is set, so each run
        ' shows records for the dates picked at that moment.
        relatorio.ReportSource = rpt_investimento_propaganda1
        Me.relatorio.Refresh()
    End Sub


    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_gerar_Click(sender As Object, e As EventArgs) Handles bt_gerar.Click
        Call Montar_Relatorio()
    End Sub

    Private Sub frm_rel_propaganda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.KeyPreview = True

    End Sub

    Private Sub relatorio_Load(sender As Object, e As EventArgs) Handles relatorio.Load

    End Sub

End Class
