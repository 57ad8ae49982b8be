''' <summary>
''' Shows rpt_lista_preco_varejo1 filtered by the product and family ranges on frm_rel_lista_preco
''' and by {empresa1.id_empresa} equal to vID_EMPRESA; Button1 closes the form. Since the fields are
''' read only in Load, they must be filled before this form opens. A description such as Pau d'arco
''' becomes 'Pau d''arco' in the formula.
''' </summary>
Public Class frm_rel_lista_preco_varejo_mostra

    Private Sub frm_rel_lista_preco_varejo_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rpt_lista_preco_varejo1.RecordSelectionFormula = "{produto1.descricao} >= '" & Replace(frm_rel_lista_preco.cmb_produto_inicial.Text, "'", "''") & "'" & If(frm_rel_lista_preco.cmb_produto_final.Text = "", "", " and {produto1.descricao} <= '" & Replace(frm_rel_lista_preco.cmb_produto_final.Text, "'", "''") & "'") & " and {produto1.familia} >= '" & Replace(frm_rel_lista_preco.txt_familia_inicial.Text, "'", "''") & "'" & If(frm_rel_lista_preco.txt_familia_final.Text = "", "", " and {produto1.familia} <= '" & Replace(frm_rel_lista_preco.txt_familia_final.Text, "'", "''") & "'") & " and {empresa1.id_empresa} = '" & vID_EMPRESA & "'"
        relatorio.ReportSource = rpt_lista_preco_varejo1
        relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
