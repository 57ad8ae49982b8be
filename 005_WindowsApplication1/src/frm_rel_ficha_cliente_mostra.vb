''' <summary>
''' Shows the rpt_ficha_cliente report, limited to the client id typed on frm_cad_cliente and the
''' company held in vID_EMPRESA.
''' </summary>
Public Class frm_rel_ficha_cliente_mostra

    Private Sub frm_rel_ficha_cliente_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Doubling single quotes keeps the typed id inside the formula's quoted literal.
        Me.rpt_ficha_cliente1.RecordSelectionFormula = "{cliente1.id_cliente} = '" & frm_cad_cliente.txt_id_cliente.Text.Replace("'", "''") & "' AND {empresa1.id_empresa} = '" & vID_EMPRESA & "'"
        Me.relatorio.ReportSource = rpt_ficha_cliente1
        Me.relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()


    End Sub
End Class
