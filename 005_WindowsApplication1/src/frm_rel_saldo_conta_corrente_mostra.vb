''' <summary>
''' Shows the current-account balance report in the viewer `relatorio`, filtered from the open
''' frm_rel_saldo_conta_corrente form, and closes on Button1.
''' </summary>
Public Class frm_rel_saldo_conta_corrente_mostra

    Private Sub frm_rel_saldo_conta_corrente_mostra_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        If frm_rel_saldo_conta_corrente.lbl_conta_corrente.Text <> "" Then
            ' Filters to the combo's account and the current company; doubling single quotes keeps
            ' input like A'B inside its literal as 'A''B'.
            rpt_saldo_conta_corrente1.RecordSelectionFormula = _
             "{conta_corrente1.id_conta} = '" & frm_rel_saldo_conta_corrente.cmb_conta_corrente.Text.Replace("'", "''") & "'" & _
             " and {empresa1.id_empresa} = '" & vID_EMPRESA & "'"

            relatorio.ReportSource = rpt_saldo_conta_corrente1
            relatorio.Refresh()

        Else
            ' With an empty label, the report is shown with whatever selection formula it already
            ' carries.
            relatorio.ReportSource = rpt_saldo_conta_corrente1
            relatorio.Refresh()
        End If

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
