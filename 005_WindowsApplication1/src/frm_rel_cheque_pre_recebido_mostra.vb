''' <summary>
''' Shows the cheque report for the sale id on frm_cad_cheques_venda, limited to the current
''' company's records.
''' </summary>
Public Class frm_rel_cheque_pre_recebido_mostra

    Private Sub frm_rel_cheque_pre_recebido_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The company id filters both the cheque table and empresa1, so neither table can bring in
        ' rows from another company.
        rpt_cheque_pre_recebido1.RecordSelectionFormula = "{cheque_pre_recebido1.id_venda} = '" & Replace(frm_cad_cheques_venda.txt_id_venda.Text, "'", "''") & "' and {cheque_pre_recebido1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") & "' and {empresa1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") & "'"

        rpt_relatorio.ReportSource = rpt_cheque_pre_recebido1
        rpt_relatorio.Refresh()

    End Sub
End Class
