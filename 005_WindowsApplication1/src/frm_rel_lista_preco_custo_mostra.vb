''' <summary>
''' Builds a product and family range filter from frm_rel_lista_preco's fields, plus a match of
''' {empresa1.id_empresa} to vID_EMPRESA, then shows rpt_lista_preco_custo1 in the viewer; Button1
''' closes it. For example, products 'A' to 'C' yield {produto1.descricao} &gt;= 'A' and
''' {produto1.descricao} &lt;= 'C'. An empty end field omits its upper bound.
''' </summary>
Public Class frm_rel_lista_preco_custo_mostra

    Private Sub frm_rel_lista_preco_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rpt_lista_preco_custo1.RecordSelectionFormula = "{produto1.descricao} >= '" & Replace(frm_rel_lista_preco.cmb_produto_inicial.Text, "'", "''") & "'" & If(frm_rel_lista_preco.cmb_produto_final.Text = "", "", " and {produto1.descricao} <= '" & Replace(frm_rel_lista_preco.cmb_produto_final.Text, "'", "''") & "'") & " and {produto1.familia} >= '" & Replace(frm_rel_lista_preco.txt_familia_inicial.Text, "'", "''") & "'" & If(frm_rel_lista_preco.txt_familia_final.Text = "", "", " and {produto1.familia} <= '" & Replace(frm_rel_lista_preco.txt_familia_final.Text, "'", "''") & "'") & " and {empresa1.id_empresa} = '" & vID_EMPRESA & "'"
        relatorio.ReportSource = rpt_lista_preco_custo1
        relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
