''' <summary>
''' Builds a commission report from sales and opens frm_rel_comissao_mostra to display it, or opens
''' frm_rel_comissao_montador_mostra when the assemblers option is chosen. Rotina_Gerar filters
''' venda_a by salesperson, cost centre and date ranges and copies each sale into the staging table
''' rel_comissao, along with the salesperson's rate and the five discounts. It then recalculates the
''' commission base and value there for the chosen option, with SQL updates and row-by-row loops.
''' The staging copy must finish before any option runs, because every option reads only
''' rel_comissao. The steps share the global connection Conexao, the recordsets TB, TBPesq and
''' TBPesq1, and variables such as vPercentual_Comissao.
''' </summary>
Public Class frm_rel_comissao

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        Rotina_Gerar()
    End Sub

    ''' <summary>
    ''' Pads a typed cost centre to six digits, for example "42" to "000042", so the text range
    ''' comparison against id_ccusto lines up. An empty box stays empty so that Rotina_Gerar can
    ''' fill in its default.
    ''' </summary>
    Private Sub txt_ccusto_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ccusto_inicial.LostFocus
        If txt_ccusto_inicial.Text <> "" Then txt_ccusto_inicial.Text = txt_ccusto_inicial.Text.PadLeft(6, "0")
    End Sub

    Private Sub txt_ccusto_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_ccusto_final.LostFocus
        If txt_ccusto_final.Text <> "" Then txt_ccusto_final.Text = txt_ccusto_final.Text.PadLeft(6, "0")
    End Sub

    ''' <summary>
    ''' Makes a value usable inside a quoted SQL literal by doubling backslashes and single quotes,
    ''' so "O'Neil" becomes "O''Neil". Concatenating with "" first turns the value into text before
    ''' the replacements.
    ''' </summary>
    Private Function Sql_Texto(ByVal valor As Object) As String
        Return Replace(Replace(CStr("" & valor), "\", "\\"), "'", "''")
    End Function

    Private Sub Rotina_Gerar()
        ' Empty range boxes are widened to cover everything: cost centres 000001 to 999999 and
        ' salespeople "0" to "ZZ". The defaults are written back into the boxes, so the user sees
        ' the range that was used.
        If txt_ccusto_inicial.Text = "" Then txt_ccusto_inicial.Text = "000001"
        If txt_ccusto_final.Text = "" Then txt_ccusto_final.Text = "999999"
        If txt_vendedor_inicial.Text = "" Then txt_vendedor_inicial.Text = "0"
        If txt_vendedor_final.Text = "" Then txt_vendedor_final.Text = "ZZ"

        If opt_fixo_usuario_venda.Checked = False And opt_retroativo.Checked = False And opt_fixo_usuario_coeficiente.Checked = False And opt_comissao_progressiva.Checked = False And opt_montadores.Checked = False And opt_variavel_pelo_desconto.Checked = False Then
            MsgBox("Escolha um método para a geração da comissão.", MsgBoxStyle.Information, "Informação.")
            Exit Sub
        End If

        ' This option skips the staging table entirely. Closing and then showing the form makes it
        ' open fresh each time.
        If opt_montadores.Checked = True Then
            frm_rel_comissao_montador_mostra.Close()
            frm_rel_comissao_montador_mostra.Show()
            Exit Sub
        End If


        ' rel_comissao is rebuilt from scratch on every run, so rows from an earlier report never
        ' mix with this one.
        Conexao.Execute("delete from rel_comissao")

        ' The client-side cursor makes RecordCount available, which the check below relies on
        ' before looping.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' All filters are string comparisons on quoted literals, and dates are sent as yyyy-MM-dd.
        ' Sales with an empty id_venda are excluded.
        TB.Open("Select * from venda_a where id_usuario >= '" & Sql_Texto(txt_vendedor_inicial.Text) & "' and id_usuario <= '" & Sql_Texto(txt_vendedor_final.Text) & "' and id_ccusto >= '" & Sql_Texto(txt_ccusto_inicial.Text) & "' and id_ccusto <= '" & Sql_Texto(txt_ccusto_final.Text) & "' and data_venda >= '" & Format(dt_data_inicial.Value, "yyyy-MM-dd") & "' and data_venda <= '" & Format(dt_data_final.Value, "yyyy-MM-dd") & "' and id_venda <> ''", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                vPercentual_Comissao = 0
                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' Looks up the salesperson's own commission rate. It stays 0 when the user row is
                ' missing.
                TBPesq.Open("Select * from usuario where id_usuario = '" & Sql_Texto(TB.Fields("id_usuario").Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TBPesq.RecordCount > 0 Then
                    vPercentual_Comissao = TBPesq.Fields("comissao").Value
                End If
                TBPesq.Close()
                vDesconto_01 = 0
                vDesconto_02 = 0
                vDesconto_03 = 0
                vDesconto_04 = 0
                vDesconto_05 = 0
                ' Prefixing 0 turns a Null discount into "0" and a value such as 5 into "05", so a
                ' missing discount always counts as zero.
                vDesconto_01 = 0 & TB.Fields("desconto_01").Value
                vDesconto_02 = 0 & TB.Fields("desconto_02").Value
                vDesconto_03 = 0 & TB.Fields("desconto_03").Value
                vDesconto_04 = 0 & TB.Fields("desconto_04").Value
                vDesconto_05 = 0 & TB.Fields("desconto_05").Value
                ' Column mapping: total_geral fills both valor_venda and valor_total,
                ' coeficiente_cp fills indice, and corrigir_valor fills valor_parcela.
                ' valor_para_comissao and valor_comissao start at 0, and indice_comissao holds the
                ' salesperson rate. desconto_01 to 05 go to loja_1, loja_2, gerente, vendedor and
                ' promocional. Decimal commas are turned into points before insertion.
                sql = "insert into rel_comissao(id_venda,data_venda,id_usuario,nome_usuario,id_cliente,razao_social_cliente,id_ccusto,descricao_ccusto,valor_venda,valor_entrada,valor_total, indice,id_cp,descricao_cp,valor_parcela,valor_para_comissao,indice_comissao,valor_comissao,desconto_loja_1,desconto_loja_2,desconto_gerente, desconto_vendedor,desconto_promocional) values (" & _
                "'" & Sql_Texto(TB.Fields("id_venda").Value) & "','" & Sql_Texto(Format(TB.Fields("data_venda").Value, "yyyy-MM-dd")) & "','" & Sql_Texto(TB.Fields("id_usuario").Value) & "','" & _
                Sql_Texto(TB.Fields("nome_usuario").Value) & "','" & Sql_Texto(TB.Fields("id_cliente").Value) & "', " & _
                "'" & Sql_Texto(TB.Fields("razao_social").Value) & "','" & Sql_Texto(TB.Fields("id_ccusto").Value) & "','" & Sql_Texto(TB.Fields("descricao_ccusto").Value) & "', " & _
                "'" & Sql_Texto(Replace(TB.Fields("total_geral").Value, ",", ".")) & "', " & _
                "'" & Sql_Texto(Replace(TB.Fields("valor_entrada").Value, ",", ".")) & "','" & Sql_Texto(Replace(TB.Fields("total_geral").Value, ",", ".")) & "', '" & Sql_Texto(Replace(TB.Fields("coeficiente_cp").Value, ",", ".")) & "', " & _
                "'" & Sql_Texto(TB.Fields("id_cp").Value) & "', '" & Sql_Texto(TB.Fields("descricao_cp").Value) & "', '" & Sql_Texto(Replace(TB.Fields("corrigir_valor").Value, ",", ".")) & "','" & 0 & "', '" & Sql_Texto(Replace(vPercentual_Comissao, ",", ".")) & "', " & _
                "'" & 0 & "','" & Sql_Texto(Replace(vDesconto_01, ",", ".")) & "', '" & Sql_Texto(Replace(vDesconto_02, ",", ".")) & "', '" & Sql_Texto(Replace(vDesconto_03, ",", ".")) & "', " & _
                "'" & Sql_Texto(Replace(vDesconto_04, ",", ".")) & "','" & Sql_Texto(Replace(vDesconto_05, ",", ".")) & "')"
                Conexao.Execute(sql)
                TB.MoveNext()
            End While
        End If
        TB.Close()

        If opt_fixo_usuario_venda.Checked = True Then
            ' Each row's own salesperson rate, stored in indice_comissao by the copy loop, is
            ' applied to that row.
            sql = "update rel_comissao set valor_comissao = valor_venda * (indice_comissao / 100),valor_para_comissao = valor_venda"
            Conexao.Execute(sql)
            ' Skips the other options and goes straight to opening the report. For example, a 1000
            ' sale at rate 5 gets a commission of 50.
            GoTo vsai
        End If

        If opt_fixo_usuario_coeficiente.Checked = True Then
            ' The base removes the payment-plan coefficient from the instalment value and adds the
            ' down payment. For example, parcela 1100, indice 1.1 and entrada 200 give a base of
            ' 1200, and rate 5 gives 60.
            sql = "update rel_comissao set valor_para_comissao = ((valor_parcela / indice) + valor_entrada),valor_comissao = ((valor_parcela / indice) + valor_entrada) * (indice_comissao / 100) "
            Conexao.Execute(sql)
            GoTo vsai
        End If

        If opt_retroativo.Checked = True Then
            ' The single rate here is whatever vPercentual_Comissao held after the copy loop, the
            ' rate looked up for the last sale copied. The loop below then overwrites
            ' valor_comissao row by row. This branch has no GoTo and reaches vsai by falling
            ' through the two later If blocks.
            sql = "update rel_comissao set valor_para_comissao = ((valor_parcela / indice) + valor_entrada),valor_comissao = ((valor_parcela / indice) + valor_entrada) *'" & Replace(vPercentual_Comissao / 100, ",", ".") & "' "
            Conexao.Execute(sql)
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from rel_comissao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                While Not TB.EOF
                    vPesquisa0 = TB.Fields("id_venda").Value
                    ' This default is the row's own rate applied to the base. It stays in place
                    ' for other cost centres and for any discount combination the ladder below
                    ' does not match.
                    vSoma1 = TB.Fields("valor_para_comissao").Value * (TB.Fields("indice_comissao").Value / 100)
                    ' Only cost centre 000001 uses the discount ladder. Other centres keep the base
                    ' times the rate set just above.
                    If TB.Fields("id_ccusto").Value = "000001" Then
                        ' The discount ladder: no discounts gives the row rate, and loja_1 alone
                        ' or loja_1 with loja_2 gives 10%. Adding gerente gives 8%, and with all
                        ' four present, desconto_vendedor from 1 to 8 lowers the rate from 7% to
                        ' 0%. For example, a base of 1000 with desconto_vendedor 3 gives 50.
                        ' Combinations such as loja_2 without loja_1, or desconto_vendedor above
                        ' 8, keep the default.
                        If TB.Fields("desconto_loja_1").Value = 0 And TB.Fields("desconto_loja_2").Value = 0 And TB.Fields("desconto_gerente").Value = 0 And TB.Fields("desconto_vendedor").Value = 0 Then
                            vSoma1 = TB.Fields("valor_para_comissao").Value * (TB.Fields("indice_comissao").Value / 100)
                            GoTo vdesconto_retroativo
                        End If
                        If TB.Fields("desconto_loja_1").Value > 0 And TB.Fields("desconto_loja_2").Value = 0 And TB.Fields("desconto_gerente").Value = 0 And TB.Fields("desconto_vendedor").Value = 0 Then
                            vSoma1 = TB.Fields("valor_para_comissao").Value * 0.1
                            GoTo vdesconto_retroativo
                        End If
                        If TB.Fields("desconto_loja_1").Value > 0 And TB.Fields("desconto_loja_2").Value > 0 And TB.Fields("desconto_gerente").Value = 0 And TB.Fields("desconto_vendedor").Value = 0 Then
                            vSoma1 = TB.Fields("valor_para_comissao").Value * 0.1
                            GoTo vdesconto_retroativo
                        End If
                        If TB.Fields("desconto_loja_1").Value > 0 And TB.Fields("desconto_loja_2").Value > 0 And TB.Fields("desconto_gerente").Value > 0 And TB.Fields("desconto_vendedor").Value = 0 Then
                            vSoma1 = TB.Fields("valor_para_comissao").Value * 0.08
                            GoTo vdesconto_retroativo
                        End If
                        If TB.Fields("desconto_loja_1").Value > 0 And TB.Fields("desconto_loja_2").Value > 0 And TB.Fields("desconto_gerente").Value > 0 And TB.Fields("desconto_vendedor").Value > 0 Then
                            If TB.Fields("desconto_vendedor").Value = 1 Then
                                vSoma1 = TB.Fields("valor_para_comissao").Value * 0.07
                                GoTo vdesconto_retroativo
                            End If
                            If TB.Fields("desconto_vendedor").Value = 2 Then
                                vSoma1 = TB.Fields("valor_para_comissao").Value * 0.06
                                GoTo vdesconto_retroativo
                            End If
                            If TB.Fields("desconto_vendedor").Value = 3 Then
                                vSoma1 = TB.Fields("valor_para_comissao").Value * 0.05
                                GoTo vdesconto_retroativo
                            End If
                            If TB.Fields("desconto_vendedor").Value = 4 Then
                                vSoma1 = TB.Fields("valor_para_comissao").Value * 0.04
                                GoTo vdesconto_retroativo
                            End If
                            If TB.Fields("desconto_vendedor").Value = 5 Then
                                vSoma1 = TB.Fields("valor_para_comissao").Value * 0.03
                                GoTo vdesconto_retroativo
                            End If
                            If TB.Fields("desconto_vendedor").Value = 6 Then
                                vSoma1 = TB.Fields("valor_para_comissao").Value * 0.02
                                GoTo vdesconto_retroativo
                            End If
                            If TB.Fields("desconto_vendedor").Value = 7 Then
                                vSoma1 = TB.Fields("valor_para_comissao").Value * 0.01
                                GoTo vdesconto_retroativo
                            End If
                            If TB.Fields("desconto_vendedor").Value = 8 Then
                                vSoma1 = TB.Fields("valor_para_comissao").Value * 0.0
                                GoTo vdesconto_retroativo
                            End If
                        End If
                    End If
' Every ladder case jumps here once its value is set, so that no later condition is tested.
vdesconto_retroativo:
                    ' The update matches by id_venda, so every staged row carrying that sale id
                    ' receives this value.
                    sql = "update rel_comissao set valor_comissao = '" & Replace(vSoma1, ",", ".") & "' where id_venda = '" & Sql_Texto(vPesquisa0) & "'"
                    Conexao.Execute(sql)
                    TB.MoveNext()
                End While
            End If
            TB.Close()
        End If

        If opt_comissao_progressiva.Checked = True Then
            ' Sets the same base as the coefficient option, with each row's own rate as an interim
            ' value. The tiers below replace it for sales staff.
            sql = "update rel_comissao set valor_para_comissao = ((valor_parcela / indice) + valor_entrada),valor_comissao = ((valor_parcela / indice) + valor_entrada) * (indice_comissao / 100) "
            Conexao.Execute(sql)
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Only users whose cargo_ocupacao is Vendedor or Gerente are re-rated. Rows of other
            ' users keep the interim value from the previous statement.
            TB.Open("Select * from usuario where cargo_ocupacao = 'Vendedor' or cargo_ocupacao = 'Gerente'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                While Not TB.EOF
                    TBPesq = New ADODB.Recordset
                    TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    TBPesq.Open("select * from rel_comissao where id_usuario = '" & Sql_Texto(TB.Fields("id_usuario").Value) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If TBPesq.RecordCount > 0 Then
                        vSoma_Total = 0
                        TBPesq.MoveFirst()
                        While Not TBPesq.EOF
                            ' Totals the commission base of all this user's staged sales in the
                            ' period. This total picks the tier.
                            vSoma_Total = vSoma_Total + TBPesq.Fields("valor_para_comissao").Value
                            TBPesq.MoveNext()
                        End While
                        ' Calcula o percentual conforme a soma para comissã
                        TBPesq1 = New ADODB.Recordset
                        TBPesq1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        ' Finds the comissao_variavel tier whose valor_inicial to valor_final
                        ' range holds the total. When no tier matches, the user's own comissao
                        ' rate is used instead.
                        TBPesq1.Open("select * from comissao_variavel where valor_inicial <= '" & Replace(vSoma_Total, ",", ".") & "' and valor_final >= '" & Replace(vSoma_Total, ",", ".") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If TBPesq1.RecordCount > 0 Then
                            vPercentual_Comissao = TBPesq1.Fields("percentual").Value
                        Else
                            vPercentual_Comissao = TB.Fields("comissao").Value
                        End If
                        ' For example, a total of 25000 falling in a tier with percentual 4 gives
                        ' 0.04, and each of the user's rows then gets its base times 0.04.
                        vSoma3 = vPercentual_Comissao / 100
                        TBPesq1.Close()
                        ' ---- Fim da pesquisa
                    End If
                    TBPesq.Close()
                    ' Runs for every user read, but for a user with no staged rows the WHERE
                    ' clause matches nothing, so no row changes.
                    sql = "update rel_comissao set indice_comissao = '" & Sql_Texto(Replace(vPercentual_Comissao, ",", ".")) & "', " & _
                    "valor_comissao = valor_para_comissao * '" & Replace(vSoma3, ",", ".") & "' where id_usuario = '" & Sql_Texto(TB.Fields("id_usuario").Value) & "'"
                    Conexao.Execute(sql)
                    TB.MoveNext()
                End While
            End If
            TB.Close()
            GoTo vsai
        End If

        If opt_variavel_pelo_desconto.Checked = True Then
            ' The same starting base and single carried-over rate as the retroactive option. Each
            ' row's value is replaced in the loop below.
            sql = "update rel_comissao set valor_para_comissao = ((valor_parcela / indice) + valor_entrada),valor_comissao = ((valor_parcela / indice) + valor_entrada) *'" & Replace(vPercentual_Comissao / 100, ",", ".") & "' "
            Conexao.Execute(sql)
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from rel_comissao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                While Not TB.EOF
                    vPesquisa0 = TB.Fields("id_venda").Value
                    ' Only the loja_1 = 30 combinations get fixed rates: loja_2 of 3, 6 and 8 give
                    ' 5%, 4% and 3%. Everything else uses the row's own rate. For example, a base
                    ' of 2000 with 30 and 6 gives 80.
                    If TB.Fields("desconto_loja_1").Value = 30 And TB.Fields("desconto_loja_2").Value = 3 Then
                        vSoma1 = TB.Fields("valor_para_comissao").Value * 0.05
                    ElseIf TB.Fields("desconto_loja_1").Value = 30 And TB.Fields("desconto_loja_2").Value = 6 Then
                        vSoma1 = TB.Fields("valor_para_comissao").Value * 0.04
                    ElseIf TB.Fields("desconto_loja_1").Value = 30 And TB.Fields("desconto_loja_2").Value = 8 Then
                        vSoma1 = TB.Fields("valor_para_comissao").Value * 0.03
                    Else
                        vSoma1 = TB.Fields("valor_para_comissao").Value * (TB.Fields("indice_comissao").Value / 100)
                    End If
                    sql = "update rel_comissao set valor_comissao = '" & Replace(vSoma1, ",", ".") & "' where id_venda = '" & Sql_Texto(vPesquisa0) & "'"
                    Conexao.Execute(sql)
                    TB.MoveNext()
                End While
            End If
            TB.Close()
            GoTo vsai
        End If
' Every option that fills rel_comissao ends here. Closing and showing the report form reopens it
' so it reads the freshly built table.
vsai:
        frm_rel_comissao_mostra.Close()
        frm_rel_comissao_mostra.Show()
    End Sub

    ''' <summary>
    ''' Turns Enter into Tab, so pressing Enter moves focus to the next field instead of being
    ''' handled as Enter.
    ''' </summary>
    Private Sub frm_rel_comissao_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Escape closes the form, and F4 runs the same generation as the Gerar button.
    ''' </summary>
    Private Sub frm_comissao_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.KeyCode = Keys.F4 Then
            Rotina_Gerar()
        End If
    End Sub

    Private Sub frm_rel_comissao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
