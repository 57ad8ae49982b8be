''' <summary>
''' Simulates instalment financing of a discounted price and can store the result. On load the
''' payment-method list is filled from forma_pagamento. Choosing a first-payment term in
''' cmb_entrada_em makes Carregar_Empresa turn the company's discount for that term into the
''' multiplier vTaxa_Promob, which the TextChanged handlers use to keep txt_valor_financiar current
''' as amounts are typed. bt_salvar_Click recomputes everything from scratch: it reloads the
''' multiplier and the monthly rate, raises 1 + rate to the instalment count and applies the
''' fixed-instalment formula. Button1 then writes the shown figures to simulador_financiamento for
''' the atendimento open in frm_cad_vender, and every query replaces the shared recordset TB.
''' </summary>
Public Class frm_pesq_calc_juros

    ''' <summary>
    ''' Monthly rate as a percentage, taken from forma_pagamento.taxa_mensal, so 2 means 2%.
    ''' </summary>
    Dim vTaxa_Mensal As Double
    Dim vQuantidade_Parcela As Integer
    ''' <summary>
    ''' One plus the rate as a fraction, the growth factor for a single month.
    ''' </summary>
    Dim vElevado As Double
    ''' <summary>
    ''' One plus the rate raised to the instalment count, built by repeated multiplication in
    ''' bt_salvar_Click.
    ''' </summary>
    Dim vElevado_Acumulado As Double
    ''' <summary>
    ''' Multiplier for the full price, 1 - discount/100, so a 5% discount gives 0.95.
    ''' </summary>
    Dim vTaxa_Promob As Double
    ''' <summary>
    ''' Discounted cash price; a value of 0 or less stops the instalment calculation.
    ''' </summary>
    Dim vValor_A_Vista As Double
    Private Sub frm_pesq_calc_juros_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Limpar_Formulario()
        Call Carregar_Forma_Pagamento()
    End Sub

    ''' <summary>
    ''' Reads the first empresa row and picks the discount column that matches the term text. The
    ''' discount is a percentage, so 10 yields a multiplier of 0.9. With no empresa row,
    ''' vTaxa_Promob keeps its previous value.
    ''' </summary>
    Private Sub Carregar_Empresa()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("select * from empresa", mod_abrir_mysql.Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            If cmb_entrada_em.Text = "30" Then

                    vTaxa_Promob = 1 - (TB.Fields("taxa_promob_30").Value) / 100
            Else
                If cmb_entrada_em.Text = "60" Then

                    vTaxa_Promob = 1 - (TB.Fields("taxa_promob_60").Value) / 100
                Else
                    ' Any other text, such as "0", resets vTaxa_Promob to 0, the value it has
                    ' before any day is picked.
                    If cmb_entrada_em.Text = "90" Then
                        vTaxa_Promob = 1 - (TB.Fields("taxa_promob_90").Value) / 100
                    Else
                        vTaxa_Promob = 0
                    End If
                End If
            End If


        End If

    End Sub
    Private Sub Carregar_Forma_Pagamento()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The rate is compared with the string '0', and only the methods that pass appear, ordered
        ' by description. Items are appended without clearing, so a second call would list each
        ' method twice.
        TB.Open("Select * from forma_pagamento where taxa_mensal > '0' order by descricao_fp", mod_abrir_mysql.Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF

                cmb_forma_pagamento.Items.Add(TB.Fields("descricao_fp").Value)

                TB.MoveNext()

            End While
        End If

    End Sub

    ''' <summary>
    ''' Appends one positional input parameter as text. The size is the string's length but at least
    ''' 1, so an empty value still gets a valid size. Callers must add parameters in the order of
    ''' the ? marks.
    ''' </summary>
    Private Sub Adicionar_Parametro(ByVal cmd As ADODB.Command, ByVal valor As String)
        cmd.Parameters.Append(cmd.CreateParameter(, ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
    End Sub

    ''' <summary>
    ''' Takes the monthly rate for the method typed or picked; if no row matches, vTaxa_Mensal keeps
    ''' its old value. bt_salvar_Click resets it and reloads it anyway.
    ''' </summary>
    Private Sub cmb_forma_pagamento_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_forma_pagamento.LostFocus
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = mod_abrir_mysql.Conexao
        cmd.CommandText = "Select * from forma_pagamento where descricao_fp = ?"
        Call Adicionar_Parametro(cmd, cmb_forma_pagamento.Text)
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            vTaxa_Mensal = TB.Fields("taxa_mensal").Value

        End If
    End Sub

    Private Sub txt_valor_total_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_total.KeyPress
        Dim teclapres As Short
        teclapres = Asc(e.KeyChar)
        teclapres = mod_diversas_rotinas.SoNumeros(teclapres)
        ' A zero back from SoNumeros marks the key as rejected, so it is swallowed and never
        ' reaches the box.
        If teclapres = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub txt_valor_entrada_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_entrada.KeyPress

        Dim teclapres As Short
        teclapres = Asc(e.KeyChar)
        teclapres = mod_diversas_rotinas.SoNumeros(teclapres)
        If teclapres = 0 Then
            e.Handled = True
        End If

    End Sub

    Private Sub txt_valor_entrada_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor_entrada.LostFocus

        ' This undiscounted figure is shown first. Rewriting txt_valor_entrada below fires its
        ' TextChanged handler, which replaces it with the discounted figure whenever the text
        ' actually changes.
        txt_valor_financiar.Text = Format(CDbl(txt_valor_total.Text) - CDbl(txt_valor_entrada.Text), "#0.00")

        ' Normalizes to two decimals, so 150 becomes 150 with two zero decimals in the current
        ' culture's separator; an empty box becomes 0,00.
        If txt_valor_entrada.Text <> "" Then
            Dim x As Double
            x = CDbl(txt_valor_entrada.Text)
            txt_valor_entrada.Text = x.ToString("#0.00")
        Else
            txt_valor_entrada.Text = "0,00"

        End If

    End Sub

    Private Sub txt_valor_total_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor_total.LostFocus
        If txt_valor_total.Text <> "" Then
            Dim x As Double
            x = CDbl(txt_valor_total.Text)
            txt_valor_total.Text = x.ToString("#0.00")
        Else
            txt_valor_total.Text = "0,00"
        End If


    End Sub

    Private Sub bt_salvar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        ' Validation stops at the first missing input and moves focus there. OrElse keeps CDbl
        ' from running on an empty string.
        If txt_valor_total.Text = "" OrElse CDbl(txt_valor_total.Text) = 0 Then
            MsgBox("Informe o valor cheio do promob para cálculo.", MsgBoxStyle.Information, "Informação.")
            txt_valor_total.Focus()
            Exit Sub
        End If
        If cmb_forma_pagamento.Text = "" Then
            MsgBox("Informe a forma de pagamento.", MsgBoxStyle.Information, "Informação.")
            cmb_forma_pagamento.Focus()
            Exit Sub
        End If
        If txt_quantidade_de_parcelas.Text = "" OrElse CDbl(txt_quantidade_de_parcelas.Text) = 0 Then
            MsgBox("Informe a quantidade de parcelas que o cliente quer.", MsgBoxStyle.Information, "Informação.")
            txt_quantidade_de_parcelas.Focus()
            Exit Sub
        End If
        ' A blank down payment or term gets a default, so the conversions below have numbers to
        ' work on.
        If txt_valor_entrada.Text = "" Then
            txt_valor_entrada.Text = "0,00"
        End If

        If cmb_entrada_em.Text = "" Then
            cmb_entrada_em.Text = "0"
        End If


        ' Results of any earlier run are cleared, so nothing stale is reused if a lookup below
        ' finds no row.
        vTaxa_Mensal = 0

       

        vValor_A_Vista = 0
        vQuantidade_Parcela = 0
        vElevado = 0
        vElevado_Acumulado = 0

        ' vTaxa_Promob is read again from the term now in cmb_entrada_em, typed or picked. A term
        ' other than 30, 60 or 90 gives 0, so the cash value is 0 and the calculation ends at the
        ' warning below. Example: 10000.00 with a 5% discount gives 9500.00, rounded to cents.
        Call Carregar_Empresa()
        vValor_A_Vista = Format((CDbl(txt_valor_total.Text) * vTaxa_Promob), "#0.00")
        ' This overwrites whatever the TextChanged handlers wrote, so the instalment below is
        ' based on the discounted total less the down payment.
        txt_valor_financiar.Text = Format(vValor_A_Vista - CDbl(txt_valor_entrada.Text), "#0.00")


        ' The rate is reloaded from the current combo text, so the result does not depend on the
        ' LostFocus handler having run.
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = mod_abrir_mysql.Conexao
        cmd.CommandText = "Select * from forma_pagamento where descricao_fp = ?"
        Call Adicionar_Parametro(cmd, cmb_forma_pagamento.Text)
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            vTaxa_Mensal = TB.Fields("taxa_mensal").Value

        End If

        If CInt(txt_quantidade_de_parcelas.Text) > 0 Then
            vQuantidade_Parcela = txt_quantidade_de_parcelas.Text
            Dim x As Double = 1
            vElevado = 1 + ((vTaxa_Mensal / 100))
            vElevado_Acumulado = 1 + ((vTaxa_Mensal / 100))
            ' Starting from 1 + r and multiplying n - 1 more times yields (1 + r)^n. With 2% and 3
            ' instalments that is 1.02^3 = 1.061208. For a single instalment the loop does not
            ' run.
            For i = x To vQuantidade_Parcela - 1
                vElevado_Acumulado = vElevado_Acumulado * vElevado
            Next
            ' Shows the accumulated factor before the instalment is computed.
            MsgBox(vElevado_Acumulado)
        Else
            MsgBox("Escolha uma condicão de pagamento", MsgBoxStyle.Information, "Erro")
            txt_quantidade_de_parcelas.Focus()
            Exit Sub
        End If

        If vValor_A_Vista > 0 Then
            ' Applies the fixed-instalment formula PV * f * r / (f - 1). For example, 1000.00
            ' financed at 2% over 3 months gives 1000 * 0.02122416 / 0.061208 = 346.75.
            txt_valor_parcela.Text = Format(CDbl(txt_valor_financiar.Text) * ((vElevado_Acumulado * (vTaxa_Mensal / 100)) / (vElevado_Acumulado - 1)), "#0.00")
            ' The total uses the rounded instalment, so 346.75 * 3 = 1040.25.
            txt_valor_total_financiamento.Text = Format(CDbl(txt_valor_parcela.Text) * CInt(txt_quantidade_de_parcelas.Text), "#0.00")

        Else
            MsgBox("Cálculo impossível de ser feito. Verifique os dados.", MsgBoxStyle.Information, "Aviso")
        End If


    End Sub

    Private Sub txt_valor_entrada_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_entrada.TextChanged

        If txt_valor_entrada.Text = "" Then
            txt_valor_entrada.Text = "0,00"
        End If
        ' The financed amount is the discounted total less the down payment. For example, 10000.00
        ' at 0.95 minus 2000.00 gives 7500.00. Setting an empty box to 0,00 above re-enters this
        ' handler once before this line runs.
        txt_valor_financiar.Text = Format(CDbl(txt_valor_total.Text) * vTaxa_Promob - CDbl(txt_valor_entrada.Text), "#0.00")

    End Sub

    Private Sub txt_valor_total_TextChanged(sender As Object, e As EventArgs) Handles txt_valor_total.TextChanged

        If txt_valor_total.Text = "" Then
            Exit Sub
        End If
        ' The down payment is not subtracted here; the down-payment handlers and bt_salvar_Click
        ' do that.
        txt_valor_financiar.Text = Format(CDbl(txt_valor_total.Text) * vTaxa_Promob, "#0.00")

    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Call Limpar_Formulario()
    End Sub

    ''' <summary>
    ''' txt_valor_total is reset before txt_valor_entrada, so the down-payment TextChanged handler,
    ''' if fired, reads 0,00 as the total. vTaxa_Promob is not reset here.
    ''' </summary>
    Private Sub Limpar_Formulario()
        txt_valor_total.Text = "0,00"
        cmb_forma_pagamento.Text = ""
        txt_quantidade_de_parcelas.Text = "0"
        txt_valor_entrada.Text = "0,00"
        cmb_entrada_em.Text = "0"
        txt_valor_financiar.Text = "0,00"
        txt_valor_total_financiamento.Text = "0,00"
        txt_valor_parcela.Text = "0,00"
    End Sub

    ''' <summary>
    ''' Picking a term refreshes the discount multiplier at once, and the TextChanged handlers use
    ''' it on the next edit.
    ''' </summary>
    Private Sub cmb_entrada_em_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_entrada_em.SelectedIndexChanged
        Call Carregar_Empresa()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Saves only a computed simulation, with an instalment above zero, that is tied to an
        ' atendimento open in frm_cad_vender; otherwise nothing happens.
        If CDbl(txt_valor_parcela.Text) > 0 Then
            If frm_cad_vender.TXT_ID_ATENDIMENTO.Text <> "" Then
                sql = "insert into simulador_financiamento (id_atendimento, data_simulacao, " & _
                "valor_promob,valor_financiar,valor_entrada,valor_total, " & _
                "valor_parcela, forma_pagamento,qtde_parcela,prazo_primeira) " & _
                "values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
                Dim cmd As New ADODB.Command
                cmd.ActiveConnection = Conexao
                cmd.CommandText = sql
                Call Adicionar_Parametro(cmd, frm_cad_vender.TXT_ID_ATENDIMENTO.Text)
                ' Amounts are sent as text with the decimal comma replaced by a point, in the same
                ' order as the column list. The date is sent as year/month/day.
                Call Adicionar_Parametro(cmd, Format(Now, "yyyy/MM/dd"))
                Call Adicionar_Parametro(cmd, Replace(txt_valor_total.Text, ",", "."))
                Call Adicionar_Parametro(cmd, Replace(txt_valor_financiar.Text, ",", "."))
                Call Adicionar_Parametro(cmd, Replace(txt_valor_entrada.Text, ",", "."))
                Call Adicionar_Parametro(cmd, Replace(txt_valor_total_financiamento.Text, ",", "."))
                Call Adicionar_Parametro(cmd, Replace(txt_valor_parcela.Text, ",", "."))
                Call Adicionar_Parametro(cmd, cmb_forma_pagamento.Text)
                Call Adicionar_Parametro(cmd, txt_quantidade_de_parcelas.Text)
                Call Adicionar_Parametro(cmd, cmb_entrada_em.Text)
                cmd.Execute()
                ' Clearing sets txt_valor_parcela to 0,00, so a second click saves nothing until a
                ' new calculation is made.
                Call Limpar_Formulario()
            End If
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        frm_pesq_cal_juros_feitos.Show()
    End Sub
End Class
