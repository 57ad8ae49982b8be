''' <summary>
''' On load, limits rpt_rel_carne1 to the title id currently typed in frm_cad_vendas's
''' txt_id_venda_pesq box, then refreshes the viewer.
''' </summary>
Public Class frm_rel_carne_mostra

    Private Sub frm_rel_carne_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.rpt_rel_carne1.RecordSelectionFormula = "{ct_rec1.id_titulo}= '" & frm_cad_vendas.txt_id_venda_pesq.Text & "'"
        Me.relatorio.ReportSource = Me.rpt_rel_carne1
        Me.relatorio.Refresh()
    End Sub
End Class
