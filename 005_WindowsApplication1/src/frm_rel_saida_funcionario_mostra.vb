''' <summary>
''' Filters the employee-outflow report by the criteria typed on frm_rel_saida_funcionario and by
''' the company selected on frm_menu, then shows it when the form loads. The load handler reads the
''' other forms' controls, builds a record selection formula and passes each text value through
''' TextoFormula first. The status combo decides whether the paid flag is part of the filter. The
''' report is only assigned to the viewer after its formula is set.
''' </summary>
Public Class frm_rel_saida_funcionario_mostra

    Private Sub frm_rel_saida_funcionario_mostra_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        If frm_rel_saida_funcionario.cmb_status.Text = "Sim" Or frm_rel_saida_funcionario.cmb_status.Text = "Nao" Then


            ' The user and service bounds are wrapped in single quotes, so they go into the
            ' formula as text values, where "10" sorts before "9". Format with "yyyy,MM,dd" writes
            ' year, month and day separated by commas, which is the argument order date() expects.
            rpt_saida_funcionario1.RecordSelectionFormula = "{saida_funcionario1.id_usuario} >= '" & TextoFormula(frm_rel_saida_funcionario.txt_id_usuario_inicial.Text) & "' and {saida_funcionario1.id_usuario} <= '" & TextoFormula(frm_rel_saida_funcionario.txt_id_usuario_final.Text) & "' and {saida_funcionario1.id_atendimento} >= '" & TextoFormula(frm_rel_saida_funcionario.txt_id_atendimento_inicial.Text) & "' and {saida_funcionario1.id_atendimento} <= '" & TextoFormula(frm_rel_saida_funcionario.txt_id_atendimento_final.Text) & "' and {saida_funcionario1.data_emissao} >= date(" & Format(frm_rel_saida_funcionario.dt_data_emissao_inicial.Value, "yyyy,MM,dd") & ") and {saida_funcionario1.data_emissao} <= date(" & Format(frm_rel_saida_funcionario.dt_data_emissao_final.Value, "yyyy,MM,dd") & " ) and {saida_funcionario1.pago} = '" & TextoFormula(frm_rel_saida_funcionario.cmb_status.Text) & "' and {empresa1.razao_social} = '" & TextoFormula(frm_menu.CMB_RAZAO_EMPRESA.Text) & "'"
        ElseIf frm_rel_saida_funcionario.cmb_status.Text = "Todos" Then

            rpt_saida_funcionario1.RecordSelectionFormula = "{saida_funcionario1.id_usuario} >= '" & TextoFormula(frm_rel_saida_funcionario.txt_id_usuario_inicial.Text) & "' and {saida_funcionario1.id_usuario} <= '" & TextoFormula(frm_rel_saida_funcionario.txt_id_usuario_final.Text) & "' and {saida_funcionario1.id_atendimento} >= '" & TextoFormula(frm_rel_saida_funcionario.txt_id_atendimento_inicial.Text) & "' and {saida_funcionario1.id_atendimento} <= '" & TextoFormula(frm_rel_saida_funcionario.txt_id_atendimento_final.Text) & "'  and {saida_funcionario1.data_emissao} >= date(" & Format(frm_rel_saida_funcionario.dt_data_emissao_inicial.Value, "yyyy,MM,dd") & ") and {saida_funcionario1.data_emissao} <= date(" & Format(frm_rel_saida_funcionario.dt_data_emissao_final.Value, "yyyy,MM,dd") & " ) and {empresa1.razao_social} = '" & TextoFormula(frm_menu.CMB_RAZAO_EMPRESA.Text) & "'"
        End If

        ' The report must be assigned after its formula is set, and Refresh makes the viewer run
        ' it again with that filter.
        relatorio.ReportSource = rpt_saida_funcionario1
        relatorio.Refresh()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Doubles each single quote so a typed value stays inside its quoted formula literal, for
    ''' example "d'agua" becomes "d''agua". A Nothing value becomes an empty string.
    ''' </summary>
    Private Shared Function TextoFormula(ByVal valor As String) As String
        If valor Is Nothing Then Return String.Empty
        Return valor.Replace("'", "''")
    End Function
End Class
