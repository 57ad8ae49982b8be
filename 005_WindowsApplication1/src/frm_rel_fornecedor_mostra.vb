''' <summary>
''' Loads a supplier report limited to the name range picked on the selection form and the company
''' id from the menu form, then shows it in the viewer.
''' </summary>
Public Class frm_rel_fornecedor_mostra

    Private Sub frm_rel_fornecedor_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Quotes are doubled so typed names stay inside the literals; both ends are inclusive.
        rpt_fornecedor1.RecordSelectionFormula = "{fornecedor1.razao_social} >= '" & frm_rel_fornecedor.cmb_fornecedor_inicial.Text.Replace("'", "''") & "' and {fornecedor1.razao_social} <= '" & frm_rel_fornecedor.cmb_fornecedor_final.Text.Replace("'", "''") & "'  and {empresa1.id_empresa} = '" & frm_menu.TXT_ID_EMPRESA.Text.Replace("'", "''") & "'"

        relatorio.ReportSource = rpt_fornecedor1
        relatorio.Refresh()

    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
