''' <summary>
''' Shows the delivery receipt of a purchase, keeping the rows whose ordem_compra_b1.id_venda equals
''' the number typed on frm_rel_recibo_entrega and whose company is the one in frm_menu, with quotes
''' doubled.
''' </summary>
Public Class frm_rel_recibo_entrega_compra_mostra

    Private Sub frm_rel_recibo_entrega_compra_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        rpt_recibo_entrega_compra1.RecordSelectionFormula = "{ordem_compra_b1.id_venda} = '" & Replace(frm_rel_recibo_entrega.txt_id_venda.Text, "'", "''") & "' and {empresa1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") & "'"
        relatorio.ReportSource = rpt_recibo_entrega_compra1
        relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
