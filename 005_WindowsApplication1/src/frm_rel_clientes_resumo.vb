' Opens the summary client report in the viewer, filtered by the same name range, id range and
' company id as the complete report. The values are read from frm_rel_cliente and frm_menu when
' the form loads.
Imports CrystalDecisions.CrystalReports.Engine

Public Class frm_rel_clientes_resumo

    Private Sub frm_rel_clientes_resumo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Same inclusive bounds and quote doubling as the complete report. O'Neil becomes
        ' 'O''Neil' inside the formula, so a quote typed in a combo box cannot end the literal
        ' early.
        rpt_clientes_cadastrados1.RecordSelectionFormula = "{cliente1.razao_social} >= '" & frm_rel_cliente.cmb_cliente_inicial.Text.Replace("'", "''") & "' and {cliente1.razao_social} <= '" & frm_rel_cliente.cmb_cliente_final.Text.Replace("'", "''") & "' and {cliente1.id_cliente} >= '" & frm_rel_cliente.txt_cliente_inicial.Text.Replace("'", "''") & "' and {cliente1.id_cliente} <= '" & frm_rel_cliente.txt_cliente_final.Text.Replace("'", "''") & "'and {empresa1.id_empresa} = '" & frm_menu.TXT_ID_EMPRESA.Text.Replace("'", "''") & "'"
        relacao.ReportSource = rpt_clientes_cadastrados1
        ' Refresh runs the report again so the viewer shows rows matching the selection formula
        ' set above.
        relacao.Refresh()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
