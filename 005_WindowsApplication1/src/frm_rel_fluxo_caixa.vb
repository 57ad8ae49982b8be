''' <summary>
''' Builds a day-by-day cash-flow projection in the dbg_fluxo grid and stores it in the
''' rel_fluxo_caixa table. Rotina_Gerar sums the bank balances as the opening balance. It then walks
''' each day from dt_data_inicial to dt_data_final, totalling the open receivables and payables due
''' that day. Atualizar_Grid adds one row per day and carries the closing balance forward through
''' the shared vValor. Afterwards a separator row and a totals row are added, and Gravar_Tabela
''' inserts one record per grid row. The start date picker serves as the loop cursor, so its value
''' is saved in dt_help and restored afterwards.
''' </summary>
Public Class frm_rel_fluxo_caixa

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Rotina_Gerar()
    End Sub

    Private Sub Rotina_Gerar()

        ' Clears the report table and the grid first, so that each run holds only the current
        ' result and nothing from an earlier generation remains.
        conexao.Execute("delete from rel_fluxo_caixa")
        Me.dbg_fluxo.Rows.Clear()
        Me.txt_total_saldo_bancario.Text = "0,00"
        Me.txt_total_pagar_anterior.Text = "0,00"
        Me.txt_total_receber_anterior.Text = "0,00"

        ' dt_help keeps the chosen start date while the loop below moves dt_data_inicial forward
        ' one day at a time. It is also how the loop tells that it is on its first day.
        dt_help.Value = dt_data_inicial.Value

        ' The accumulators are reset here because they persist between runs. vSoma1 and vSoma2 are
        ' also reset inside their own blocks, but they stay at zero for every day when their
        ' checkbox is unchecked.
        vValor = 0
        vSoma1 = 0
        vSoma2 = 0
        vSoma_Total = 0
        vTotal_Receber = 0
        vTotal_Pagar = 0
        vTotal_Receber_Anterior = 0
        vTotal_Pagar_Anterior = 0


        'PESQUISANDO O SALDO BANCARIO
        If Me.chk_banco.Checked = True Then
            vValor = 0
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from conta_corrente", conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While Not TB.EOF
                    vValor = vValor + TB.Fields!saldo.Value
                    TB.MoveNext()
                Loop
            End If
            TB.Close()

            ' The summed balance of all current accounts becomes vValor, which is the opening
            ' balance shown on the first day's row.
            Me.txt_total_saldo_bancario.Text = Format(vValor, "#0.00")
        Else
            vValor = 0
            Me.txt_total_saldo_bancario.Text = Format(vValor, "#0.00")
        End If


' The end date is included in the loop. If the start date is later than the end date, no day rows
' are added, but the separator and totals rows still are.
do while dt_data_inicial.value <= dt_data_final.Value


        'PESQUISAR TODAS AS CONTAS , AONDE O DIA EH DIFERENTE DA DATA DETERMINADA
        'PARA  COLOCAR A IMPORTANCINAS RESPECTIVAS NO VALOR ANTERIOR À
        '  RECEBER E À PAGAR.

        If Me.chk_contas_receber.Checked = True Then
            vSoma1 = 0
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from ct_rec where status = 'Aberto'", conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While Not TB.EOF

                    vPesquisa0 = TB.Fields!id_titulo.value & "/" & TB.Fields!id_parcela.value


                    ' This is a string comparison, so company codes only sort correctly because
                    ' the LostFocus handlers pad both limits to three digits. For example, "007"
                    ' to "010" takes in "008" but not "100".
                    If TB.Fields!id_empresa.value >= Me.TXT_EMPRESA_INICIAL.text And TB.Fields!id_empresa.value <= Me.TXT_EMPRESA_FINAL.text Then


                    ' Titles due before the start date are added only on the first pass, when
                    ' dt_data_inicial still equals dt_help, so each overdue title is counted once.
                    ' That amount feeds only the "anterior" text boxes and never enters the daily
                    ' balance.
                    If TB.Fields!data_vencimento.value < Format(dt_data_inicial.Value, "dd-MM-yyyy") Then

                        If dt_data_inicial.Value = dt_help.Value Then vTotal_Receber_Anterior = vTotal_Receber_Anterior + Tb.Fields!valor_total.value

                    Else
                        ' vSoma1 is the amount receivable on this single day. vTotal_Receber
                        ' accumulates the same amounts across the whole range for the totals row.
                        If TB.Fields!data_vencimento.value = Format(dt_data_inicial.Value, "dd-MM-yyyy") Then
                            vSoma1 = vSoma1 + Tb.Fields!valor_total.value
                            vTotal_Receber = vTotal_Receber + Tb.Fields!valor_total.value

                        End If

                    End If



                    End If


                    TB.MoveNext()
                Loop
            End If
            TB.Close()
        End If

        'PESQUISAR TODAS AS CONTAS , AONDE O DIA EH DIFERENTE DA DATA DETERMINADA
        'PARA  COLOCAR A IMPORTANCINAS RESPECTIVAS NO VALOR ANTERIOR À
        '  RECEBER E À PAGAR.

        If Me.chk_contas_pagar.Checked = True Then
            vSoma2 = 0
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from ct_pag where status = 'Aberto'", conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While Not TB.EOF


                    If TB.Fields!id_empresa.value >= Me.TXT_EMPRESA_INICIAL.text And TB.Fields!id_empresa.value <= Me.TXT_EMPRESA_FINAL.text Then


                    ' This mirrors the receivables block. Earlier-due payables go to
                    ' vTotal_Pagar_Anterior on the first day only, while those due on the current
                    ' day feed vSoma2 and vTotal_Pagar.
                    If tb.fields!data_vencimento.value < Format(dt_data_inicial.Value, "dd-MM-yyyy") Then

                        If dt_data_inicial.Value = dt_help.Value Then Vtotal_pagar_anterior = vTotal_pagar_anterior + Tb.Fields!valor_total.value

                    Else
                        If tb.fields!data_vencimento.value = Format(dt_data_inicial.Value, "dd-MM-yyyy") Then
                            vSoma2 = vSoma2 + Tb.Fields!valor_total.value
                            vTotal_pagar = vTotal_pagar + Tb.Fields!valor_total.value

                        End If

                    End If

                    End If

                    TB.MoveNext()
                Loop
            End If
            TB.Close()
        End If
        
            ' The day's closing balance is computed here. For example, an opening balance of 1000
            ' plus 200 receivable minus 50 payable gives 1150. Atualizar_Grid then copies 1150
            ' into vValor as the next day's opening balance.
            vSoma_Total = vValor + vSoma1 - vSoma2

            Atualizar_Grid()
            dt_data_inicial.Value = dt_data_inicial.Value.AddDays(1)

        loop

        ' Restores the start date that the loop advanced past dt_data_final.
        dt_data_inicial.Value = dt_help.Value
        Dim Linha_Separador As New DataGridViewRow
        Linha_Separador.CreateCells(Me.dbg_fluxo)
        Linha_Separador.Cells(0).Value = "----------------------"
        Linha_Separador.Cells(1).Value = "----------------------"
        Linha_Separador.Cells(2).Value = "----------------------"
        Linha_Separador.Cells(3).Value = "----------------------"
        Linha_Separador.Cells(4).Value = "----------------------"
        vValor = vSoma_Total
        Me.dbg_fluxo.Rows.Add(Linha_Separador)
        Mostrar_Acumulo()

        Me.txt_total_pagar_anterior.Text = Format(vTotal_Pagar_Anterior, "#.00")
        Me.txt_total_receber_anterior.Text = Format(vTotal_Receber_Anterior, "#.00")

        Gravar_Tabela()

    End Sub

    ''' <summary>
    ''' Inserts one rel_fluxo_caixa record per grid row, including the separator and totals rows.
    ''' The three "anterior"/bank totals and the restored start date repeat in every record, while
    ''' the four balance columns come from that row's cells.
    ''' </summary>
    Private Sub Gravar_Tabela()

        For i As Integer = 0 To Me.dbg_fluxo.RowCount - 1
            On Error Resume Next
            sql = "insert into rel_fluxo_caixa(valores_anterior_receber,valores_anterior_pagar,total_saldo_bancario,data_caixa,saldo_anterior,contas_receber,contas_pagar, saldo_atualizado) values (?,?,?,?,?,?,?,?)"
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = conexao
            cmd.CommandText = sql
            ' Commas are replaced with dots so the decimal separator used in the grid and text
            ' boxes is stored as a dot. All eight values are bound as text parameters, in the same
            ' order as the column list in sql.
            For Each valor As String In New String() {Replace(txt_total_receber_anterior.Text, ",", "."), Replace(txt_total_pagar_anterior.text, ",", "."), Replace(txt_total_saldo_bancario.Text, ",", "."), Format(dt_data_inicial.Value, "yyyy-MM-dd"), Replace(Me.dbg_fluxo.Rows(i).Cells("saldo_anterior").Value, ",", "."), Replace(Me.dbg_fluxo.Rows(i).Cells("contas_receber").Value, ",", "."), Replace(Me.dbg_fluxo.Rows(i).Cells("contas_pagar").Value, ",", "."), Replace(Me.dbg_fluxo.Rows(i).Cells("saldo_atualizado").Value, ",", ".")}
                ' Appending an empty string turns a Nothing cell value into an empty string before
                ' it is bound.
                cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, valor & ""))
            Next
            cmd.Execute()


        Next

    End Sub

    ''' <summary>
    ''' The five cells are the date, the opening balance, the receivables, the payables and the
    ''' closing balance. Setting vValor to vSoma_Total is what chains each day's row to the next.
    ''' </summary>
    Private Sub Atualizar_Grid()

        Dim Linha_Dia As New DataGridViewRow
        Linha_Dia.CreateCells(Me.dbg_fluxo)
        Linha_Dia.Cells(0).Value = Format(dt_data_inicial.Value, "dd/MM/yyyy")
        Linha_Dia.Cells(1).Value = Format(vValor, "##0.00")
        Linha_Dia.Cells(2).Value = Format(vSoma1, "##0.00")
        Linha_Dia.Cells(3).Value = Format(vSoma2, "##0.00")
        Linha_Dia.Cells(4).Value = Format(vSoma_Total, "##0.00")
        vValor = vSoma_Total
        Me.dbg_fluxo.Rows.Add(Linha_Dia)

    End Sub


    ''' <summary>
    ''' The totals row leaves the date and balance columns empty. It places a label in the
    ''' opening-balance column and the range totals under the receivables and payables columns.
    ''' </summary>
    Private Sub Mostrar_Acumulo()
        Dim Linha_Total As New DataGridViewRow
        Linha_Total.CreateCells(Me.dbg_fluxo)
        Linha_Total.Cells(1).Value = "Total................."
        Linha_Total.Cells(2).Value = Format(vTotal_Receber, "##0.00")
        Linha_Total.Cells(3).Value = Format(vTotal_Pagar, "##0.00")

        Me.dbg_fluxo.Rows.Add(Linha_Total)

    End Sub

    ''' <summary>
    ''' F5 regenerates the report, Esc closes the form and F4 opens the print form, matching the
    ''' buttons.
    ''' </summary>
    Private Sub frm_rel_fluxo_caixa_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        If e.KeyCode = Keys.F5 Then

            Rotina_Gerar()

        Else
            If e.KeyCode = Keys.Escape Then

                Me.Close()

            Else

                If e.KeyCode = Keys.F4 Then

                    Imprimir_Relatorio()

                End If

            End If
        End If

    End Sub

    Private Sub frm_rel_fluxo_caixa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is swallowed and turned into a Tab, so the key moves focus to the next field
        ' instead of being typed.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub


    Private Sub frm_rel_fluxo_caixa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Montar_Grid()
    End Sub


    ''' <summary>
    ''' Montar_Grid expects the grid to already have at least five columns, because it sets their
    ''' widths by index.
    ''' </summary>
    Private Sub Montar_Grid()

        Me.dbg_fluxo.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        Me.dbg_fluxo.Columns(0).Width = 145
        Me.dbg_fluxo.Columns(1).Width = 203
        Me.dbg_fluxo.Columns(2).Width = 203
        Me.dbg_fluxo.Columns(3).Width = 203
        Me.dbg_fluxo.Columns(4).Width = 203

    End Sub

    Private Sub bt_imprimir_Click(sender As Object, e As EventArgs) Handles bt_imprimir.Click
        Imprimir_Relatorio()
    End Sub

    Private Sub Imprimir_Relatorio()

        frm_rel_fluxo_caixa_mostra.Show()

    End Sub

    ''' <summary>
    ''' Padding to three digits with zeros, for example "7" to "007", keeps the string range
    ''' comparisons in Rotina_Gerar in numeric order.
    ''' </summary>
    Private Sub TXT_EMPRESA_INICIAL_LostFocus(sender As Object, e As EventArgs) Handles TXT_EMPRESA_INICIAL.LostFocus
        If Me.TXT_EMPRESA_INICIAL.Text <> "" Then
            Me.TXT_EMPRESA_INICIAL.Text = Me.TXT_EMPRESA_INICIAL.Text.PadLeft(3, "0")
        End If
    End Sub

    Private Sub TXT_EMPRESA_INICIAL_TextChanged(sender As Object, e As EventArgs) Handles TXT_EMPRESA_INICIAL.TextChanged

    End Sub

    Private Sub TXT_EMPRESA_FINAL_LostFocus(sender As Object, e As EventArgs) Handles TXT_EMPRESA_FINAL.LostFocus
        If Me.TXT_EMPRESA_FINAL.Text <> "" Then
            Me.TXT_EMPRESA_FINAL.Text = Me.TXT_EMPRESA_FINAL.Text.PadLeft(3, "0")
        End If
    End Sub

    Private Sub TXT_EMPRESA_FINAL_TextChanged(sender As Object, e As EventArgs) Handles TXT_EMPRESA_FINAL.TextChanged

    End Sub
End Class
