' When the form loads, it limits rpt_ficha_atendimento_cozinha1 to records matching vID_EMPRESA,
' then binds it to the relatorio viewer and refreshes.
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource


Public Class frm_cad_atendimento_checklist_cozinha

    Private Sub frm_cad_atendimento_checklist_cozinha_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The company id is quoted, so the formula compares it as text.
        rpt_ficha_atendimento_cozinha1.RecordSelectionFormula = "{empresa1.id_empresa} = '" & vID_EMPRESA & "'"
        relatorio.ReportSource = rpt_ficha_atendimento_cozinha1
        ' The viewer refreshes after binding so it shows the report with the selection formula set
        ' above.
        relatorio.Refresh()
    End Sub
End Class
