''' <summary>
''' Builds a product label list and stores it in the etiqueta_produto table for a label report form.
''' On load, product descriptions fill three combo boxes and families fill dbg_familia. Rows reach
''' dbg_filtragem in two ways: Rotina_Filtrar queries products by family and description range, and
''' Button2 appends one product picked in cmb_produto. Rotina_Gerar_Etiqueta then empties
''' etiqueta_produto and inserts each grid row as many times as its quantity, before a report form
''' is shown. F3 to F6 and Escape trigger the same routines as the buttons, and the shared recordset
''' tb is reopened and closed by each query.
''' </summary>
Public Class frm_rel_etiqueta_produto
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Me.Close()
    End Sub

    Private Sub txt_familia_inicial_LostFocus(sender As Object, e As EventArgs) Handles txt_familia_inicial.LostFocus
        ' Pads the family code with leading zeros to six characters, so "12" becomes "000012";
        ' longer text is left unchanged.
        txt_familia_inicial.Text = txt_familia_inicial.Text.PadLeft(6, "0")
    End Sub

    Private Sub txt_familia_final_LostFocus(sender As Object, e As EventArgs) Handles txt_familia_final.LostFocus
        txt_familia_final.Text = txt_familia_final.Text.PadLeft(6, "0")
    End Sub

    Private Sub frm_rel_etiqueta_produto_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Call Rotina_Filtrar()
        Else
            If e.KeyCode = Keys.F3 Then
                Call Rotina_Limpar()
            Else
                If e.KeyCode = Keys.F5 Then
                    Call Rotina_Gerar_Etiqueta()
                Else
                    If e.KeyCode = Keys.F6 Then
                        Call Rotina_Gerar_Etiqueta_Pela_Compra()
                    Else
                        If e.KeyCode = Keys.Escape Then
                            Me.Close()
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub frm_rel_etiqueta_produto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Turns Enter into Tab, so Enter moves focus to the next control instead of being typed.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_etiqueta_produto_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call Carregar_Produto()
        Call Carregar_Familia()
        dbg_familia.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        dbg_filtragem.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        ' Only the first four columns get fixed widths; the price column keeps its default width.
        dbg_filtragem.Columns(0).Width = 70
        dbg_filtragem.Columns(1).Width = 110
        dbg_filtragem.Columns(2).Width = 360
        dbg_filtragem.Columns(3).Width = 80

    End Sub

    ''' <summary>
    ''' Builds a parameterized command on Conexao with one "?" placeholder per value, in order. Each
    ''' value is turned into a string with "" &amp; v, so Nothing becomes an empty string. It is
    ''' sent as a varchar input whose size is its length, but at least 1 so an empty value still has
    ''' a nonzero size: "000123" gets size 6, "" gets size 1.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        Dim valor As String

        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each v As Object In valores
            valor = "" & v
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        Return cmd
    End Function

    Private Sub Carregar_Produto()
        tb = New ADODB.Recordset
        tb.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        tb.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' RecordCount is usable here because the cursor is client-side; an empty table adds
        ' nothing to the combos.
        If tb.RecordCount > 0 Then
            tb.MoveFirst()
            Do While Not tb.EOF
                cmb_produto_inicial.Items.Add(tb.Fields("descricao").Value)
                cmb_produto_final.Items.Add(tb.Fields("descricao").Value)
                cmb_produto.Items.Add(tb.Fields("descricao").Value)
                tb.MoveNext()
            Loop
        End If
        tb.Close()
    End Sub

    Private Sub Carregar_Familia()
        dbg_familia.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        dbg_familia.Columns(0).Width = 60
        dbg_familia.Columns(1).Width = 180
        Call Carregar_Grid()

    End Sub

    Private Sub Carregar_Grid()
        Dim dr As DataGridViewRow
        ' Clears the grid first so reloading does not duplicate family rows.
        dbg_familia.Rows.Clear()
        tb = New ADODB.Recordset
        tb.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        tb.Open("Select * from familia", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If tb.RecordCount > 0 Then
            tb.MoveFirst()
            Do While Not tb.EOF
                dr = New DataGridViewRow
                dr.CreateCells(dbg_familia)
                dr.Cells(0).Value = tb.Fields("id_familia").Value
                dr.Cells(1).Value = tb.Fields("descricao_familia").Value
                dbg_familia.Rows.Add(dr)
                tb.MoveNext()
            Loop
        End If
        tb.Close()

    End Sub

    Private Sub bt_gerar_Click(sender As Object, e As EventArgs) Handles bt_gerar.Click
        ' Clears the grid before filtering, whereas the F4 key calls Rotina_Filtrar directly and
        ' so appends the results to rows already present.
        dbg_filtragem.Rows.Clear()
        Call Rotina_Filtrar()

    End Sub

    Private Sub Rotina_Filtrar()

        ' Empty family bounds default to the widest six-digit range, so only the product range is
        ' needed.
        If txt_familia_inicial.Text = "" Then txt_familia_inicial.Text = "000000"
        If txt_familia_final.Text = "" Then txt_familia_final.Text = "999999"


        ' Both product bounds are required; a missing one shows a message and moves focus to it
        ' instead of querying.
        If cmb_produto_inicial.Text <> "" Then
            If cmb_produto_final.Text <> "" Then


                tb = New ADODB.Recordset
                tb.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                tb.Open(Criar_Comando("Select * from produto where familia >= ? and familia <= ? and descricao >= ? and descricao <= ? order by descricao", txt_familia_inicial.Text, txt_familia_final.Text, cmb_produto_inicial.Text, cmb_produto_final.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If tb.RecordCount > 0 Then
                    Dim dr As DataGridViewRow
                    tb.MoveFirst()
                    Do While Not tb.EOF
                        dr = New DataGridViewRow
                        dr.CreateCells(dbg_filtragem)
                        dr.Cells(0).Value = tb.Fields("id_produto").Value
                        ' The barcode cell is wrapped in asterisks; when codigo_barras is null or
                        ' empty, the product id is used instead, so id 42 gives "*42*".
                        If Not IsDBNull(tb.Fields("codigo_barras").Value) AndAlso tb.Fields("codigo_barras").Value <> "" Then
                            dr.Cells(1).Value = "*" & tb.Fields("codigo_barras").Value & "*"
                        Else
                            dr.Cells(1).Value = "*" & tb.Fields("id_produto").Value & "*"
                        End If

                        dr.Cells(2).Value = tb.Fields("descricao").Value
                        ' Each filtered product starts with a quantity of one label.
                        dr.Cells(3).Value = "1"
                        dr.Cells(4).Value = tb.Fields("valor_varejo").Value
                        dbg_filtragem.Rows.Add(dr)

                        tb.MoveNext()
                    Loop
                End If
                tb.Close()
            Else
                MsgBox("Informe o produto final.", vbInformation + vbOKOnly, "Informação.")
                cmb_produto_final.Focus()
            End If
        Else
            MsgBox("Informe o produto inicial.", vbInformation + vbOKOnly, "Informação.")
            cmb_produto_inicial.Focus()

        End If

    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click
        ' The label table is refilled from the grid before the chosen model's report form is
        ' shown.
        If opt_modelo_01.Checked = True Then
            Call Rotina_Gerar_Etiqueta()
            frm_rel_etiq_prod_6080.Show()
        Else
            If opt_modelo_02.Checked = True Then
                Call Rotina_Gerar_Etiqueta()
                frm_rel_etiq_prod_62582.Show()
            Else
                MsgBox("Escolha um modelo para emissão de etiqueta.", vbInformation + vbOKOnly, "Informação.")
            End If
        End If

    End Sub

    Private Sub Rotina_Gerar_Etiqueta()
        Dim i As Integer

        ' Empties the whole table first, so it holds only the rows now in the grid.
        Call Conexao.Execute("delete from etiqueta_produto")
        For i = 0 To dbg_filtragem.RowCount - 1
            vContador = 1
            ' The row's Quantidade cell sets how many copies are inserted: a quantity of 3 runs
            ' the loop for vContador 1, 2 and 3, inserting the row three times.
            vContador1 = dbg_filtragem.Rows(i).Cells("Quantidade").Value
            Do Until vContador > vContador1
                sql = "insert into etiqueta_produto(id_codigo,codigo_barras,descricao,valor_venda) values (?, ?, ?, ?)"
                ' Commas in the price become dots before insertion, so "12,50" is stored as
                ' "12.50".
                Call Criar_Comando(sql, dbg_filtragem.Rows(i).Cells("id_codigo").Value, dbg_filtragem.Rows(i).Cells("codigo_barras").Value, dbg_filtragem.Rows(i).Cells("descricao").Value, Replace(dbg_filtragem.Rows(i).Cells("preco").Value, ",", ".")).Execute()
                vContador = vContador + 1
            Loop
        Next

    End Sub

    Private Sub bt_gerar_pela_compra_Click(sender As Object, e As EventArgs) Handles bt_gerar_pela_compra.Click
        Call Rotina_Gerar_Etiqueta_Pela_Compra()

    End Sub

    Private Sub Rotina_Gerar_Etiqueta_Pela_Compra()

        ' Only model 01 is handled here, and etiqueta_produto is not refilled, so the form is
        ' shown with whatever the table already holds.
        If opt_modelo_01.Checked = True Then
            frm_rel_etiq_prod_6080.Show()
        Else
            MsgBox("Escolha um modelo para emissão de etiqueta.", vbInformation + vbOKOnly, "Informação.")
        End If

    End Sub

    Private Sub cmb_produto_LostFocus(sender As Object, e As EventArgs) Handles cmb_produto.LostFocus
        ' Looks up the product by exact description. When nothing matches, the id, barcode,
        ' quantity and price fields keep their previous values.
        If cmb_produto.Text <> "" Then
            tb = New ADODB.Recordset
            tb.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            tb.Open(Criar_Comando("Select * from produto where descricao = ?", cmb_produto.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If tb.RecordCount > 0 Then
                txt_id_produto.Text = tb.Fields("id_produto").Value
                txt_barras.Text = "*" & tb.Fields("codigo_barras").Value & "*"
                ' Quantity defaults to one, written with a comma decimal separator.
                txt_quantidade.Text = "1,00"
                txt_valor.Text = Format(tb.Fields("valor_varejo").Value, "##0.00")
            End If
            tb.Close()
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim dr As DataGridViewRow

        ' Appends the manually chosen product as a grid row, using the same column order as
        ' Rotina_Filtrar.
        dr = New DataGridViewRow
        dr.CreateCells(dbg_filtragem)
        dr.Cells(0).Value = txt_id_produto.Text
        dr.Cells(1).Value = txt_barras.Text
        dr.Cells(2).Value = cmb_produto.Text
        dr.Cells(3).Value = txt_quantidade.Text
        dr.Cells(4).Value = txt_valor.Text
        dbg_filtragem.Rows.Add(dr)

        ' Clears the entry fields so the next product can be picked.
        cmb_produto.Text = ""
        txt_barras.Text = ""
        txt_quantidade.Text = ""
        txt_valor.Text = ""
        txt_id_produto.Text = ""

    End Sub

    Private Sub txt_valor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor.KeyPress
        Dim c As Short

        c = CShort(Asc(e.KeyChar))
        ' SoNumeros decides whether the key is accepted; a return of 0 discards the keystroke.
        c = SoNumeros(c)
        If c = 0 Then
            e.Handled = True
        End If

    End Sub

    Private Sub txt_valor_LostFocus(sender As Object, e As EventArgs) Handles txt_valor.LostFocus
        Dim valor As Double

        If txt_valor.Text <> "" Then
            ' The text is converted to Double by implicit conversion and rewritten with two
            ' decimals. An empty box is set to "0,00" instead.
            valor = txt_valor.Text
            txt_valor.Text = valor.ToString("#0.00")
        Else
            txt_valor.Text = "0,00"
        End If

    End Sub

    Private Sub txt_valor_TextChanged(sender As Object, e As EventArgs) Handles txt_valor.TextChanged

    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        Call Rotina_Limpar()

    End Sub

    Private Sub Rotina_Limpar()

        txt_familia_inicial.Text = ""
        txt_familia_final.Text = ""
        cmb_produto_inicial.Text = ""
        cmb_produto_final.Text = ""
        ' Also empties the family grid, which is filled only on load, and deletes every row of
        ' etiqueta_produto.
        dbg_familia.Rows.Clear()
        cmb_produto.Text = ""
        txt_barras.Text = ""
        txt_quantidade.Text = ""
        txt_valor.Text = ""
        txt_id_produto.Text = ""
        dbg_filtragem.Rows.Clear()
        Call Conexao.Execute("delete from etiqueta_produto")

    End Sub

End Class
