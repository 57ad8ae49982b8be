' Fills two sales grids on this form from ADO recordsets, then marks up one of them with colors
' and running totals. Carregar_Grid walks the form-level TB recordset and hands each record to
' Carregar_Grid_Dados_Venda for dbg_venda. Carregar_Dados_Venda_B turns each TBPesq record into a
' dbg_venda_b row, computing ratios and looking up family and assembly data through the shared
' TBPesq1 recordset and the Conexao connection. Carregar_Cores then reads values back out of
' dbg_venda by column position, styles cells and rows, and adds qualifying rows into summary
' labels. The methods share vContador and the recordsets as form fields, and Carregar_Cores
' reopens TB, so it belongs after Carregar_Grid has finished with TB.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frm_pesq_gerenciamento_venda
    Inherits Form

    ''' <summary>
    ''' Rebuilds dbg_venda_b from every record in TBPesq, which the caller must already have opened.
    ''' The method moves TBPesq to the first record and leaves it at EOF. Cells are filled by fixed
    ''' position, so the grid's column order must match the indices 0 to 23 used here.
    ''' </summary>
    Private Sub Carregar_Dados_Venda_B()

        ' vContador is shared with Carregar_Grid, which sets it to 1. Here it starts at 0 and sums
        ' the supplier volumes for the trailing total row.
        vContador = 0

        dbg_venda_b.Rows.Clear()

        ' With an empty recordset the grid stays cleared and gets no total row.
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            While TBPesq.EOF = False

                Dim NovaLinha As New DataGridViewRow()

                ' Once executed, On Error Resume Next stays in effect for the rest of the
                ' procedure. A failing conversion or field access skips just that one assignment,
                ' leaves the cell blank, and the loop carries on.
                On Error Resume Next
                NovaLinha.CreateCells(dbg_venda_b)

                NovaLinha.Cells(0).Value = (TBPesq.Fields("id_interno").Value)
                NovaLinha.Cells(1).Value = (TBPesq.Fields("quantidade").Value)
                NovaLinha.Cells(2).Value = (TBPesq.Fields("descricao_produto").Value)
                NovaLinha.Cells(3).Value = (TBPesq.Fields("numero_pedido_fornecedor").Value)

                NovaLinha.Cells(4).Value = (Format(TBPesq.Fields("valor_custo").Value, "####0.00"))

                ' Cell 5 is cost as a percentage of the revised value: custo 400 and revisado 1000
                ' give 400 / 1000 * 100 = 40.00. When either value is zero or negative, the guard
                ' writes the literal 0,00 instead of dividing.
                If (TBPesq.Fields("valor_custo").Value > 0) And (TBPesq.Fields("valor_revisado").Value > 0) Then
                    NovaLinha.Cells(5).Value = (Format(((TBPesq.Fields("valor_custo").Value) / (TBPesq.Fields("valor_revisado").Value) * 100), "##0.00"))
                Else
                    NovaLinha.Cells(5).Value = ("0,00")
                End If

                NovaLinha.Cells(6).Value = (Format(TBPesq.Fields("valor_promob").Value, "####0.00"))
                NovaLinha.Cells(7).Value = (Format(TBPesq.Fields("valor_revisado").Value, "####0.00"))

                ' Cell 8 is promob minus revised, so it is negative when the revised value is
                ' higher: 1200 - 1000 gives 200.00, and 1000 - 1200 gives -200.00.
                NovaLinha.Cells(8).Value = (Format(TBPesq.Fields("valor_promob").Value - TBPesq.Fields("valor_revisado").Value, "##0.00"))

                ' Cell 9 is the markup of total over promob in percent: total 1500 and promob 1200
                ' give (1500 / 1200 - 1) * 100 = 25.00. Unlike cell 5, this division has no guard
                ' on its divisor.
                NovaLinha.Cells(9).Value = (Format(((((TBPesq.Fields("valor_total").Value) / (TBPesq.Fields("valor_promob").Value)) - 1) * 100), "##0.00"))

                ' Cell 10 scales the total by the form-level VCoeficienteLiquido and divides by
                ' cost: total 1500, coefficient 0.8 and cost 400 give 1500 * 0.8 / 400 = 3.00.
                NovaLinha.Cells(10).Value = (Format(((((TBPesq.Fields("valor_total").Value) * (VCoeficienteLiquido)) / (TBPesq.Fields("valor_custo").Value))), "#0.00"))

                NovaLinha.Cells(11).Value = (Format(TBPesq.Fields("valor_total").Value, "###0.00"))

                NovaLinha.Cells(12).Value = (TBPesq.Fields("id_deposito").Value)
                ' Volume goes through CInt both for display and for the running sum, so a
                ' fractional volume is rounded to a whole number (ties go to the even number)
                ' before it is counted.
                NovaLinha.Cells(13).Value = CInt(TBPesq.Fields("volume_fornecedor").Value)
                NovaLinha.Cells(14).Value = (TBPesq.Fields("nome_recebedor").Value)

                vContador = vContador + CInt(TBPesq.Fields("volume_fornecedor").Value)

                ' Family lookup: a fresh client-side recordset in the shared TBPesq1 fetches the
                ' family whose id equals this record's id_familia, passed as a parameter.
                ' Concatenating with "" turns a null field into an empty string. The first match
                ' fills cell 15; if nothing matches, cell 15 stays blank.
                TBPesq1 = New ADODB.Recordset
                TBPesq1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                Dim CmdFamilia As New ADODB.Command
                CmdFamilia.ActiveConnection = Conexao
                CmdFamilia.CommandText = "Select * from familia where id_familia = ?"
                CmdFamilia.Parameters.Append(CmdFamilia.CreateParameter("id_familia", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, "" & TBPesq.Fields("id_familia").Value))
                TBPesq1.Open(CmdFamilia, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If TBPesq1.RecordCount > 0 Then

                    TBPesq1.MoveFirst()
                    NovaLinha.Cells(15).Value = (TBPesq1.Fields("descricao_familia").Value)

                End If
                TBPesq1.Close()

                NovaLinha.Cells(16).Value = (TBPesq.Fields("produto_pago").Value)
                NovaLinha.Cells(17).Value = (TBPesq.Fields("complemento").Value)
                NovaLinha.Cells(18).Value = (TBPesq.Fields("id_venda").Value)
                NovaLinha.Cells(19).Value = (TBPesq.Fields("numero_nf_fornecedor").Value)
                NovaLinha.Cells(20).Value = (TBPesq.Fields("servico_terminado").Value)

                ' Same pattern for assembly: montagem rows whose item equals this record's
                ' id_interno. The first match supplies the team id in cell 21, otherwise that cell
                ' stays blank.
                TBPesq1 = New ADODB.Recordset
                TBPesq1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                Dim CmdMontagem As New ADODB.Command
                CmdMontagem.ActiveConnection = Conexao
                CmdMontagem.CommandText = "select * from montagem where item = ?"
                CmdMontagem.Parameters.Append(CmdMontagem.CreateParameter("item", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, "" & TBPesq.Fields("id_interno").Value))
                TBPesq1.Open(CmdMontagem, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If TBPesq1.RecordCount > 0 Then

                    TBPesq1.MoveFirst()
                    NovaLinha.Cells(21).Value = (TBPesq1.Fields("id_equipe").Value)

                End If
                TBPesq1.Close()

                ' The date is shown as day/month/year text. Cell 23 keeps the raw family id next
                ' to the description in cell 15.
                NovaLinha.Cells(22).Value = (Format(TBPesq.Fields("data_chegada_mercadoria").Value, "dd/MM/yyyy"))
                NovaLinha.Cells(23).Value = (TBPesq.Fields("id_familia").Value)

                dbg_venda_b.Rows.Add(NovaLinha)

                TBPesq.MoveNext()

            End While

            ' The trailing total row is only added when there were records. Its only value is the
            ' volume sum in cell 13, and every other cell is left blank.
            Dim NovaLinha0 As New DataGridViewRow()

            On Error Resume Next
            NovaLinha0.CreateCells(dbg_venda_b)

            NovaLinha0.Cells(13).Value = vContador

            dbg_venda_b.Rows.Add(NovaLinha0)

        End If

    End Sub
    ''' <summary>
    ''' Walks every row of dbg_venda, including the blank last row appended by Carregar_Grid. It
    ''' sets cell colors, fonts and row colors from values already in the grid, plus two database
    ''' lookups per row. It also adds each qualifying row onto the summary labels, so a second call
    ''' without resetting those labels counts the rows again.
    ''' </summary>
    Private Sub Carregar_Cores()

        ' Any failed conversion, such as CDbl or CDate on text that is not a number or date, skips
        ' only that statement. The remaining checks for the same row still run.
        On Error Resume Next

        Dim Vlinha As Integer

        For Vlinha = 0 To (dbg_venda.RowCount - 1) Step 1

            ' Cells 12 and 17 turn green only above 30; a value of exactly 30 keeps the default
            ' style.
            If (CDbl(dbg_venda.Rows(Vlinha).Cells(12).Value) > 30) Then

                dbg_venda.Rows(Vlinha).Cells(12).Style.BackColor = Color.Green
                dbg_venda.Rows(Vlinha).Cells(12).Style.ForeColor = Color.White

            End If

            If (CDbl(dbg_venda.Rows(Vlinha).Cells(17).Value) > 30) Then

                dbg_venda.Rows(Vlinha).Cells(17).Style.BackColor = Color.Green
                dbg_venda.Rows(Vlinha).Cells(17).Style.ForeColor = Color.White

            End If

            ' Cell 28 sets the row text color: Sim gives red, MoM gives magenta, and any other
            ' value keeps the default.
            If dbg_venda.Rows(Vlinha).Cells(28).Value = "Sim" Then

                dbg_venda.Rows(Vlinha).DefaultCellStyle.ForeColor = Color.Red

            ElseIf (dbg_venda.Rows(Vlinha).Cells(28).Value = "MoM") Then
                dbg_venda.Rows(Vlinha).DefaultCellStyle.ForeColor = Color.Magenta
            End If

            If CDbl(dbg_venda.Rows(Vlinha).Cells(8).Value) < 0 Then

                dbg_venda.Rows(Vlinha).Cells(8).Style.BackColor = Color.Black
                dbg_venda.Rows(Vlinha).Cells(8).Style.ForeColor = Color.White

            End If

            ' Only values strictly between 0 and 2 are marked, for example 1 or 1.5, but not 0 or
            ' 2.
            If CDbl(dbg_venda.Rows(Vlinha).Cells(13).Value) > 0 And CDbl(dbg_venda.Rows(Vlinha).Cells(13).Value) < 2 Then

                dbg_venda.Rows(Vlinha).Cells(13).Style.BackColor = Color.Black
                dbg_venda.Rows(Vlinha).Cells(13).Style.ForeColor = Color.White

            End If

            ' Checks whether this sale, identified by the id in cell 0, has any venda_b row in
            ' family 000004. The family code is fixed in the SQL text, while the sale id goes in
            ' as a parameter. A match paints cell 38 black.
            TBPesq1 = New ADODB.Recordset
            TBPesq1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim CmdVendaB As New ADODB.Command
            CmdVendaB.ActiveConnection = Conexao
            CmdVendaB.CommandText = "Select * from venda_b where id_venda = ? and id_familia = '" & "000004" & "'"
            CmdVendaB.Parameters.Append(CmdVendaB.CreateParameter("id_venda", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, "" & dbg_venda.Rows(Vlinha).Cells(0).Value))
            TBPesq1.Open(CmdVendaB, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TBPesq1.RecordCount > 0 Then
                dbg_venda.Rows(Vlinha).Cells(38).Style.BackColor = Color.Black
            End If
            TBPesq1.Close()

            If dbg_venda.Rows(Vlinha).Cells(33).Value = "Nao" Then

                dbg_venda.Rows(Vlinha).Cells(33).Style.BackColor = Color.Black
                dbg_venda.Rows(Vlinha).Cells(33).Style.ForeColor = Color.White

            End If

            ' Here the value in cell 34 drives the style of cell 35. In the next check, cell 36
            ' drives the style of cell 0.
            If dbg_venda.Rows(Vlinha).Cells(34).Value = "Nao" Then

                dbg_venda.Rows(Vlinha).Cells(35).Style.BackColor = Color.Black
                dbg_venda.Rows(Vlinha).Cells(35).Style.ForeColor = Color.White

            End If

            If dbg_venda.Rows(Vlinha).Cells(36).Value = "Nao" Then
                dbg_venda.Rows(Vlinha).Cells(0).Style.BackColor = Color.Black
                dbg_venda.Rows(Vlinha).Cells(0).Style.ForeColor = Color.White
            End If

            Dim fontTest As Font = dbg_venda.DefaultCellStyle.Font

            ' The row font becomes strikeout when cell 35 is Sim or when cells 39 and 43 hold
            ' equal values. That comparison is on the raw cell values, not on CDbl conversions.
            If (dbg_venda.Rows(Vlinha).Cells(35).Value = "Sim") Or (dbg_venda.Rows(Vlinha).Cells(39).Value = dbg_venda.Rows(Vlinha).Cells(43).Value) Then
                dbg_venda.Rows(Vlinha).DefaultCellStyle.Font = New Font(fontTest, FontStyle.Strikeout)

            End If

            Dim dataEntregaProdutoItem As DateTime = CDate(dbg_venda.Rows(Vlinha).Cells(3).Value)
            Dim dataEntregaProduto As DateTime = CDate(dbg_venda.Rows(Vlinha).Cells(37).Value)

            ' DateDiff counts days from cell 3 to cell 37. If cell 37 is 45 days later and
            ' vPrazo_Entrega_Futura is 30, then 45 > 30 and cell 3 is blacked out, unless cell 34
            ' is LbM. When cell 37 is earlier, the count is negative.
            Dim TotalDiasEF As Integer = DateDiff(DateInterval.Day, dataEntregaProdutoItem, dataEntregaProduto)

            If TotalDiasEF > vPrazo_Entrega_Futura Then
                If dbg_venda.Rows(Vlinha).Cells(34).Value <> "LbM" Then
                    dbg_venda.Rows(Vlinha).Cells(3).Style.BackColor = Color.Black
                    dbg_venda.Rows(Vlinha).Cells(3).Style.ForeColor = Color.White
                End If

            End If

            ' Cells 40, 41, 42, 43 and 45 are each compared with cell 39. Zero gives red on
            ' yellow, below cell 39 gives yellow, equal gives green, and above cell 39 keeps the
            ' default. For example, cell 39 = 3 and cell 40 = 2 makes cell 40 yellow.
            If (CDbl(dbg_venda.Rows(Vlinha).Cells(40).Value) = 0) Then
                dbg_venda.Rows(Vlinha).Cells(40).Style.BackColor = Color.Red
                dbg_venda.Rows(Vlinha).Cells(40).Style.ForeColor = Color.Yellow
            ElseIf (CDbl(dbg_venda.Rows(Vlinha).Cells(40).Value) < CDbl(dbg_venda.Rows(Vlinha).Cells(39).Value)) Then
                dbg_venda.Rows(Vlinha).Cells(40).Style.BackColor = Color.Yellow
                dbg_venda.Rows(Vlinha).Cells(40).Style.ForeColor = Color.Black
            ElseIf (CDbl(dbg_venda.Rows(Vlinha).Cells(40).Value) = CDbl(dbg_venda.Rows(Vlinha).Cells(39).Value)) Then
                dbg_venda.Rows(Vlinha).Cells(40).Style.BackColor = Color.Green
                dbg_venda.Rows(Vlinha).Cells(40).Style.ForeColor = Color.Black
            End If

            If (CDbl(dbg_venda.Rows(Vlinha).Cells(41).Value) = 0) Then
                dbg_venda.Rows(Vlinha).Cells(41).Style.BackColor = Color.Red
                dbg_venda.Rows(Vlinha).Cells(41).Style.ForeColor = Color.Yellow
            ElseIf (CDbl(dbg_venda.Rows(Vlinha).Cells(41).Value) < CDbl(dbg_venda.Rows(Vlinha).Cells(39).Value)) Then
                dbg_venda.Rows(Vlinha).Cells(41).Style.BackColor = Color.Yellow
                dbg_venda.Rows(Vlinha).Cells(41).Style.ForeColor = Color.Black
            ElseIf (CDbl(dbg_venda.Rows(Vlinha).Cells(41).Value) = CDbl(dbg_venda.Rows(Vlinha).Cells(39).Value)) Then
                dbg_venda.Rows(Vlinha).Cells(41).Style.BackColor = Color.Green
                dbg_venda.Rows(Vlinha).Cells(41).Style.ForeColor = Color.Black
            End If

            If (CDbl(dbg_venda.Rows(Vlinha).Cells(42).Value) = 0) Then
                dbg_venda.Rows(Vlinha).Cells(42).Style.BackColor = Color.Red
                dbg_venda.Rows(Vlinha).Cells(42).Style.ForeColor = Color.Yellow
            ElseIf (CDbl(dbg_venda.Rows(Vlinha).Cells(42).Value) < CDbl(dbg_venda.Rows(Vlinha).Cells(39).Value)) Then
                dbg_venda.Rows(Vlinha).Cells(42).Style.BackColor = Color.Yellow
                dbg_venda.Rows(Vlinha).Cells(42).Style.ForeColor = Color.Black
            ElseIf (CDbl(dbg_venda.Rows(Vlinha).Cells(42).Value) = CDbl(dbg_venda.Rows(Vlinha).Cells(39).Value)) Then
                dbg_venda.Rows(Vlinha).Cells(42).Style.BackColor = Color.Green
                dbg_venda.Rows(Vlinha).Cells(42).Style.ForeColor = Color.Black
            End If

            If (CDbl(dbg_venda.Rows(Vlinha).Cells(43).Value) = 0) Then
                dbg_venda.Rows(Vlinha).Cells(43).Style.BackColor = Color.Red
                dbg_venda.Rows(Vlinha).Cells(43).Style.ForeColor = Color.Yellow
            ElseIf (CDbl(dbg_venda.Rows(Vlinha).Cells(43).Value) < CDbl(dbg_venda.Rows(Vlinha).Cells(39).Value)) Then
                dbg_venda.Rows(Vlinha).Cells(43).Style.BackColor = Color.Yellow
                dbg_venda.Rows(Vlinha).Cells(43).Style.ForeColor = Color.Black
            ElseIf (CDbl(dbg_venda.Rows(Vlinha).Cells(43).Value) = CDbl(dbg_venda.Rows(Vlinha).Cells(39).Value)) Then
                dbg_venda.Rows(Vlinha).Cells(43).Style.BackColor = Color.Green
                dbg_venda.Rows(Vlinha).Cells(43).Style.ForeColor = Color.Black
            End If

            If (CDbl(dbg_venda.Rows(Vlinha).Cells(45).Value) = 0) Then
                dbg_venda.Rows(Vlinha).Cells(45).Style.BackColor = Color.Red
                dbg_venda.Rows(Vlinha).Cells(45).Style.ForeColor = Color.Yellow
            ElseIf (CDbl(dbg_venda.Rows(Vlinha).Cells(45).Value) < CDbl(dbg_venda.Rows(Vlinha).Cells(39).Value)) Then
                dbg_venda.Rows(Vlinha).Cells(45).Style.BackColor = Color.Yellow
                dbg_venda.Rows(Vlinha).Cells(45).Style.ForeColor = Color.Black
            ElseIf (CDbl(dbg_venda.Rows(Vlinha).Cells(45).Value) = CDbl(dbg_venda.Rows(Vlinha).Cells(39).Value)) Then
                dbg_venda.Rows(Vlinha).Cells(45).Style.BackColor = Color.Green
                dbg_venda.Rows(Vlinha).Cells(45).Style.ForeColor = Color.Black
            End If

            ' Totals include only rows whose cell 44 is empty. Each label is parsed back with
            ' CDbl, increased and reformatted, so the labels accumulate across rows and must hold
            ' numeric text before the loop starts. For example, a label of 100.00 plus a cell 5 of
            ' 50 becomes 150.00.
            If dbg_venda.Rows(Vlinha).Cells(44).Value = "" Then

                txt_valor_total_venda.Text = Format(CDbl(txt_valor_total_venda.Text) + CDbl(dbg_venda.Rows(Vlinha).Cells(5).Value), "#0.00")
                lbl_soma_valor_promob.Text = Format(CDbl(lbl_soma_valor_promob.Text) + CDbl(dbg_venda.Rows(Vlinha).Cells(6).Value), "#0.00")
                lbl_soma_valor_revisado.Text = Format(CDbl(lbl_soma_valor_revisado.Text) + CDbl(dbg_venda.Rows(Vlinha).Cells(7).Value), "#0.00")
                lbl_soma_valor_diferenca.Text = Format(CDbl(lbl_soma_valor_diferenca.Text) + CDbl(dbg_venda.Rows(Vlinha).Cells(8).Value), "#0.00")
                lbl_soma_valor_venda.Text = Format(CDbl(lbl_soma_valor_venda.Text) + CDbl(dbg_venda.Rows(Vlinha).Cells(10).Value), "#0.00")
                lbl_soma_valor_liquido.Text = Format(CDbl(lbl_soma_valor_liquido.Text) + CDbl(dbg_venda.Rows(Vlinha).Cells(11).Value), "#0.00")
                lbl_soma_valor_custo.Text = Format(CDbl(lbl_soma_valor_custo.Text) + CDbl(dbg_venda.Rows(Vlinha).Cells(12).Value), "#0.00")
                lbl_soma_valor_venda_convencional.Text = Format(CDbl(lbl_soma_valor_venda_convencional.Text) + CDbl(dbg_venda.Rows(Vlinha).Cells(15).Value), "#0.00")
                lbl_soma_valor_liquido_convencional.Text = Format(CDbl(lbl_soma_valor_liquido_convencional.Text) + CDbl(dbg_venda.Rows(Vlinha).Cells(16).Value), "#0.00")
                lbl_soma_valor_custo_convencional.Text = Format(CDbl(lbl_soma_valor_custo_convencional.Text) + CDbl(dbg_venda.Rows(Vlinha).Cells(17).Value), "#0.00")

                ' These three labels add cells 15, 16 and 17 again, the same cells as the three
                ' convencional labels just above.
                lbl_soma_valor_custo_venda.Text = Format(CDbl(lbl_soma_valor_custo_venda.Text) + CDbl(dbg_venda.Rows(Vlinha).Cells(15).Value), "#0.00")
                lbl_soma_valor_custo_impostos.Text = Format(CDbl(lbl_soma_valor_custo_impostos.Text) + CDbl(dbg_venda.Rows(Vlinha).Cells(16).Value), "#0.00")
                lbl_soma_valor_margem.Text = Format(CDbl(lbl_soma_valor_margem.Text) + CDbl(dbg_venda.Rows(Vlinha).Cells(17).Value), "#0.00")

            End If

            ' LbM rows get a light green background unless cell 35 is Sim. The EF check runs
            ' afterwards, so a row matching both ends up sky blue.
            If dbg_venda.Rows(Vlinha).Cells(34).Value = "LbM" Then
                If dbg_venda.Rows(Vlinha).Cells(35).Value <> "Sim" Then
                    dbg_venda.Rows(Vlinha).DefaultCellStyle.BackColor = Color.LightGreen
                End If

            End If

            If dbg_venda.Rows(Vlinha).Cells(44).Value = "EF" Then
                dbg_venda.Rows(Vlinha).DefaultCellStyle.BackColor = Color.SkyBlue
            End If

            ' This lookup reuses the shared TB recordset and replaces whatever Carregar_Grid had
            ' open in it, so Carregar_Cores must not run while TB is still being iterated. A sale
            ' with any ordem_servico still in status Aberto gets a yellow cell 46.
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim CmdOrdemServico As New ADODB.Command
            CmdOrdemServico.ActiveConnection = Conexao
            CmdOrdemServico.CommandText = "Select * from ordem_servico where id_venda = ? and status = '" & "Aberto" & "'"
            CmdOrdemServico.Parameters.Append(CmdOrdemServico.CreateParameter("id_venda", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, "" & dbg_venda.Rows(Vlinha).Cells(0).Value))
            TB.Open(CmdOrdemServico, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)

            If TB.RecordCount > 0 Then
                dbg_venda.Rows(Vlinha).Cells(46).Style.BackColor = Color.Yellow
            End If
            TB.Close()

            ' A cell 47 of exactly S marks cell 4 black on yellow; any other value leaves it
            ' unchanged.
            If dbg_venda.Rows(Vlinha).Cells(47).Value = "S" Then
                dbg_venda.Rows(Vlinha).Cells(4).Style.BackColor = Color.Black
                dbg_venda.Rows(Vlinha).Cells(4).Style.ForeColor = Color.Yellow
            End If

        Next Vlinha

    End Sub
    ''' <summary>
    ''' Appends to dbg_venda without clearing it, from the form-level TB recordset the caller has
    ''' opened. Each record is handed to Carregar_Grid_Dados_Venda while TB is positioned on it.
    ''' </summary>
    Private Sub Carregar_Grid()

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            vContador = 1

            ' When the start and end sale numbers in the two text boxes are equal, only the first
            ' record is loaded, even if TB holds more. Otherwise every record is loaded in order.
            If txt_venda_inicial.Text <> txt_venda_final.Text Then
                While TB.EOF = False

                    Carregar_Grid_Dados_Venda()

                    TB.MoveNext()

                End While
            Else

                Carregar_Grid_Dados_Venda()

            End If

        End If

        ' The blank row is added even when TB is empty, so the grid always ends with one row whose
        ' cell 4 is an empty string.
        Dim NovaLinha As New DataGridViewRow()

        NovaLinha.CreateCells(dbg_venda)
        NovaLinha.Cells(4).Value = ""

        dbg_venda.Rows.Add(NovaLinha)

    End Sub
End Class
