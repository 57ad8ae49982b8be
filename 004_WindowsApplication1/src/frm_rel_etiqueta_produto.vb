' Builds a product label run. It fills the product pickers and a family grid from the database,
' then lets the user gather rows into the filter grid, either by a family and description range or
' one product at a time. It then copies those rows into the etiqueta_produto table, one record per
' label, before showing the chosen label form. All queries go through the shared recordset TB and
' connection Conexao, opened and closed within each method, so the methods reuse one recordset
' variable in turn. The expected order is to fill the grid (F4, bt_gerar or Button2) and then
' generate (Button1 or F5); clearing (F3) also empties the label table.
Imports ADODB
Public Class frm_rel_etiqueta_produto


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Pads the family code with leading zeros so both range bounds have six digits, e.g. "12"
    ''' becomes "000012".
    ''' </summary>
    Private Sub txt_familia_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_familia_inicial.LostFocus
        txt_familia_inicial.Text = txt_familia_inicial.Text.PadLeft(6, "0")
    End Sub

    Private Sub txt_familia_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_familia_final.LostFocus
        txt_familia_final.Text = txt_familia_final.Text.PadLeft(6, "0")
    End Sub

    ''' <summary>
    ''' Function keys mirror the buttons. F4 filters but appends to existing rows, since only
    ''' bt_gerar clears first. F3 clears, and F5 writes label rows without showing any form. F6
    ''' shows the purchase-based label form, and Esc closes.
    ''' </summary>
    Private Sub frm_rel_etiqueta_produto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Call Rotina_Filtrar()
        ElseIf e.KeyCode = Keys.F3 Then
            Call Rotina_Limpar()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Rotina_Gerar_Etiqueta()
        ElseIf e.KeyCode = Keys.F6 Then
            Call Rotina_Gerar_Etiqueta_Pela_Compra()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_rel_etiqueta_produto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and replaced by a Tab keystroke, so it moves focus to the next
        ' control.
        If (e.KeyChar = Convert.ToChar(Keys.Return)) Then
            e.Handled = True
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_etiqueta_produto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Carregar_Produto()
        Call Carregar_Familia()
        dbg_familia.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        dbg_filtragem.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        ' Widths are set by index, so dbg_filtragem needs at least four columns at load; the fifth
        ' (price) keeps its own width.
        dbg_filtragem.Columns(0).Width = 70
        dbg_filtragem.Columns(1).Width = 110
        dbg_filtragem.Columns(2).Width = 360
        dbg_filtragem.Columns(3).Width = 80
    End Sub

    ''' <summary>
    ''' Loads every product description, sorted, into all three product combo boxes; the range
    ''' filter later compares descriptions taken from these lists.
    ''' </summary>
    Private Sub Carregar_Produto()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' RecordCount is filled here because of the client-side cursor set above; an empty table
        ' skips the loop.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_produto_inicial.Items.Add(TB.Fields("descricao").Value)
                cmb_produto_final.Items.Add(TB.Fields("descricao").Value)
                cmb_produto.Items.Add(TB.Fields("descricao").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Column widths are applied before any rows exist because the columns already belong to the
    ''' grid; then the rows are loaded.
    ''' </summary>
    Private Sub Carregar_Familia()
        dbg_familia.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        dbg_familia.Columns(0).Width = 60
        dbg_familia.Columns(1).Width = 180
        Call Carregar_Grid()
    End Sub

    ''' <summary>
    ''' Rebuilds the family grid from scratch, clearing it first so a reload does not duplicate
    ''' rows; column 0 gets the family id and column 1 its description.
    ''' </summary>
    Private Sub Carregar_Grid()
        Dim SRow As DataGridViewRow
        dbg_familia.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from familia", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                SRow = New DataGridViewRow()
                SRow.CreateCells(dbg_familia)
                SRow.Cells(0).Value = (TB.Fields("id_familia").Value)
                SRow.Cells(1).Value = (TB.Fields("descricao_familia").Value)
                dbg_familia.Rows.Add(SRow)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Builds a command whose ? placeholders are filled by the given values, in order. Every value
    ''' is sent as wide-string text: Nothing or DBNull becomes "" and anything else goes through
    ''' CStr, so the database compares them as text.
    ''' </summary>
    Private Function Criar_Comando(ByVal vSql As String, ByVal ParamArray vValores() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = vSql
        For Each vValor As Object In vValores
            Dim vTexto As String
            If vValor Is Nothing OrElse IsDBNull(vValor) Then
                vTexto = ""
            Else
                vTexto = CStr(vValor)
            End If
            ' The parameter size is never below 1, so "" is sent with size 1 while "ABC" gets size
            ' 3.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, vTexto.Length), vTexto))
        Next
        Return cmd
    End Function

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        ' Clears first so a repeated filter replaces the rows instead of appending to them.
        dbg_filtragem.Rows.Clear()
        Call Rotina_Filtrar()
    End Sub

    Private Sub Rotina_Filtrar()
        Dim SRow As DataGridViewRow

        ' Empty family bounds widen to the whole six-digit range, so only the product range limits
        ' the result.
        If txt_familia_inicial.Text = "" Then
            txt_familia_inicial.Text = "000000"
        End If
        If txt_familia_final.Text = "" Then
            txt_familia_final.Text = "999999"
        End If
        ' Both product bounds are required; the initial one is checked first, and focus moves to
        ' whichever is missing.
        If cmb_produto_inicial.Text <> "" Then
            If cmb_produto_final.Text <> "" Then

                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' All four bounds are sent as text, so matching is by character order. For
                ' example, families "000012" to "000020" include codes between them inclusive, and
                ' descricao must fall between the two chosen descriptions.
                TB.Open(Criar_Comando("Select * from produto where familia >= ? and familia <= ? and descricao >= ? and descricao <= ? order by descricao", txt_familia_inicial.Text, txt_familia_final.Text, cmb_produto_inicial.Text, cmb_produto_final.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    TB.MoveFirst()
                    Do While Not TB.EOF
                        SRow = New DataGridViewRow()
                        SRow.CreateCells(dbg_filtragem)
                        SRow.Cells(0).Value = (TB.Fields("id_produto").Value)
                        ' The barcode cell holds the code wrapped in asterisks, e.g. "789" becomes
                        ' "*789*". A null or empty barcode falls back to the product id, so id 42
                        ' gives "*42*".
                        If Not IsDBNull(TB.Fields("codigo_barras").Value) AndAlso TB.Fields("codigo_barras").Value <> "" Then
                            SRow.Cells(1).Value = "*" & TB.Fields("codigo_barras").Value & "*"
                        Else
                            SRow.Cells(1).Value = "*" & TB.Fields("id_produto").Value & "*"
                        End If
                        SRow.Cells(2).Value = (TB.Fields("descricao").Value)
                        ' Each filtered product starts with a quantity of one label.
                        SRow.Cells(3).Value = "1"
                        SRow.Cells(4).Value = (TB.Fields("valor_varejo").Value)

                        dbg_filtragem.Rows.Add(SRow)

                        TB.MoveNext()
                    Loop
                End If
                TB.Close()
            Else
                MsgBox("Informe o produto final.", MsgBoxStyle.Information, "Informação.")
                cmb_produto_final.Focus()
            End If
        Else
            MsgBox("Informe o produto inicial.", MsgBoxStyle.Information, "Informação.")
            cmb_produto_inicial.Focus()
        End If
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Both models write the same label rows first and differ only in which form is shown; with
        ' neither option checked, nothing is written.
        If opt_modelo_01.Checked = True Then
            Call Rotina_Gerar_Etiqueta()
            frm_rel_etiq_prod_6080.Show()
        ElseIf opt_modelo_02.Checked = True Then
            Call Rotina_Gerar_Etiqueta()
            frm_rel_etiq_prod_62582.Show()
        Else
            MsgBox("Escolha um modelo para emissão de etiqueta.", MsgBoxStyle.Information, "Informação.")
        End If
    End Sub

    ''' <summary>
    ''' Replaces the whole etiqueta_produto table with the current grid. It deletes every row, then
    ''' inserts each grid row as many times as its Quantidade cell says, so a quantity of 3 gives
    ''' three identical records and 0 or less gives none.
    ''' </summary>
    Private Sub Rotina_Gerar_Etiqueta()
        Conexao.Execute("delete from etiqueta_produto")
        For I As Integer = 0 To dbg_filtragem.RowCount - 1
            vContador = 1
            vContador1 = dbg_filtragem.Rows(I).Cells("Quantidade").Value
            Do While vContador <= vContador1
                sql = "insert into etiqueta_produto(id_codigo,codigo_barras,descricao,valor_venda) values (?, ?, ?, ?)"
                ' The price's comma is replaced by a dot before it is sent, e.g. "12,50" becomes
                ' "12.50".
                Criar_Comando(sql, dbg_filtragem.Rows(I).Cells("id_codigo").Value, dbg_filtragem.Rows(I).Cells("codigo_barras").Value, dbg_filtragem.Rows(I).Cells("descricao").Value, Replace(dbg_filtragem.Rows(I).Cells("preco").Value, ",", ".")).Execute()
                vContador = vContador + 1
            Loop
        Next
    End Sub

    Private Sub bt_gerar_pela_compra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar_pela_compra.Click
        Rotina_Gerar_Etiqueta_Pela_Compra()
    End Sub

    ''' <summary>
    ''' Purchase-based labels show only the model 01 form and write nothing to the label table here.
    ''' </summary>
    Private Sub Rotina_Gerar_Etiqueta_Pela_Compra()
        If opt_modelo_01.Checked = True Then
            frm_rel_etiq_prod_6080.Show()
        Else
            MsgBox("Escolha um modelo para emissão de etiqueta.", MsgBoxStyle.Information, "Informação.")
        End If
    End Sub

    Private Sub cmb_produto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_produto.LostFocus
        ' Looks up the product with exactly this description and fills the single-entry fields.
        ' These are the id, the barcode wrapped in asterisks, a quantity of "1,00" and the retail
        ' price with two decimals (7.5 shows as 7.50 in the current culture's format). If nothing
        ' matches, the fields stay unchanged.
        If cmb_produto.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from produto where descricao = ?", cmb_produto.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_id_produto.Text = TB.Fields("id_produto").Value
                txt_barras.Text = "*" & TB.Fields("codigo_barras").Value & "*"
                txt_quantidade.Text = "1,00"
                txt_valor.Text = Format(TB.Fields("valor_varejo").Value, "##0.00")
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Adds one manually entered row to the filter grid, in the same column order the filter uses,
    ''' then empties the entry fields for the next product.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim SRow As DataGridViewRow
        SRow = New DataGridViewRow()
        SRow.CreateCells(dbg_filtragem)
        SRow.Cells(0).Value = (txt_id_produto.Text)
        SRow.Cells(1).Value = (txt_barras.Text)
        SRow.Cells(2).Value = (cmb_produto.Text)
        SRow.Cells(3).Value = (txt_quantidade.Text)
        SRow.Cells(4).Value = (txt_valor.Text)
        dbg_filtragem.Rows.Add(SRow)
        cmb_produto.Text = ""
        txt_barras.Text = ""
        txt_quantidade.Text = ""
        txt_valor.Text = ""
        txt_id_produto.Text = ""
    End Sub

    Private Sub txt_valor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor.KeyPress
        Dim keyascii As Short = CShort(Asc(e.KeyChar))
        ' Any character for which SoNumeros returns 0 is discarded instead of typed.
        keyascii = SoNumeros(keyascii)
        If keyascii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_valor_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor.LostFocus
        ' Rewrites the value with two decimals in the current culture's format, e.g. "5" becomes
        ' 5.00. The implicit string-to-Double conversion throws on text it cannot parse, and an
        ' empty box becomes "0,00".
        If txt_valor.Text <> "" Then
            Dim valor As Double
            valor = txt_valor.Text
            txt_valor.Text = valor.ToString("#0.00")
        Else
            txt_valor.Text = "0,00"
        End If
    End Sub

    Private Sub txt_valor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_valor.TextChanged

    End Sub

    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        Call Rotina_Limpar()
    End Sub

    ''' <summary>
    ''' Resets all inputs and both grids, and also deletes every row of etiqueta_produto, so labels
    ''' already written are discarded.
    ''' </summary>
    Private Sub Rotina_Limpar()
        txt_familia_inicial.Text = ""
        txt_familia_final.Text = ""
        cmb_produto_inicial.Text = ""
        cmb_produto_final.Text = ""
        dbg_familia.Rows.Clear()
        cmb_produto.Text = ""
        txt_barras.Text = ""
        txt_quantidade.Text = ""
        txt_valor.Text = ""
        txt_id_produto.Text = ""
        dbg_filtragem.Rows.Clear()
        Conexao.Execute("delete from etiqueta_produto")
    End Sub

End Class
