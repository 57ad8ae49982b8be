''' <summary>
''' Shows the post-sale report in a viewer, filtered by the date, client, sale and company ranges
''' typed on frm_rel_pos_venda and by the company id on frm_menu, which must be filled in before
''' this form loads.
''' </summary>
Public Class frm_rel_pos_venda_mostra
    Private Sub frm_rel_pos_venda_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Dates are formatted to match the date(year,month,day) call, so 5 March 2024 becomes
        ' date(2024,03,05). Each single quote in text is doubled, so O'Neil becomes 'O''Neil' and
        ' stays inside the literal.
        rpt_rel_pos_venda1.RecordSelectionFormula = "{pos_venda1.data_pos} >= date(" & Format(frm_rel_pos_venda.dt_data_inicial.Value, "yyyy,MM,dd") & ") and {pos_venda1.data_pos} <= date(" & Format(frm_rel_pos_venda.dt_data_final.Value, "yyyy,MM,dd") & ") and {pos_venda1.razao_social} >= '" & Replace(frm_rel_pos_venda.cmb_cliente_inicial.Text, "'", "''") & "' and {pos_venda1.razao_social} <= '" & Replace(frm_rel_pos_venda.cmb_cliente_final.Text, "'", "''") & "' and {pos_venda1.id_venda} >= '" & Replace(frm_rel_pos_venda.txt_id_venda_inicial.Text, "'", "''") & "' and {pos_venda1.id_venda} <= '" & Replace(frm_rel_pos_venda.txt_id_venda_final.Text, "'", "''") & "' and {pos_venda1.id_empresa} >= '" & Replace(frm_rel_pos_venda.txt_empresa_inicial.Text, "'", "''") & "' and {pos_venda1.id_empresa} <= '" & Replace(frm_rel_pos_venda.txt_empresa_final.Text, "'", "''") & "' and {empresa1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") & "'"


        ' The formula is set before the viewer is bound, so the report opens already filtered.
        relatorio.ReportSource = rpt_rel_pos_venda1
        Me.relatorio.Refresh()
        Me.relatorio.Refresh()
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
