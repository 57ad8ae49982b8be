' When the form loads, it shows rpt_ficha_atendimento_banheiro1 in the relatorio viewer, limited
' to records whose empresa1.id_empresa equals vID_EMPRESA.
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource


Public Class frm_cad_atendimento_checklist

    Private Sub frm_cad_atendimento_checklist_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The single quotes make vID_EMPRESA a string literal in the Crystal formula, and the
        ' filter is set before the report is bound and refreshed.
        rpt_ficha_atendimento_banheiro1.RecordSelectionFormula = "{empresa1.id_empresa} = '" & vID_EMPRESA & "'"
        relatorio.ReportSource = rpt_ficha_atendimento_banheiro1
        relatorio.Refresh()
    End Sub
End Class
