''' <summary>
''' Filters rpt_lista_preco_atacado1 by the product and family ranges read from
''' frm_rel_lista_preco's fields at load, then binds it to the viewer and refreshes; Button1 closes
''' the form. Single quotes are doubled so they stay inside the formula's literals, and an empty end
''' field drops that upper bound.
''' </summary>
Public Class frm_rel_lista_preco_atacado_mostra

    Private Sub frm_rel_lista_preco_atacado_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rpt_lista_preco_atacado1.RecordSelectionFormula = "{produto1.descricao} >= '" & Replace(frm_rel_lista_preco.cmb_produto_inicial.Text, "'", "''") & "'" & If(frm_rel_lista_preco.cmb_produto_final.Text = "", "", " and {produto1.descricao} <= '" & Replace(frm_rel_lista_preco.cmb_produto_final.Text, "'", "''") & "'") & " and {produto1.familia} >= '" & Replace(frm_rel_lista_preco.txt_familia_inicial.Text, "'", "''") & "'" & If(frm_rel_lista_preco.txt_familia_final.Text = "", "", " and {produto1.familia} <= '" & Replace(frm_rel_lista_preco.txt_familia_final.Text, "'", "''") & "'")
        relatorio.ReportSource = rpt_lista_preco_atacado1
        relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
