''' <summary>
''' Compares sales over two independent periods, each with its own date range and seller-id range,
''' showing one in grid dbg_p1 and the other in dbg_p2. Generating (F4, or the search button once a
''' company id is set on frm_menu) queries venda_a once per period. It then steps day by day from
''' the start date to the end date, rescanning the fetched rows to total sales and cost for that
''' day. Each day becomes a grid row, and the daily sales are summed into the period's total box.
''' The recordset TB and the accumulators vValor, vValor_Custo and vSoma_Total are shared by both
''' passes, so each pass resets them before use.
''' </summary>
Public Class frm_pesq_comparativo_venda

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' F4 starts generation directly, without the company check that the search button applies.
    ''' </summary>
    Private Sub frm_pesq_comparativo_venda_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F4 Then
            Call Rotina_Gerar()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_comparativo_venda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is swallowed and replaced by a Tab keystroke, so pressing Enter moves focus to the
        ' next control.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_pesq_comparativo_venda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dbg_p1.AlternatingRowsDefaultCellStyle.BackColor = Color.LightSkyBlue '//Coloca cor diferente em linhas alternadas
        dbg_p2.AlternatingRowsDefaultCellStyle.BackColor = Color.LightSkyBlue '//Coloca cor diferente em linhas alternadas
    End Sub

    ''' <summary>
    ''' Unlike F5, the button also empties both grids and returns focus to the first start date.
    ''' </summary>
    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
        dbg_p1.Rows.Clear()
        dbg_p2.Rows.Clear()

        dt_data_inicial_p1.Focus()


    End Sub

    Private Sub Rotina_Limpar()
        txt_vendedor_inicial_p1.Text = ""
        txt_vendedor_inicial_p2.Text = ""
        txt_vendedor_final_p1.Text = ""
        txt_vendedor_final_p2.Text = ""

        Call Carregar_P1()
        Call Carregar_P2()
    End Sub

    Private Sub Carregar_P1()

    End Sub

    Private Sub Carregar_P2()

    End Sub

    ''' <summary>
    ''' Doubles each backslash and each single quote so the value can sit inside a quoted SQL
    ''' literal; Nothing becomes an empty string. For example, O'Brien becomes O''Brien.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    Private Sub Rotina_Gerar()

        ' Empty seller bounds become "0" through "ZZ". Because id_usuario is compared as quoted
        ' text, the range follows character order, so "10" falls between "0" and "ZZ".
        If txt_vendedor_inicial_p1.Text = "" Then
            txt_vendedor_inicial_p1.Text = "0"
        End If
        If txt_vendedor_final_p1.Text = "" Then
            txt_vendedor_final_p1.Text = "ZZ"
        End If

        If txt_vendedor_inicial_p2.Text = "" Then
            txt_vendedor_inicial_p2.Text = "0"
        End If
        If txt_vendedor_final_p2.Text = "" Then
            txt_vendedor_final_p2.Text = "ZZ"
        End If

        dbg_p1.Rows.Clear()
        vSoma_Total = 0
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Loads every sale (orc_val 'ven') in the seller range for the current company, with no
        ' date filter, since dates are matched in memory below. The client-side cursor makes
        ' RecordCount usable and lets the loop rewind with MoveFirst.
        TB.Open("Select * from venda_a where id_usuario >= '" & Texto_Sql(txt_vendedor_inicial_p1.Text) & "' and id_usuario <= '" & Texto_Sql(txt_vendedor_final_p1.Text) & "' and orc_val = 'ven' and Id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' The start picker itself serves as the loop counter, so its original date is kept here
        ' and restored after the loop.
        vData_Agora = Format(dt_data_inicial_p1.Value, "dd/MM/yyyy")
        Do While dt_data_inicial_p1.Value <= dt_data_final_p1.Value

            ' Rewinds for each day, which makes the work grow as days times rows. With no rows,
            ' MoveFirst is skipped and EOF ends the inner loop at once, so the day gets a zero
            ' row.
            If TB.RecordCount > 0 Then TB.MoveFirst()
            vValor = 0
            vValor_Custo = 0
            Do While Not TB.EOF
                ' A record counts only when data_venda equals the day written as dd-MM-yyyy with
                ' dashes, while the grid shows the day with slashes.
                If TB("data_venda").Value = Format(dt_data_inicial_p1.Value, "dd-MM-yyyy") Then
                    vValor = vValor + TB("total_geral").Value
                    vValor_Custo = vValor_Custo + TB("valor_custo").Value
                End If
                TB.MoveNext()
            Loop

            Dim dataGridViewRow As New DataGridViewRow
            dataGridViewRow.CreateCells(dbg_p1)

            dataGridViewRow.Cells(0).Value = Format(dt_data_inicial_p1.Value, "dd/MM/yyyy")
            dataGridViewRow.Cells(1).Value = Format(vValor, "##0.00")
            dataGridViewRow.Cells(2).Value = Format(vValor_Custo, "##0.00")
            dataGridViewRow.Cells(3).Value = "0"

            dbg_p1.Rows.Add(dataGridViewRow)

            ' Advancing the picker ends the loop once it passes the end date, so a three-day range
            ' yields three rows.
            dt_data_inicial_p1.Value = dt_data_inicial_p1.Value.AddDays(1)
            ' Only sales values, not cost, go into the period total.
            vSoma_Total = vSoma_Total + vValor

        Loop
        TB.Close()
        ' Puts the saved start date back into the picker through implicit conversion from text.
        Me.dt_data_inicial_p1.Value = vData_Agora
        txt_total_p1.Text = Format(vSoma_Total, "##0.00")

        ' The second pass repeats the first with the p2 controls and grid, resetting the shared
        ' recordset and accumulators.
        dbg_p2.Rows.Clear()
        vSoma_Total = 0
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from venda_a where id_usuario >= '" & Texto_Sql(txt_vendedor_inicial_p2.Text) & "' and id_usuario <= '" & Texto_Sql(txt_vendedor_final_p2.Text) & "' and orc_val = 'ven' and Id_empresa = '" & Texto_Sql(frm_menu.TXT_ID_EMPRESA.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        vData_Agora = Format(dt_data_inicial_p2.Value, "dd/MM/yyyy")
        Do While dt_data_inicial_p2.Value <= dt_data_final_p2.Value

            If TB.RecordCount > 0 Then TB.MoveFirst()
            vValor = 0
            vValor_Custo = 0
            Do While Not TB.EOF
                If TB("data_venda").Value = Format(dt_data_inicial_p2.Value, "dd-MM-yyyy") Then
                    vValor = vValor + TB("total_geral").Value
                    vValor_Custo = vValor_Custo + TB("valor_custo").Value
                End If
                TB.MoveNext()
            Loop

            Dim dataGridViewRow As New DataGridViewRow
            dataGridViewRow.CreateCells(dbg_p2)

            dataGridViewRow.Cells(0).Value = Format(dt_data_inicial_p2.Value, "dd/MM/yyyy")
            dataGridViewRow.Cells(1).Value = Format(vValor, "##0.00")
            dataGridViewRow.Cells(2).Value = Format(vValor_Custo, "##0.00")
            dataGridViewRow.Cells(3).Value = "0"

            dbg_p2.Rows.Add(dataGridViewRow)

            dt_data_inicial_p2.Value = dt_data_inicial_p2.Value.AddDays(1)
            vSoma_Total = vSoma_Total + vValor

        Loop
        TB.Close()
        Me.dt_data_inicial_p2.Value = vData_Agora
        txt_total_p2.Text = Format(vSoma_Total, "##0.00")

    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        ' Runs only when a company is selected on the menu form; otherwise it shows a notice and
        ' moves focus to that form's company combo.
        If Not frm_menu.TXT_ID_EMPRESA.Text = "" Then
            Call Rotina_Gerar()
        Else
            MsgBox("Informe de qual empresa será gerado a pesquisa.", vbInformation, "Informe.")
            frm_menu.CMB_RAZAO_EMPRESA.Focus()
        End If
    End Sub

    Private Sub txt_vendedor_final_p2_TextChanged(sender As Object, e As EventArgs) Handles txt_vendedor_final_p2.TextChanged

    End Sub

    Private Sub dt_data_inicial_p1_ValueChanged(sender As Object, e As EventArgs) Handles dt_data_inicial_p1.ValueChanged

    End Sub
End Class
