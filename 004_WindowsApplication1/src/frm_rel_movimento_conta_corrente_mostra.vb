''' <summary>
''' Report viewer whose Load handler builds a Crystal Reports record selection formula from the
''' selection form's date pickers and account combo, then binds the report to the viewer and
''' refreshes it.
''' </summary>
Public Class frm_rel_movimento_conta_corrente_mostra

    Private Sub frm_rel_movimento_conta_corrente_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A blank combo reports every account within the date range.
        If frm_rel_movimento_conta_corrente.cmb_conta_corrente.Text <> "" Then
            ' Dates are formatted "yyyy,MM,dd" to fit the date(y,m,d) syntax with zero-padded
            ' month and day. Single quotes in the account text are doubled so it stays inside the
            ' string literal.
            rpt_movimento_conta_corrente1.RecordSelectionFormula = "{movimento_conta_corrente1.data_lancamento} >= date(" & CDate(frm_rel_movimento_conta_corrente.dt_data_inicial.Value).ToString("yyyy,MM,dd") & ") and {movimento_conta_corrente1.data_lancamento} <= date(" & CDate(frm_rel_movimento_conta_corrente.dt_data_final.Value).ToString("yyyy,MM,dd") & ") and {movimento_conta_corrente1.id_conta_corrente} = '" & Replace(frm_rel_movimento_conta_corrente.cmb_conta_corrente.Text, "'", "''") & "'"
            Me.relatorio.ReportSource = Me.rpt_movimento_conta_corrente1
            Me.relatorio.Refresh()
        Else
            ' Same inclusive date range as above, with no account condition.
            rpt_movimento_conta_corrente1.RecordSelectionFormula = "{movimento_conta_corrente1.data_lancamento} >= date(" & CDate(frm_rel_movimento_conta_corrente.dt_data_inicial.Value).ToString("yyyy,MM,dd") & ") and {movimento_conta_corrente1.data_lancamento} <= date(" & CDate(frm_rel_movimento_conta_corrente.dt_data_final.Value).ToString("yyyy,MM,dd") & ")"
            Me.relatorio.ReportSource = Me.rpt_movimento_conta_corrente1
            Me.relatorio.Refresh()
        End If
    End Sub
End Class
