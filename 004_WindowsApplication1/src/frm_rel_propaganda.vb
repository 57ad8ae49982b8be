''' <summary>
''' Shows a report limited to two inclusive date ranges from four pickers, rebuilding the filter and
''' refreshing the viewer on load, on the generate button and on F4; Escape and the exit button
''' close the form.
''' </summary>
Public Class frm_rel_propaganda

    Private Sub frm_rel_propaganda_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F4 Then
            Montar_Relatorio()
        Else
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        End If
    End Sub
    Private Sub Montar_Relatorio()

        ' Each date becomes date(yyyy,MM,dd) in the formula, so a picker set in March gives month
        ' 03; all four conditions are joined by and, so both ranges must match.
        Me.rpt_investimento_propaganda1.RecordSelectionFormula = "{atendimento1.data_emissao} >= date(" & _
            Format(dt_data_inicial.Value, "yyyy,MM,dd") & _
        ") and {atendimento1.data_emissao} <= date(" & _
            Format(dt_data_final.Value, "yyyy,MM,dd") & _
         ") and {atendimento1.data_venda} >= date(" & _
             Format(dt_data_venda_inicial.Value, "yyyy,MM,dd") & _
         ") and {atendimento1.data_venda} <= date(" & _
             Format(dt_data_venda_final.Value, "yyyy,MM,dd") & _
         ") "

        Me.relatorio.ReportSource = Me.rpt_investimento_propaganda1
        Me.relatorio.Refresh()

    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()

    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        Montar_Relatorio()

    End Sub

    Private Sub frm_rel_propaganda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Needed so F4 and Escape reach the KeyDown handler even when a picker has focus.
        Me.KeyPreview = True
        Montar_Relatorio()
    End Sub
    Private Sub relatorio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles relatorio.Load

    End Sub
End Class
