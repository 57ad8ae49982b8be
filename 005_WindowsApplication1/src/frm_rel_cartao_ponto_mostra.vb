''' <summary>
''' Shows rpt_cartao_ponto1 for the user and the date range entered on frm_cad_cartao_ponto.
''' </summary>
Public Class frm_rel_cartao_ponto_mostra

    Private Sub frm_rel_cartao_ponto_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Dates are written as year, month and day numbers inside the formula's date() call, and
        ' the >= and <= tests keep both ends of the range.
        rpt_cartao_ponto1.RecordSelectionFormula = "{cartaoponto1.id_usuario} = '" & Replace(frm_cad_cartao_ponto.txt_id_usuario.Text, "'", "''") & "' and {cartaoponto1.data} >= date(" & Format(frm_cad_cartao_ponto.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {cartaoponto1.data} <= date(" & Format(frm_cad_cartao_ponto.dt_data_final.Value, "yyyy,MM,dd") & ")"
        relatorio.ReportSource = rpt_cartao_ponto1
        relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
