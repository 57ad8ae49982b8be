' Shows the balance report. It is filtered to one account when the selection form's label holds a
' holder name, and otherwise it covers every account.
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing

Public Class frm_rel_saldo_conta_corrente_mostra

    Private Sub frm_rel_saldo_conta_corrente_mostra_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If My.Forms.frm_rel_saldo_conta_corrente.lbl_conta_corrente.Text <> "" Then
            ' The filter takes the combo text with quotes doubled, so id 12 gives
            ' {conta_corrente1.id_conta} = '12'.
            rpt_saldo_conta_corrente1.RecordSelectionFormula = "{conta_corrente1.id_conta} = '" & Replace(My.Forms.frm_rel_saldo_conta_corrente.cmb_conta_corrente.Text, "'", "''") & "'"
            relatorio.ReportSource = rpt_saldo_conta_corrente1
            relatorio.Refresh()

        Else
            relatorio.ReportSource = rpt_saldo_conta_corrente1
            relatorio.Refresh()

        End If
    End Sub
End Class
