''' <summary>
''' Shows the delivery receipt of a sale for the number typed on frm_rel_recibo_entrega and the
''' company in frm_menu, keeping only items whose mercadoria_entregue is 'S'.
''' </summary>
Public Class frm_rel_recibo_entrega_venda_mostra

    Private Sub frm_rel_recibo_entrega_venda_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        rpt_recibo_entrega_venda1.RecordSelectionFormula = "{venda_a1.id_venda} = '" & Replace(frm_rel_recibo_entrega.txt_id_venda.Text, "'", "''") & "' and {venda_b1.mercadoria_entregue} = 'S' and {empresa1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") & "'"
        relatorio.ReportSource = rpt_recibo_entrega_venda1
        relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
