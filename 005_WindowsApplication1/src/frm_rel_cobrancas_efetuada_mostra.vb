''' <summary>
''' Builds a Crystal Reports selection formula from the filter controls on the
''' frm_rel_cobrancas_efetuadas form and the current company id, then attaches
''' rpt_cobrancas_efetuadas1 to the relatorio viewer and refreshes it. The filter form's default
''' instance must still hold its values when this form loads.
''' </summary>
Public Class frm_rel_cobrancas_efetuada_mostra

    Private Sub frm_rel_cobranca_efetuada_mostra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Dates are formatted as "yyyy,MM,dd" to fit Crystal's date(y,m,d) call. Every range
        ' includes both ends, and all conditions are joined with "and".
        rpt_cobrancas_efetuadas1.RecordSelectionFormula = "{cobranca_cliente1.data_cobranca} >= date(" & Format(frm_rel_cobrancas_efetuadas.dt_data_cobranca_inicial.Value, "yyyy,MM,dd") & ")" _
            & " and {cobranca_cliente1.data_cobranca} <= date(" & Format(frm_rel_cobrancas_efetuadas.dt_data_cobranca_final.Value, "yyyy,MM,dd") & ")" _
            & " and {cobranca_cliente1.ligar_em} >= date(" & Format(frm_rel_cobrancas_efetuadas.dt_ligar_em_inicial.Value, "yyyy,MM,dd") & ")" _
            & " and {cobranca_cliente1.ligar_em} <= date(" & Format(frm_rel_cobrancas_efetuadas.dt_ligar_em_final.Value, "yyyy,MM,dd") & ")" _
            & " and {cobranca_cliente1.id_cliente} >= '" & TextoFormula(frm_rel_cobrancas_efetuadas.txt_cliente_inicial.Text) & "'" _
            & " and {cobranca_cliente1.id_cliente} <= '" & TextoFormula(frm_rel_cobrancas_efetuadas.txt_cliente_final.Text) & "'" _
            & " and {empresa1.id_empresa} = '" & vID_EMPRESA & "'"
        ' The formula is set before the viewer gets its source, so the first render is already
        ' filtered.
        relatorio.ReportSource = rpt_cobrancas_efetuadas1
        relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Doubles single quotes so a client id can sit inside a quoted formula literal; for example,
    ''' a'b becomes a''b.
    ''' </summary>
    Private Shared Function TextoFormula(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function
End Class
