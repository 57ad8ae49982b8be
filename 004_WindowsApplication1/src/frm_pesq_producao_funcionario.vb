' Computes a sales report for one user, or for all users, over a date range. On load,
' Rotina_Limpar resets every output box and Carregar_Funcionario fills the name combo from
' usuario. Leaving the combo fills the user's id and quotas, which Rotina_Pesquisar later reads
' back from those text boxes, so the search depends on that step having run. The search runs two
' queries in turn through the shared TB recordset and the vSoma_Total and vContador counters,
' opening and closing each before the next. From the two results it derives quota, sales and
' conversion percentages.
Imports ADODB
Public Class frm_pesq_producao_funcionario

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_producao_funcionario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clearing runs before the combo is filled, so every numeric box already holds a zero that
        ' CDbl can read if a search happens before any name is chosen.
        Rotina_Limpar()
        Carregar_Funcionario()
        cmb_nome_funcionario.Focus()
    End Sub
    Private Sub Carregar_Funcionario()

        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount hold the real row count, which the check below
        ' relies on.
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario order by nome", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)


        ' With no users, the combo stays empty and the loop is skipped.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do Until TB.EOF
                cmb_nome_funcionario.Items.Add(TB.Fields("nome").Value)
                TB.MoveNext()
            Loop
        End If

        TB.Close()
    End Sub
    Private Sub Rotina_Limpar()

        txt_id_funcionario.Text = "" : cmb_nome_funcionario.Text = "" : txt_cota_mensal.Text = "0,00" : txt_cota_diaria.Text = "0,00"
        txt_dias_calculo.Text = "0" : txt_cota_periodo.Text = "0,00"

        txt_cota_periodo_1.Text = "0,00" : txt_valor_vendido.Text = "0,00" : txt_percentual_venda.Text = "0,00"

        txt_clientes_atendidos.Text = "0" : txt_clientes_compraram.Text = "0" : txt_aproveitamento_cliente.Text = "0,00"
        txt_valor_perspectiva.Text = "0,00" : txt_valor_vendido_1.Text = "0,00" : txt_aproveitamento_valor.Text = "0,00"
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub

    ''' <summary>
    ''' The id and quota are filled only when the combo loses focus. The search uses
    ''' txt_cota_diaria, so a name typed but never left keeps the old quota. An unmatched name
    ''' clears them.
    ''' </summary>
    Private Sub cmb_nome_funcionario_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_nome_funcionario.LostFocus


        If cmb_nome_funcionario.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            ' Backslashes and single quotes are doubled before the name is placed inside the
            ' quoted SQL literal.
            TB.Open("Select * from usuario where nome = '" & Replace(Replace(cmb_nome_funcionario.Text, "\", "\\"), "'", "''") & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)


            If TB.RecordCount > 0 Then
                TB.MoveFirst()

                txt_id_funcionario.Text = TB.Fields("id_usuario").Value
                txt_cota_mensal.Text = Format(TB.Fields("cota_mensal").Value, "#0.00")
                ' The daily quota is parsed back from the already-formatted monthly text, so it
                ' comes from the two-decimal value: a monthly 3000 gives 100,00.
                txt_cota_diaria.Text = Format(CDbl(txt_cota_mensal.Text) / 30, "##0.00")

            Else
                txt_id_funcionario.Text = "" : txt_cota_mensal.Text = "0,00" : txt_cota_diaria.Text = "0,00"
            End If
            TB.Close()
        End If

    End Sub

    Private Sub cmb_nome_funcionario_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_nome_funcionario.SelectedIndexChanged

    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        Rotina_Pesquisar()
    End Sub
    Private Sub Rotina_Pesquisar()
        ' DateDiff counts day boundaries, so one is added to count both ends: the 1st to the 10th
        ' gives 10, and the same date on both pickers gives 1.
        txt_dias_calculo.Text = DateDiff(DateInterval.Day, dt_data_inicial.Value, dt_data_final.Value) + 1
        ' Period quota is daily quota times the day count: 100,00 over 10 days gives 1000,00.
        txt_cota_periodo.Text = Format((CDbl(txt_cota_diaria.Text) * CInt(txt_dias_calculo.Text)), "#0.00")
        txt_cota_periodo_1.Text = txt_cota_periodo.Text

        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        ' With no id chosen, the sales of every user are totalled.
        If txt_id_funcionario.Text <> "" Then
            TB.Open("select * from venda_a where id_usuario = '" & Replace(Replace(txt_id_funcionario.Text, "\", "\\"), "'", "''") & "' and orc_val = 'ven'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Else
            TB.Open("Select * from venda_a where orc_val = 'ven'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        End If
        ' The totals are reset before the rows are read, so a search with no rows shows zero.
        vSoma_Total = 0 : vContador = 0
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                ' Once executed, this stays in effect for the rest of the procedure, so a failing
                ' field read or conversion in any later step moves on to the next statement.
                On Error Resume Next
                ' Rows with a null date are skipped by AndAlso before any comparison; the bounds
                ' are passed as dd/MM/yyyy text.
                If Not IsDBNull(TB.Fields("data_venda").Value) AndAlso (TB.Fields("data_venda").Value >= Format(dt_data_inicial.Value, "dd/MM/yyyy") And _
                    TB.Fields("data_venda").Value <= Format(dt_data_final.Value, "dd/MM/yyyy")) Then
                    vSoma_Total = vSoma_Total + TB.Fields("total_geral").Value
                    vContador = vContador + 1
                End If
                TB.MoveNext()
            Loop
        End If
        TB.Close()

        txt_valor_vendido.Text = Format(vSoma_Total, "#0.00")
        txt_valor_vendido_1.Text = txt_valor_vendido.Text
        ' Sold value as a percentage of the period quota: 800,00 sold against 1000,00 gives 80,00.
        txt_percentual_venda.Text = Format(CDbl(txt_valor_vendido.Text) / CDbl(txt_cota_periodo.Text) * 100, "##0.00")
        ' This counts sale rows in range, so two sales to one customer count twice.
        txt_clientes_compraram.Text = vContador

        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        If txt_id_funcionario.Text <> "" Then
            ' The same id filter applies to the attendance table; an empty id covers all users.
            TB.Open("select * from atendimento where id_usuario = '" & Replace(Replace(txt_id_funcionario.Text, "\", "\\"), "'", "''") & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Else
            TB.Open("Select * from atendimento", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        End If
        vSoma_Total = 0 : vContador = 0
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                On Error Resume Next
                If Not IsDBNull(TB.Fields("data_emissao").Value) AndAlso (TB.Fields("data_emissao").Value >= Format(dt_data_inicial.Value, "dd/MM/yyyy") And _
                    TB.Fields("data_emissao").Value <= Format(dt_data_final.Value, "dd/MM/yyyy")) Then
                    vSoma_Total = vSoma_Total + TB.Fields("perspectiva_investimento").Value
                    vContador = vContador + 1
                End If
                TB.MoveNext()
            Loop
        End If
        TB.Close()

        txt_clientes_atendidos.Text = vContador
        txt_valor_perspectiva.Text = Format(vSoma_Total, "##0.00")
        ' The guard avoids dividing by zero when nobody was served: 3 buyers out of 4 served gives
        ' 75,00.
        If CInt(txt_clientes_atendidos.Text) > 0 Then
            txt_aproveitamento_cliente.Text = Format(CDbl(txt_clientes_compraram.Text) / CInt(txt_clientes_atendidos.Text) * 100, "##0.00")
        Else
            txt_aproveitamento_cliente.Text = Format(0, "##0.00")
        End If

        ' Below 50 percent the box turns red; otherwise it is set back to black so a previous red
        ' does not persist.
        If CDbl(txt_aproveitamento_cliente.Text) < 50 Then
            txt_aproveitamento_cliente.ForeColor = Color.Red
        Else
            txt_aproveitamento_cliente.ForeColor = Color.Black
        End If

        If CDbl(txt_valor_perspectiva.Text) > 0 Then
            ' Sold value over the expected value from attendances: 800,00 over 1600,00 gives
            ' 50,00, which stays black.
            txt_aproveitamento_valor.Text = Format(CDbl(txt_valor_vendido_1.Text) / CDbl(txt_valor_perspectiva.Text) * 100, "##0.00")
        Else
            txt_aproveitamento_valor.Text = Format(0, "##0.00")
        End If

        If CDbl(txt_aproveitamento_valor.Text) < 50 Then
            txt_aproveitamento_valor.ForeColor = Color.Red
        Else
            txt_aproveitamento_valor.ForeColor = Color.Black
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Opens the form's default instance without blocking, so this form stays usable.
        frm_pesq_atendimentos_efetuados.Show()

    End Sub
End Class
