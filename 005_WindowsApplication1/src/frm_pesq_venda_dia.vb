''' <summary>
''' Lists the sales of the company shown in frm_menu that fall within a chosen date range, one grid
''' row per sale, and ends the list with a totals row. The search button and F4 both run
''' Rotina_Gerar, which reads the sales recordset, keeps the rows inside the dates, fills
''' dbg_apuracao and then calls Somar_Valores_Grid to total the grid it has just filled. The
''' recordset TB, the connection Conexao and the running-total variables are shared state declared
''' outside this class. Enter acts like Tab, and Escape or the exit button closes the form.
''' </summary>
Public Class frm_pesq_venda_dia

    Private Sub bt_sair_Click(sender As System.Object, e As System.EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

    Private Sub bt_limpar_Click(sender As System.Object, e As System.EventArgs) Handles bt_limpar.Click

        Rotina_Limpar()

    End Sub

    Private Sub Rotina_Limpar()

    End Sub

    Private Sub bt_pesquisar_Click(sender As System.Object, e As System.EventArgs) Handles bt_pesquisar.Click

        Rotina_Gerar()

    End Sub

    Private Sub Rotina_Gerar()

        Dim Linha As DataGridViewRow

        ' Clearing first keeps a repeated search from piling new rows, and a second totals row,
        ' under the old ones.
        dbg_apuracao.Rows.Clear()

        TB = New ADODB.Recordset
        ' A client-side cursor lets RecordCount return the real row count, which the check below
        ' relies on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Only sales whose orc_val is 'ven' for the current company are read; the company id has
        ' backslashes and single quotes doubled before it is concatenated, so an id such as A'B
        ' becomes A''B.
        TB.Open("Select * from venda_a where orc_val = '" & "ven" & "' and id_empresa = '" & Replace(Replace(frm_menu.TXT_ID_EMPRESA.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            While Not TB.EOF

                ' Both date bounds are inclusive, and the date filtering happens here, row by row,
                ' not in the query.
                If TB.Fields("data_venda").Value >= Format(dt_data_inicial.Value, "dd-MM-yyyy") And TB.Fields("data_venda").Value <= Format(dt_data_final.Value, "dd-MM-yyyy") Then
                    ' From here on, any statement that raises an error is skipped and execution
                    ' continues with the next statement.
                    On Error Resume Next

                    ' Cell indexes 0 to 17 follow the grid's column order, while
                    ' Somar_Valores_Grid reads the same cells by column name.
                    Linha = New DataGridViewRow
                    Linha.CreateCells(dbg_apuracao)
                    Linha.Cells(0).Value = Format(TB.Fields("data_venda").Value, "dd/MM/yyyy")
                    Linha.Cells(1).Value = TB.Fields("id_venda").Value
                    Linha.Cells(2).Value = TB.Fields("id_cliente").Value
                    Linha.Cells(3).Value = TB.Fields("razao_social").Value
                    Linha.Cells(4).Value = TB.Fields("descricao_fp").Value
                    Linha.Cells(5).Value = TB.Fields("nome_usuario").Value
                    Linha.Cells(6).Value = Format(TB.Fields("total_geral").Value, "#0.00")
                    Linha.Cells(7).Value = Format(TB.Fields("valor_custo").Value, "#0.00")
                    Linha.Cells(8).Value = Format(TB.Fields("coeficiente_cp").Value, "#0.0000")
                    Linha.Cells(9).Value = Format(TB.Fields("valor_entrada").Value, "#0.00")
                    Linha.Cells(10).Value = TB.Fields("id_atendimento").Value
                    Linha.Cells(11).Value = TB.Fields("id_empresa").Value
                    Linha.Cells(12).Value = Format(TB.Fields("vlr_icms").Value, "#0.00")
                    Linha.Cells(13).Value = Format(TB.Fields("vlr_frete").Value, "#0.00")
                    Linha.Cells(14).Value = Format(TB.Fields("vlr_outros").Value, "#0.00")
                    Linha.Cells(15).Value = Format(TB.Fields("vlr_vendedor").Value, "#0.00")
                    Linha.Cells(16).Value = Format(TB.Fields("vlr_indicador").Value, "#0.00")
                    Linha.Cells(17).Value = Format(TB.Fields("vlr_montador").Value, "#0.00")
                    dbg_apuracao.Rows.Add(Linha)

                End If
                TB.MoveNext()

            End While
            ' This runs whenever any record came back, even if none passed the date filter; in
            ' that case the totals row shows 0.00 in every money column.
            Somar_Valores_Grid()

        End If
        TB.Close()

    End Sub

    ''' <summary>
    ''' Resets the shared totals, adds up the money columns of every row already in the grid, then
    ''' appends one row holding the sums at cell positions 6, 7, 9 and 12 to 17; for example, two
    ''' sales with totals of 100.50 and 49.50 give 150.00 in cell 6.
    ''' </summary>
    Private Sub Somar_Valores_Grid()

        Dim x As Integer
        Dim Linha As DataGridViewRow

        On Error Resume Next

        ' The totals are shared variables, so without this reset they would carry over the
        ' previous search's sums.
        vSoma_Total = 0
        vValor_Custo_Promob = 0
        vSoma1 = 0
        xValor_ICMS = 0
        xValor_Frete = 0
        xValor_Outros = 0
        xValor_Vendedor = 0
        xValor_Indicador = 0
        xValor_Montador = 0

        ' The range is fixed before the totals row is appended, so the totals row is never added
        ' into itself.
        For x = 0 To dbg_apuracao.RowCount - 1

            vSoma_Total = vSoma_Total + CDbl(dbg_apuracao.Rows(x).Cells("total_geral").Value)
            vValor_Custo_Promob = vValor_Custo_Promob + CDbl(dbg_apuracao.Rows(x).Cells("custo_promob").Value)
            vSoma1 = vSoma1 + dbg_apuracao.Rows(x).Cells("valor_entrada").Value
            xValor_ICMS = xValor_ICMS + dbg_apuracao.Rows(x).Cells("vlr_icms").Value
            xValor_Frete = xValor_Frete + dbg_apuracao.Rows(x).Cells("vlr_frete").Value
            xValor_Outros = xValor_Outros + dbg_apuracao.Rows(x).Cells("vlr_outros").Value
            xValor_Vendedor = xValor_Vendedor + dbg_apuracao.Rows(x).Cells("vlr_comissao").Value
            xValor_Montador = xValor_Montador + dbg_apuracao.Rows(x).Cells("vlr_montador").Value
            xValor_Indicador = xValor_Indicador + dbg_apuracao.Rows(x).Cells("vlr_indicador").Value

        Next

        Linha = New DataGridViewRow
        Linha.CreateCells(dbg_apuracao)
        Linha.Cells(6).Value = Format(vSoma_Total, "#0.00")
        Linha.Cells(7).Value = Format(vValor_Custo_Promob, "#0.00")
        Linha.Cells(9).Value = Format(vSoma1, "#0.00")
        Linha.Cells(12).Value = Format(xValor_ICMS, "#0.00")
        Linha.Cells(13).Value = Format(xValor_Frete, "#0.00")
        Linha.Cells(14).Value = Format(xValor_Outros, "#0.00")
        Linha.Cells(15).Value = Format(xValor_Vendedor, "#0.00")
        Linha.Cells(16).Value = Format(xValor_Indicador, "#0.00")
        Linha.Cells(17).Value = Format(xValor_Montador, "#0.00")
        dbg_apuracao.Rows.Add(Linha)

    End Sub

    Private Sub frm_pesq_venda_dia_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' F4 searches, F5 runs the clear routine, and Escape closes the form.
        If e.KeyCode = Keys.F4 Then

            Rotina_Gerar()

        ElseIf e.KeyCode = Keys.F5 Then

            Rotina_Limpar()

        ElseIf e.KeyCode = Keys.Escape Then

            Me.Close()

        End If

    End Sub

    Private Sub frm_pesq_venda_dia_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        ' Enter is marked handled and replaced by a Tab, so pressing it moves focus to the next
        ' control.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then

            e.Handled = True
            SendKeys.Send("{TAB}")

        End If
    End Sub

    Private Sub frm_pesq_venda_dia_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        dbg_apuracao.AlternatingRowsDefaultCellStyle.BackColor = Color.LightSkyBlue

        Rotina_Limpar()

    End Sub

End Class
