''' <summary>
''' Shows the bank-annex report filtered to the sale in vNumero_Contrato, doubling any single quote
''' so it stays inside the formula's string literal.
''' </summary>
Public Class frm_rel_anexo_banco_mostra

    Private Sub frm_rel_anexo_banco_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        rpt_anexo_banco1.RecordSelectionFormula = "{venda_a1.id_venda} = '" & Replace(vNumero_Contrato, "'", "''") & "'"
        relatorio.ReportSource = rpt_anexo_banco1
        relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
