Public Class frm_rel_carne_mostra
    Private Sub frm_rel_carne_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Apostrophes are doubled so a sale id containing one stays inside the Crystal string
        ' literal.
        ' frm_cad_vendas (Carnê button) and frm_cad_vender both open this form; the sale comes from the one on screen.
        rpt_rel_carne1.RecordSelectionFormula = "{ct_rec1.id_titulo}= '" & If(frm_cad_vendas.Visible, frm_cad_vendas.txt_id_venda_pesq.Text, frm_cad_vender.TXT_ID_VENDA.Text).Replace("'", "''") & "'"
        Me.relatorio.ReportSource = Me.rpt_rel_carne1
        Me.relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
