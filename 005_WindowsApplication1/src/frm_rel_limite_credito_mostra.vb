''' <summary>
''' On load, shows the credit-limit report filtered by the current company and the customer-name
''' range picked on frm_rel_limite_credito; the button closes the window.
''' </summary>
Public Class frm_rel_limite_credito_mostra

    Private Sub frm_rel_limite_credito_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Quotes are doubled so a name like O'Brien stays inside the formula's string. The name
        ' bounds are inclusive, and customers whose limite_cobranca is zero or negative are left
        ' out.
        rpt_limite_credito1.RecordSelectionFormula = "{empresa1.id_empresa} = '" & vID_EMPRESA & "' and {cliente1.razao_social} >= '" & Replace(frm_rel_limite_credito.cmb_cliente_inicial.Text, "'", "''") & "' and {cliente1.razao_social} <= '" & Replace(frm_rel_limite_credito.cmb_cliente_final.Text, "'", "''") & "' and {cliente1.limite_cobranca} > 0"
        relatorio.ReportSource = rpt_limite_credito1
        relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
