' Loads the maximum-stock report filtered by the product and family ranges on
' frm_rel_estoque_minimo_maximo and by vID_EMPRESA, then shows it in the relatorio viewer; the
' filter form's fields must be filled before this form loads.
Imports CrystalDecisions.CrystalReports.Engine
Public Class frm_rel_estoque_maximo_mostra

    Private Sub frm_rel_estoque_maximo_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Single quotes in typed text are doubled, so O'Neil becomes 'O''Neil'; each upper bound
        ' is added only when its final field is non-empty, while lower bounds are always included.
        rpt_estoque_maximo1.RecordSelectionFormula = "{produto1.descricao} >= '" & frm_rel_estoque_minimo_maximo.cmb_produto_inicial.Text.Replace("'", "''") & "'" & If(frm_rel_estoque_minimo_maximo.cmb_produto_final.Text = "", "", " and {produto1.descricao} <= '" & frm_rel_estoque_minimo_maximo.cmb_produto_final.Text.Replace("'", "''") & "'") & " and {produto1.familia} >= '" & frm_rel_estoque_minimo_maximo.txt_familia_inicial.Text.Replace("'", "''") & "'" & If(frm_rel_estoque_minimo_maximo.txt_familia_final.Text = "", "", " and {produto1.familia} <= '" & frm_rel_estoque_minimo_maximo.txt_familia_final.Text.Replace("'", "''") & "'") & " and {empresa1.id_empresa} = '" & vID_EMPRESA & "'"
        relatorio.ReportSource = rpt_estoque_maximo1
        ' Refresh runs after the formula and source are set, so the viewer shows data under this
        ' filter.
        relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
