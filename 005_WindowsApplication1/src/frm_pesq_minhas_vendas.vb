''' <summary>
''' Lists the current user's sales in a grid, filtered by delivery date, customer name or sale code
''' as chosen in cmb_pesquisar_por. The search button builds one query on venda_a scoped to
''' mod_declara_variavel.vUsuario, then for each sale runs three lookups through the shared TBPesq
''' recordset to fill the invoice, service-order and assembly-team columns, and appends a totals
''' row. The filter panels shown depend on the combo's choice, applied when it loses focus, and
''' double-clicking a row opens that sale in frm_rel_apura_resultado.
''' </summary>
Public Class frm_pesq_minhas_vendas

    Private Sub frm_pesq_minhas_vendas_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        pnl_data.Visible = False
        pnl_outros.Visible = False


    End Sub

    ''' <summary>
    ''' Doubles each backslash and single quote so the value can sit inside a quoted SQL literal,
    ''' e.g. O'Brien becomes O''Brien.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As String) As String

        Return Replace(Replace(valor, "\", "\\"), "'", "''")

    End Function

    Private Sub Button18_Click(sender As System.Object, e As System.EventArgs) Handles Button18.Click

        ' Clearing first means each search replaces the grid rather than adding to earlier
        ' results; an unknown choice still leaves it empty.
        dbg_venda_vendedor.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        If cmb_pesquisar_por.Text = "Data" Then
            ' The dates are written year first, so the quoted text range orders the same way the
            ' dates do.
            TB.Open("Select * from venda_a where id_usuario = '" & Texto_Sql(mod_declara_variavel.vUsuario) & "' and data_venda >= '" & Format(dt_data_inicial.Value, "yyyy/MM/dd") & "' and data_venda <= '" & Format(dt_data_final.Value, "yyyy/MM/dd") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ElseIf cmb_pesquisar_por.Text = "Nome" Then
            TB.Open("Select * from venda_a where id_usuario = '" & Texto_Sql(mod_declara_variavel.vUsuario) & "' and razao_social >= '" & Texto_Sql(txt_Inf_Inicial.Text) & "' and razao_social <= '" & Texto_Sql(txt_Inf_Final.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ElseIf cmb_pesquisar_por.Text = "Código" Then
            ' The range is compared as quoted text, so both bounds are left-padded to nine
            ' characters, e.g. 45 becomes 000000045, and the padded value is written back into the
            ' box the user sees.
            txt_Inf_Inicial.Text = txt_Inf_Inicial.Text.PadLeft(9, "0"c)
            txt_Inf_Final.Text = txt_Inf_Final.Text.PadLeft(9, "0"c)
            TB.Open("Select * from venda_a where id_usuario = '" & Texto_Sql(mod_declara_variavel.vUsuario) & "' and id_venda >= '" & Texto_Sql(txt_Inf_Inicial.Text) & "' and id_venda <= '" & Texto_Sql(txt_Inf_Final.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            Exit Sub
        End If

        Dim total_geral As Double
        Dim total_faturado As Double

        Dim linha As DataGridViewRow
        Dim linha2 As DataGridViewRow

        Dim Texto_Montador As String

        ' ---- BUSCAR FATURAMENTO DE VENDAS INTEIRO DO VENDEDOR
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While TB.EOF = False

                linha2 = New DataGridViewRow

                linha2.CreateCells(dbg_venda_vendedor)
                linha2.Cells(0).Value = TB.Fields("id_venda").Value

                linha2.Cells(1).Value = TB.Fields("nome_usuario").Value

                linha2.Cells(2).Value = TB.Fields("razao_social").Value

                linha2.Cells(3).Value = Format(TB.Fields("data_entrega").Value, "dd/MM/yyyy")
                linha2.Cells(4).Value = Format(TB.Fields("valor_liquido_venda").Value, "Currency")

                ' total_geral and total_faturado sum different fields: the first adds total_geral
                ' and the second valor_liquido_venda, so sales of 100 and 50 net give a faturado
                ' total of 150.
                total_geral = total_geral + TB.Fields("total_geral").Value
                total_faturado = total_faturado + TB.Fields("valor_liquido_venda").Value

                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                TBPesq.Open("Select * from nf_compra_b where id_venda = '" & TB.Fields("id_venda").Value & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If TBPesq.RecordCount > 0 Then

                    ' Image 0 marks a sale that has at least one nf_compra_b row and image 1 one
                    ' that has none; the ordem_servico check below follows the same rule for
                    ' column 6.
                    linha2.Cells(5).Value = ImageList1.Images(0)

                Else

                    linha2.Cells(5).Value = ImageList1.Images(1)

                End If

                TBPesq.Close()

                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                TBPesq.Open("Select * from ordem_servico where id_venda = '" & TB.Fields("id_venda").Value & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                If TBPesq.RecordCount > 0 Then

                    linha2.Cells(6).Value = ImageList1.Images(0)

                Else

                    linha2.Cells(6).Value = ImageList1.Images(1)

                End If

                TBPesq.Close()

                '-----------------------------------------------------
                dbg_venda_vendedor.Rows.Add(linha2)

                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient

                TBPesq.Open("Select * from montagem where id_venda = '" & TB.Fields("id_venda").Value & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                Texto_Montador = ""

                If TBPesq.RecordCount > 0 Then
                    TBPesq.MoveFirst()

                    Do While TBPesq.EOF = False

                        If TBPesq.Fields("id_equipe").Value <> "" Then

                            ' Each non-empty id_equipe is appended with a leading separator, so
                            ' teams A and B give " | A | B" and a sale with no team gets an empty
                            ' cell.
                            Texto_Montador = Texto_Montador & " | " & TBPesq.Fields("id_equipe").Value

                        End If

                        TBPesq.MoveNext()

                    Loop


                End If

                '-----------------------------------------------------
                TBPesq.Close()
                linha2.Cells(7).Value = Texto_Montador


                TB.MoveNext()

            Loop

            linha = New DataGridViewRow

            linha.CreateCells(dbg_venda_vendedor)
            ' The summary row puts the total_geral sum under column 3 and the net sum under column
            ' 4, beside the per-sale net values.
            linha.Cells(2).Value = "VALOR TOTAL"
            linha.Cells(3).Value = Format(total_geral, "Currency")
            linha.Cells(4).Value = Format(total_faturado, "Currency")
            dbg_venda_vendedor.Rows.Add(linha)

        End If

        TB.Close()

        For A As Integer = 0 To dbg_venda_vendedor.RowCount - 1
            ' From here any error raised inside the loop is ignored and the next statement runs,
            ' so styling goes on row by row.
            On Error Resume Next
            If dbg_venda_vendedor.Rows(A).Cells(2).Value = "VALOR TOTAL" Then
                dbg_venda_vendedor.Rows(A).Cells(12).Style.BackColor = Color.Green
                dbg_venda_vendedor.Rows(A).Cells(12).Style.ForeColor = Color.White

            End If

        Next


    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        Me.Close()

    End Sub

    Private Sub dbg_venda_vendedor_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_venda_vendedor.CellContentClick

    End Sub

    Private Sub dbg_venda_vendedor_CellContentDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_venda_vendedor.CellContentDoubleClick

        ' Column 0 holds id_venda; the target form gets the code and runs its search before it is
        ' shown as a child of frm_menu.
        frm_rel_apura_resultado.txt_codigo_venda.Text = CStr(dbg_venda_vendedor.Item(0, dbg_venda_vendedor.CurrentRow.Index).Value)
        frm_rel_apura_resultado.Rotina_Pesquisa()

        frm_rel_apura_resultado.MdiParent = frm_menu
        frm_rel_apura_resultado.Show()

    End Sub

    Private Sub cmb_pesquisar_por_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmb_pesquisar_por.SelectedIndexChanged, ComboBox1.SelectedIndexChanged

    End Sub

    Private Sub cmb_pesquisar_por_LostFocus(sender As Object, e As EventArgs) Handles cmb_pesquisar_por.LostFocus, ComboBox1.LostFocus

        ' Panels switch on losing focus, not on selection change, and ComboBox1 shares this
        ' handler; choosing Nome or Código also empties both range boxes.
        If cmb_pesquisar_por.Text = "Data" Then

            pnl_data.Visible = True
            pnl_outros.Visible = False

        ElseIf cmb_pesquisar_por.Text = "Nome" Then

            pnl_data.Visible = False
            pnl_outros.Visible = True

            Label1.Text = "Nome Inicial"
            Label2.Text = "Nome Final"

            txt_Inf_Inicial.Text = ""
            txt_Inf_Final.Text = ""

        ElseIf cmb_pesquisar_por.Text = "Código" Then

            pnl_data.Visible = False
            pnl_outros.Visible = True

            Label1.Text = "Código Inicial"
            Label2.Text = "Código Final"

            txt_Inf_Inicial.Text = ""
            txt_Inf_Final.Text = ""
        End If

    End Sub

End Class
