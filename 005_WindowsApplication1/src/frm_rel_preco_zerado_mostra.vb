''' <summary>
''' Filters the zero-price report when the form loads, using the description and family ranges on
''' frm_rel_preco_zerado, and shows it in the viewer. The values are read straight from that form's
''' controls.
''' </summary>
Public Class frm_rel_preco_zerado_mostra

    ''' <summary>
    ''' Start bounds always apply. End bounds apply only when their box has text, so a blank final
    ''' product keeps every description from the start value on. Single quotes are doubled so the
    ''' typed text stays inside the formula's quoted literals.
    ''' </summary>
    Private Sub frm_rel_valor_zerado_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim valor As Double = 0.0
        ''************************************************************************************************
        ''IMPRESSAO DO RELATORIO
        ''************************************************************************************************

        rpt_valor_zerado1.RecordSelectionFormula = "{produto1.descricao} >= '" & Replace(frm_rel_preco_zerado.cmb_produto_inicial.Text, "'", "''") & "'" & If(frm_rel_preco_zerado.cmb_produto_final.Text = "", "", " and {produto1.descricao} <= '" & Replace(frm_rel_preco_zerado.cmb_produto_final.Text, "'", "''") & "'") & " and {produto1.familia} >= '" & Replace(frm_rel_preco_zerado.txt_familia_inicial.Text, "'", "''") & "'" & If(frm_rel_preco_zerado.txt_familia_final.Text = "", "", " and {produto1.familia} <= '" & Replace(frm_rel_preco_zerado.txt_familia_final.Text, "'", "''") & "'")

        relatorio.ReportSource = rpt_valor_zerado1
        ' Refresh makes the viewer reload so the formula set above takes effect.
        relatorio.Refresh()

    End Sub
End Class
