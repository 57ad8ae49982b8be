' Shows the client e-mail report filtered by the name and id ranges typed on frm_rel_cliente and
' by the company id on frm_menu; the button closes the form.
Imports System.Data.Sql
Imports SyroVo
Imports System.Data.SqlClient
Public Class frm_rel_clientes_email

    Private Sub frm_rel_clientes_email_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Single quotes are doubled so typed values stay inside the formula's quoted literals.
        rpt_clientes_email1.RecordSelectionFormula = "{cliente1.razao_social} >= '" & frm_rel_cliente.cmb_cliente_inicial.Text.Replace("'", "''") & "' and {cliente1.razao_social} <= '" & frm_rel_cliente.cmb_cliente_final.Text.Replace("'", "''") & "' and {cliente1.id_cliente} >= '" & frm_rel_cliente.txt_cliente_inicial.Text.Replace("'", "''") & "' and {cliente1.id_cliente} <= '" & frm_rel_cliente.txt_cliente_final.Text.Replace("'", "''") & "' and {empresa1.id_empresa} = '" & frm_menu.TXT_ID_EMPRESA.Text.Replace("'", "''") & "'"
        ' The formula is set before the report is attached and refreshed, so the first render is
        ' already filtered.
        relatorio.ReportSource = rpt_clientes_email1
        relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
