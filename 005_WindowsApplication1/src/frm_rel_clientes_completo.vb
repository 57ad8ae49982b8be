' Opens the complete client report in the viewer, filtered by the client name and id ranges typed
' on frm_rel_cliente and by the company id shown on frm_menu. The button only closes the window.
Imports CrystalDecisions.CrystalReports.Engine

Public Class frm_rel_clientes_completo

    Private Sub frm_rel_clientes_completo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each range is inclusive (>= and <=) and each value sits in single quotes. Replace
        ' doubles embedded quotes, so O'Neil becomes 'O''Neil' and stays one literal. Values come
        ' from the default form instances, so those forms must already hold them when this form
        ' loads.
        rpt_clientes_completo1.RecordSelectionFormula = "{cliente1.razao_social} >= '" & frm_rel_cliente.cmb_cliente_inicial.Text.Replace("'", "''") & "' and {cliente1.razao_social} <= '" & frm_rel_cliente.cmb_cliente_final.Text.Replace("'", "''") & "' and {cliente1.id_cliente} >= '" & frm_rel_cliente.txt_cliente_inicial.Text.Replace("'", "''") & "' and {cliente1.id_cliente} <= '" & frm_rel_cliente.txt_cliente_final.Text.Replace("'", "''") & "' and {empresa1.id_empresa} = '" & frm_menu.TXT_ID_EMPRESA.Text.Replace("'", "''") & "'and {empresa1.id_empresa} = '" & frm_menu.TXT_ID_EMPRESA.Text.Replace("'", "''") & "'"
        relatorio.ReportSource = rpt_clientes_completo1
        relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
