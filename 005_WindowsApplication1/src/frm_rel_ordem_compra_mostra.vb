''' <summary>
''' Shows one purchase order report, filtered to the chosen order and the menu's current company,
''' and closes on a button click.
''' </summary>
Public Class frm_rel_ordem_compra_mostra

    Private Sub frm_rel_ordem_compra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Single quotes are doubled so each value stays inside its quoted literal; the company id
        ' must match in all three joined tables.
        rpt_ordem_compra1.RecordSelectionFormula = ("{ordem_compra_a1.id_ordem_compra} = '" & Replace(vPesquisa2, "'", "''") & "' and " +
                    "{empresa1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") & "' and " +
                    "{ordem_compra_a1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") & "' and " +
                    "{ordem_compra_b1.id_empresa} = '" & Replace(frm_menu.TXT_ID_EMPRESA.Text, "'", "''") & "'")
        ' Assigned after the formula so the viewer shows the filtered report.
        relatorio.ReportSource = rpt_ordem_compra1
        relatorio.Refresh()
    End Sub

    Private Sub relatorio_Load(sender As Object, e As EventArgs) Handles relatorio.Load
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub


End Class
