''' <summary>
''' Works out a salesperson's results over a chosen date range. On load the name box is filled with
''' active users. Leaving the name box looks up that user's id and monthly quota. The search button
''' then derives the period quota, the sales total, customer counts and the status counts of
''' customer service records, and colours two ratios red when they fall below 50. The search needs
''' the lookup to have run first, because it reads the daily quota and id that the lookup puts in
''' the text boxes. The shared recordset TB and the counters vSoma_Total, vContador and vContador1
''' are reset before each query that uses them.
''' </summary>
Public Class frm_pesq_producao_funcionario

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_pesq_producao_funcionario_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Rotina_Limpar()
        Carregar_Funcionario()
        cmb_nome_funcionario.Focus()
    End Sub

    Private Sub Carregar_Funcionario()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Only users marked active are listed, sorted by name. Items are appended without clearing
        ' the list, so this is run once, from Load.
        TB.Open("Select * from usuario where funcionario_ativo = 'Sim' order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                cmb_nome_funcionario.Items.Add(TB.Fields("nome").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    Private Sub Rotina_Limpar()
        txt_id_funcionario.Text = ""
        cmb_nome_funcionario.Text = ""
        ' Every numeric box is reset to zero text, because the later arithmetic reads these texts
        ' back as numbers and an empty text would not convert.
        txt_cota_mensal.Text = "0,00"
        txt_cota_diaria.Text = "0,00"
        txt_dias_calculo.Text = "0"
        txt_cota_periodo.Text = "0,00"
        txt_cota_periodo_1.Text = "0,00"
        txt_valor_vendido.Text = "0,00"
        txt_percentual_venda.Text = "0,00"
        txt_clientes_atendidos.Text = "0"
        txt_clientes_compraram.Text = "0"
        txt_aproveitamento_cliente.Text = "0,00"
        txt_valor_perspectiva.Text = "0,00"
        txt_valor_vendido_1.Text = "0,00"
        txt_aproveitamento_valor.Text = "0,00"
        txt_participacao_vendedor.Text = "0"
        txt_total_clientes_atendidos.Text = "0"
        txt_atendimento_aberto.Text = "0"
        txt_atendimento_perdido.Text = "0"
        txt_atendimento_espera.Text = "0"
        txt_atendimento_fechado.Text = "0"
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub

    ''' <summary>
    ''' Fills the id and quota when a user with exactly this name exists and clears them when none
    ''' does. An empty box leaves the fields as they are.
    ''' </summary>
    Private Sub cmb_nome_funcionario_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_nome_funcionario.LostFocus
        If cmb_nome_funcionario.Text = "" Then
            Exit Sub
        End If

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Backslashes and single quotes are doubled so the typed name stays inside the SQL string
        ' literal. Only an exact name match fills the fields.
        TB.Open("Select * from usuario where nome = '" & Replace(Replace(cmb_nome_funcionario.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            txt_id_funcionario.Text = TB.Fields("id_usuario").Value
            txt_cota_mensal.Text = Format(TB.Fields("cota_mensal").Value, "#0.00")
            ' The daily quota is the monthly quota over a fixed 30 days, for example 3000,00 a
            ' month gives 100,00 a day, whatever the month's real length.
            txt_cota_diaria.Text = Format(txt_cota_mensal.Text / 30, "##0.00")
        Else
            txt_id_funcionario.Text = ""
            txt_cota_mensal.Text = "0,00"
            txt_cota_diaria.Text = "0,00"
        End If
        TB.Close()
    End Sub

    Private Sub cmb_nome_funcionario_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_nome_funcionario.SelectedIndexChanged

    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        Rotina_Pesquisar()
    End Sub

    Private Sub Rotina_Pesquisar()
        ' DateDiff counts day boundaries, so one is added to count both ends: the same start and
        ' end date gives 1 and the 1st to the 30th gives 30.
        txt_dias_calculo.Text = DateDiff(DateInterval.Day, dt_data_inicial.Value, dt_data_final.Value) + 1
        ' Period quota is daily quota times counted days, for example 100,00 times 30 days gives
        ' 3000,00.
        txt_cota_periodo.Text = Format(((txt_cota_diaria.Text * CInt(txt_dias_calculo.Text))), "#0.00")
        txt_cota_periodo_1.Text = txt_cota_periodo.Text
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' With no user looked up, the sales of every user are summed instead of one user's. Only
        ' rows with orc_val 'ven' are read.
        If txt_id_funcionario.Text <> "" Then
            TB.Open("select * from venda_a where id_usuario = '" & Replace(Replace(txt_id_funcionario.Text, "\", "\\"), "'", "''") & "' and orc_val = 'ven'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            TB.Open("Select * from venda_a where orc_val = 'ven'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End If
        ' The range is applied row by row in the loop below, not in the query, so every matching
        ' sale is fetched first.
        vSoma_Total = 0
        vContador = 0
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                ' Resume Next keeps the loop running when a row's comparison or addition raises an
                ' error.
                On Error Resume Next
                ' Rows with no sale date are skipped. Both range ends are inclusive, with each
                ' bound formatted as a dd/MM/yyyy text before the comparison.
                If Not IsDBNull(TB.Fields("data_venda").Value) AndAlso ((TB.Fields("data_venda").Value >= Format(dt_data_inicial.Value, "dd/MM/yyyy")) And (TB.Fields("data_venda").Value <= Format(dt_data_final.Value, "dd/MM/yyyy"))) Then
                    vSoma_Total = vSoma_Total + TB.Fields("total_geral").Value
                    vContador = vContador + 1
                End If
                TB.MoveNext()
            Loop
        End If
        TB.Close()
        txt_valor_vendido.Text = Format(vSoma_Total, "#0.00")
        txt_valor_vendido_1.Text = txt_valor_vendido.Text
        ' Sold value as a percentage of the period quota, for example 1500,00 sold against a
        ' 3000,00 quota gives 50,00.
        txt_percentual_venda.Text = Format(((txt_valor_vendido.Text / txt_cota_periodo.Text) * 100), "##0.00")
        ' Each sale in range counts as one customer who bought.
        txt_clientes_compraram.Text = vContador

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' All service records are fetched. Both the date range and the user are checked in the
        ' loop.
        TB.Open("Select * from atendimento", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        vSoma_Total = 0
        vContador = 0

        ' vContador1 counts every record in range for all users, while vContador counts only this
        ' user's records in range.
        vContador1 = 0

        txt_atendimento_aberto.Text = "0"
        txt_atendimento_espera.Text = "0"
        txt_atendimento_fechado.Text = "0"
        txt_atendimento_perdido.Text = "0"

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                On Error Resume Next
                If Not IsDBNull(TB.Fields("data_emissao").Value) AndAlso ((TB.Fields("data_emissao").Value >= Format(dt_data_inicial.Value, "dd/MM/yyyy")) And (TB.Fields("data_emissao").Value <= Format(dt_data_final.Value, "dd/MM/yyyy"))) Then
                    ' The id is compared with the box text, so with no user looked up, only
                    ' records whose id equals an empty text are counted for the user.
                    If TB.Fields("id_usuario").Value = txt_id_funcionario.Text Then
                        vSoma_Total = vSoma_Total + TB.Fields("perspectiva_investimento").Value
                        vContador = vContador + 1

                        ' The status tallies are kept directly in the text boxes reset above. A
                        ' record with any other status adds to the counts and the expected value
                        ' but to no status box.
                        If TB.Fields("status").Value = "Perdido" Then
                            txt_atendimento_perdido.Text = CInt(txt_atendimento_perdido.Text) + 1
                        ElseIf TB.Fields("status").Value = "Fechado" Then
                            txt_atendimento_fechado.Text = CInt(txt_atendimento_fechado.Text) + 1
                        ElseIf TB.Fields("status").Value = "Aberto" Then
                            txt_atendimento_aberto.Text = CInt(txt_atendimento_aberto.Text) + 1
                        ElseIf TB.Fields("status").Value = "Espera" Then
                            txt_atendimento_espera.Text = CInt(txt_atendimento_espera.Text) + 1
                        End If
                    End If
                    vContador1 = vContador1 + 1
                End If
                TB.MoveNext()
            Loop
        End If
        TB.Close()
        ' The total of all users' records in range is the base for this user's share.
        txt_total_clientes_atendidos.Text = vContador1
        txt_clientes_atendidos.Text = vContador
        If CInt(txt_total_clientes_atendidos.Text) > 0 Then
            ' Share of all records in range, for example 10 of 40 gives 25,00.
            txt_participacao_vendedor.Text = Format(((CInt(txt_clientes_atendidos.Text) / CInt(txt_total_clientes_atendidos.Text)) * 100), "0.00")
        Else
            txt_participacao_vendedor.Text = Format(0, "0.00")
        End If
        txt_valor_perspectiva.Text = Format(vSoma_Total, "##0.00")
        If CInt(txt_clientes_atendidos.Text) > 0 Then
            ' Buyers over records attended, for example 3 buyers from 10 records gives 30,00.
            ' Buyers come from the sales table and records from the service table, so the result
            ' can pass 100.
            txt_aproveitamento_cliente.Text = Format(((txt_clientes_compraram.Text / CInt(txt_clientes_atendidos.Text)) * 100), "##0.00")
        Else
            txt_aproveitamento_cliente.Text = Format(0, "##0.00")
        End If
        ' The formatted text is compared as a number, and anything below 50 is shown in red.
        If txt_aproveitamento_cliente.Text < 50 Then
            txt_aproveitamento_cliente.ForeColor = Color.Red
        Else
            txt_aproveitamento_cliente.ForeColor = Color.Black
        End If

        ' Sold over expected value, for example 500,00 sold against 1000,00 expected gives 50,00.
        If CDbl(txt_valor_perspectiva.Text) > 0 Then
            txt_aproveitamento_valor.Text = Format(((txt_valor_vendido_1.Text / CDbl(txt_valor_perspectiva.Text)) * 100), "##0.00")
        Else
            txt_aproveitamento_valor.Text = Format(0, "##0.00")
        End If
        If txt_aproveitamento_valor.Text < 50 Then
            txt_aproveitamento_valor.ForeColor = Color.Red
        Else
            txt_aproveitamento_valor.ForeColor = Color.Black
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Opens the list of service records as a modal dialog, so this form waits until it is
        ' closed.
        frm_pesq_atendimentos_efetuados.ShowDialog()
    End Sub

    Private Sub Label22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label22.Click

    End Sub

    Private Sub Panel4_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel4.Paint

    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub Panel3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel3.Paint

    End Sub
End Class
