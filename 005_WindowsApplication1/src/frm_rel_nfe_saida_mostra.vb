''' <summary>
''' Shows the outgoing invoice report for the invoice number and company currently typed on the
''' other forms, and closes on the button.
''' </summary>
Public Class frm_rel_nfe_saida_mostra

    Private Sub frm_rel_nfe_saida_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Filters both invoice tables by the same number, and doubles single quotes so typed
        ' quotes can't end the formula's string literals.
        Me.rpt_nota_fiscal_saida1.RecordSelectionFormula = "{nf_saida_a1.numero_nf} = '" + frm_cad_nfe.txt_nr_nfe.Text.Replace("'", "''") + "' and {nf_saida_b1.numero_nf} = '" + frm_cad_nfe.txt_nr_nfe.Text.Replace("'", "''") + "' and {empresa1.id_empresa} = '" + frm_menu.TXT_ID_EMPRESA.Text.Replace("'", "''") + "'"

        ' Set after the filter so the refresh applies it.
        Me.relatorio.ReportSource = Me.rpt_nota_fiscal_saida1
        Me.relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
