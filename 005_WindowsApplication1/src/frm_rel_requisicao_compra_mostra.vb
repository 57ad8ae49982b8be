''' <summary>
''' Filters rpt_requisicao_compra1 to the code in frm_cad_requisicao_compra and the company in
''' frm_menu, shows it, and closes on Button1.
''' </summary>
Public Class frm_rel_requisicao_compra_mostra

    Private Sub frm_rel_requisicao_compra_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each value has its single quotes doubled so it stays inside its quoted formula literal,
        ' and both a1 and b1 match the same code.
        rpt_requisicao_compra1.RecordSelectionFormula = "{requisicao_compra_a1.cod_requisicao} = '" & Replace(frm_cad_requisicao_compra.txt_cod_requisicao.Text, "'", "''") & "' and {requisicao_compra_b1.cod_requisicao} = '" & Replace(frm_cad_requisicao_compra.txt_cod_requisicao.Text, "'", "''") & "'" &
            " and {empresa1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") & "'"

        relatorio.ReportSource = rpt_requisicao_compra1
        relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Close()
    End Sub
End Class
