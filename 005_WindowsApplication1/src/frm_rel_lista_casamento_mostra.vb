''' <summary>
''' Shows rpt_lista_casamento1 limited to one wedding list and closes on the button. Single quotes
''' in the id are doubled so it stays inside the formula's quoted value.
''' </summary>
Public Class frm_rel_lista_casamento_mostra

    Private Sub frm_rel_lista_casamento_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' vPesquisa0 holds the list id set by frm_cad_lista_casamento before Show.
        rpt_lista_casamento1.RecordSelectionFormula = "{casamento_a1.id_casamento} = '" & Replace(vPesquisa0, "'", "''") & "'"
        relatorio.ReportSource = rpt_lista_casamento1
        relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
