''' <summary>
''' Builds a Crystal Reports selection formula from the filter form's controls and the company id on
''' the menu form, then binds the report to the viewer. Single quotes in text values are doubled so
''' they stay inside the formula's string literals.
''' </summary>
Public Class frm_rel_produtos_vendidos_mostra

    Private Sub frm_rel_produtos_vendidos_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Dates are written as year,month,day arguments to date(). Every range includes both ends,
        ' only rows with orc_val 'ven' are kept, and company ids are compared as text.
        rpt_produtos_vendidos1.RecordSelectionFormula = "{venda_b1.data_venda} >= date(" + Format(frm_rel_produtos_vendidos.dt_data_inicial.Value, "yyyy,MM,dd") + ") and {venda_b1.data_venda} <= date(" + Format(frm_rel_produtos_vendidos.dt_data_final.Value, "yyyy,MM,dd") + ") and {venda_b1.descricao_produto} >= '" + frm_rel_produtos_vendidos.cmb_produto_inicial.Text.Replace("'", "''") + "' and {venda_b1.descricao_produto} <= '" + frm_rel_produtos_vendidos.cmb_produto_final.Text.Replace("'", "''") + "' and {venda_b1.orc_val} = 'ven' and  {empresa1.id_empresa} = '" + frm_menu.TXT_ID_EMPRESA.Text.Replace("'", "''") + "' and {venda_b1.id_empresa} >= '" + frm_rel_produtos_vendidos.TXT_EMPRESA_INICIAL.Text.Replace("'", "''") + "' and {venda_b1.id_empresa} <= '" + frm_rel_produtos_vendidos.TXT_EMPRESA_FINAL.Text.Replace("'", "''") + "'"

        relatorio.ReportSource = rpt_produtos_vendidos1
        ' Refresh makes the viewer run the report with the formula just set.
        relatorio.Refresh()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
