''' <summary>
''' Records additional costs against an existing sale. The user looks up a sale by number, picks a
''' product by description and enters quantity and unit price. Saving writes the cost line, raises
''' the sale's cost totals, logs a stock movement and lowers the product's stock. The sale number
''' drives the grid: Carregar_Grid lists the cost lines for that number and runs again after each
''' lookup, save, clear and delete. Queries that take values go through Criar_Comando on Conexao,
''' with values bound as text in the order of the '?' marks. The one TB recordset is reassigned by
''' each lookup and closed before the next one opens.
''' </summary>
Public Class frm_cad_custo_adicional_venda
    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' F2 saves, F5 clears the form and Escape closes it, matching the save button, the clear
    ''' button and the exit button.
    ''' </summary>
    Private Sub frm_cad_custo_adicional_venda_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar_Form()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    Private Sub frm_cad_custo_adicional_venda_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and replaced by a Tab, so pressing Enter moves focus to the next
        ' control instead of triggering anything else.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")  ' send focus to next ctrl
        End If
    End Sub

    Private Sub frm_cad_custo_adicional_venda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Clearing runs first so the text boxes hold their "0,00" defaults, and its grid load with
        ' an empty sale number runs before the column widths are set.
        Rotina_Limpar_Form()
        Carregar_Produto()

        dbg_custo_adicional.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow

        ' Seven columns are sized here; their order must match the cells filled in Carregar_Grid
        ' and the indexes read back in the double-click delete handler.
        dbg_custo_adicional.Columns(0).Width = 80
        dbg_custo_adicional.Columns(1).Width = 80
        dbg_custo_adicional.Columns(2).Width = 200
        dbg_custo_adicional.Columns(3).Width = 80
        dbg_custo_adicional.Columns(4).Width = 80
        dbg_custo_adicional.Columns(5).Width = 200
        dbg_custo_adicional.Columns(6).Width = 50

        Carregar_Grid()

    End Sub

    ''' <summary>
    ''' Each value becomes a text input parameter bound to the next '?' in order, so callers must
    ''' pass values in placeholder order. Nothing and DBNull become an empty string. For example,
    ''' ("... where id_venda = ?", "000000123") yields one parameter of size 9.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As Object In valores
            Dim valor_texto As String = ""
            If valor IsNot Nothing AndAlso Not IsDBNull(valor) Then
                valor_texto = CStr(valor)
            End If
            ' The declared size is at least 1, so an empty value still gets a positive size.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, valor_texto.Length), valor_texto))
        Next
        Return cmd
    End Function

    Private Sub Carregar_Produto()

        ' Every product description fills the combo in alphabetical order; cmb_descricao_LostFocus
        ' later matches the chosen text back to a product row.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_descricao.Items.Add(TB.Fields("descricao").Value)
                TB.MoveNext()
            Loop
        End If

        TB.Close()

    End Sub

    Private Sub Rotina_Limpar_Form()
        txt_id_venda.Text = ""
        txt_id_cliente.Text = ""
        txt_razao_cliente.Text = ""
        txt_custo_anterior.Text = "0,00"
        txt_valor_venda.Text = "0,00"
        txt_custo_adicionar.Text = "0,00"
        txt_referente.Text = ""
        txt_id_produto.Text = ""
        cmb_descricao.Text = ""
        txt_valor_unitario.Text = "0,00"
        txt_quantidade.Text = "0,00"
        chk_adicionar_na_venda.Checked = True

        Carregar_Grid()

    End Sub

    ''' <summary>
    ''' The sale number is padded to nine digits before the lookup, so "123" is searched as
    ''' "000000123".
    ''' </summary>
    Private Sub txt_id_venda_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_venda.LostFocus
        If txt_id_venda.Text <> "" Then
            txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0"c)

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from venda_a where id_venda = ?", txt_id_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' From here on, a field assignment that fails is skipped and the following ones
                ' still run, so a sale with a bad or null field still fills the rest.
                On Error Resume Next
                txt_id_cliente.Text = TB.Fields("id_cliente").Value
                txt_razao_cliente.Text = TB.Fields("razao_social").Value
                dt_data_venda.Value = TB.Fields("data_venda").Value
                ' custo_adicional is shown as the sale's current extra cost; saving later adds the
                ' new amount to it in the database.
                txt_custo_anterior.Text = Format(TB.Fields("custo_adicional").Value, "####0.00")
                txt_valor_venda.Text = Format(TB.Fields("total_geral").Value, "####0.00")
            Else
                MsgBox("Venda não encontrada.", MsgBoxStyle.Information, "Erro.")
                txt_id_venda.Text = ""
                txt_id_cliente.Text = ""
                txt_razao_cliente.Text = ""
                txt_custo_anterior.Text = "0,00"
                txt_valor_venda.Text = "0,00"
                txt_id_venda.Focus()
            End If
            ' TB is closed before Carregar_Grid reassigns it for the cost lines.
            TB.Close()

            Carregar_Grid()
        End If

    End Sub

    ''' <summary>
    ''' Lines are filtered by the current sale number text, so an empty box lists only rows whose
    ''' id_venda equals an empty string. Column 6 holds id_interno, the key the delete handler uses.
    ''' </summary>
    Private Sub Carregar_Grid()
        dbg_custo_adicional.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from custo_adicional_venda where id_venda = ?", txt_id_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                Dim row As New DataGridViewRow()
                row.CreateCells(dbg_custo_adicional)

                row.Cells(0).Value = TB.Fields("quantidade").Value
                row.Cells(1).Value = TB.Fields("id_produto").Value
                row.Cells(2).Value = TB.Fields("descricao").Value
                row.Cells(3).Value = Format(TB.Fields("Valor_unitario").Value, "##0.00")
                row.Cells(4).Value = Format(TB.Fields("custo_adicional").Value, "##0.00")
                row.Cells(5).Value = TB.Fields("referente").Value
                row.Cells(6).Value = TB.Fields("id_interno").Value

                dbg_custo_adicional.Rows.Add(row)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

    End Sub

    Private Sub txt_custo_adicionar_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_custo_adicionar.KeyPress
        Dim cc As Short
        cc = Asc(e.KeyChar)
        ' A zero result from SoNumeros discards the keystroke, so the box only accepts the
        ' characters that function lets through.
        cc = SoNumeros(cc)
        If cc = 0 Then
            e.Handled = True
        End If

    End Sub

    Private Sub txt_custo_adicionar_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_custo_adicionar.LostFocus
        If txt_custo_adicionar.Text <> "" Then
            ' The text is parsed with the current culture and written back with two decimals, e.g.
            ' "15" becomes "15,00" when the comma is the decimal separator.
            Dim frete As Double = CDbl(txt_custo_adicionar.Text)
            txt_custo_adicionar.Text = frete.ToString("#0.00")
        Else
            txt_custo_adicionar.Text = "0,00"
        End If

    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()

    End Sub
    ''' <summary>
    ''' The checks run in order and stop at the first failure. A non-empty client id is the sign
    ''' that the sale lookup succeeded.
    ''' </summary>
    Private Sub Rotina_Salvar()

        If txt_id_cliente.Text = "" Then
            MsgBox("Informe uma venda válida.", MsgBoxStyle.Information, "Informação.")
            txt_id_venda.Focus()
            Exit Sub
        End If

        If CDbl(txt_valor_venda.Text) = 0 Then
            MsgBox("Informe um valor válido.", MsgBoxStyle.Information, "Informação.")
            txt_valor_venda.Focus()
            Exit Sub
        End If

        If txt_referente.Text = "" Then
            MsgBox("Informe o motivo.", MsgBoxStyle.Information, "Informação.")
            txt_referente.Focus()
            Exit Sub
        End If

        ' The cost is the product of quantity and unit price, so focus goes to quantity to correct
        ' it.
        If CDbl(txt_custo_adicionar.Text) = 0 Then
            MsgBox("Informe um valor válido.", MsgBoxStyle.Information, "Informação.")
            txt_quantidade.Focus()
            Exit Sub
        End If

        If txt_id_produto.Text = "" Then
            MsgBox("Informe o ID do produto ou a descrição.", MsgBoxStyle.Information, "Informação.")
            txt_id_produto.Focus()
            Exit Sub
        End If

        If cmb_descricao.Text = "" Then
            MsgBox("Informe a descrição do produto.", MsgBoxStyle.Information, "Informação.")
            cmb_descricao.Focus()
            Exit Sub
        End If

        ' The sale's cost is raised in the database by this entry, e.g. 10,00 + 15,00 = 25.00.
        ' Clearing the form after saving forces a fresh lookup,
        ' so the next addition starts from the stored figure.
        vSoma_Total = CDbl(txt_custo_anterior.Text) + CDbl(txt_custo_adicionar.Text)

        sql = "insert into custo_adicional_venda (id_venda,custo_adicional,referente,id_produto,descricao,quantidade,valor_unitario) values (?,?,?, ?,?,?,?)"

        ' The form keeps amounts with a comma decimal separator; each is turned into a dot before
        ' being sent as text to the database.
        Criar_Comando(sql, txt_id_venda.Text, Replace(txt_custo_adicionar.Text, ",", "."), _
            txt_referente.Text, txt_id_produto.Text, _
            cmb_descricao.Text, Replace(txt_quantidade.Text, ",", "."), _
            Replace(txt_valor_unitario.Text, ",", ".")).Execute()

        sql = "update venda_a set custo_adicional = custo_adicional + ? where id_venda = ?"
        ' CDbl turns "15,00" into 15, which converts back to "15" before the replace. The update
        ' adds to the stored figure rather than writing the value shown on screen.
        Criar_Comando(sql, Replace(CDbl(txt_custo_adicionar.Text), ",", "."), txt_id_venda.Text).Execute()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from produto where id_produto = ?", txt_id_produto.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            sql = "insert into kardex (id_produto,descricao,unidade_medida,quantidade,estoque_anterior,estoque_atual,data_movimento,id_documento,tipo_movimento, descricao_movimento,valor) values (?,?,?,?, ?,?, ?,?,'CUSADIC','Cadastro de custo adicional',?)"
            ' Stock before is estoque_a plus estoque_b, and stock after subtracts the quantity.
            ' For example, 10 + 5 = 15 before and 15 - 2 = 13 after. The row is written only when
            ' the product id exists.
            Criar_Comando(sql, txt_id_produto.Text, cmb_descricao.Text, TB.Fields("unidade_medida").Value, Replace(txt_quantidade.Text, ",", "."), Replace((TB.Fields("estoque_a").Value + TB.Fields("estoque_b").Value), ",", "."), Replace(((TB.Fields("estoque_a").Value + TB.Fields("estoque_b").Value) - CDbl(txt_quantidade.Text)), ",", "."), Format(Now, "yyyy/MM/dd"), txt_id_venda.Text, Replace(txt_valor_unitario.Text, ",", ".")).Execute()
        End If
        ' TB must be closed here because Rotina_Limpar_Form calls Carregar_Grid, which reassigns
        ' it.
        TB.Close()

        ' Only estoque_b is lowered, and this runs whether or not the product lookup above found a
        ' row.
        sql = "update produto set estoque_b = estoque_b - ? where id_produto = ?"
        Criar_Comando(sql, Replace(CDbl(txt_quantidade.Text), ",", "."), txt_id_produto.Text).Execute()


        ' valor_custo on the sale grows only when the checkbox is ticked; custo_adicional was
        ' raised above in every case.
        If chk_adicionar_na_venda.Checked = True Then
            sql = "update venda_a set valor_custo = valor_custo + ? where id_venda = ?"
            Criar_Comando(sql, Replace(CDbl(txt_custo_adicionar.Text), ",", "."), txt_id_venda.Text).Execute()
        End If

        ' Clearing also reloads the grid for the now-empty sale number and resets the checkbox to
        ' ticked.
        Rotina_Limpar_Form()
        txt_id_venda.Focus()

    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar_Form()
        txt_id_venda.Focus()
    End Sub

    Private Sub txt_quantidade_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_quantidade.KeyPress
        Dim cc As Short

        cc = Asc(e.KeyChar)
        ' Same character filter as the cost box; a zero from SoNumeros blocks the key.
        cc = SoNumeros(cc)

        If cc = 0 Then
            e.Handled = True
        End If

    End Sub

    Private Sub txt_quantidade_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_quantidade.LostFocus
        If txt_quantidade.Text <> "" Then
            Dim quantidade As Double = CDbl(txt_quantidade.Text)
            txt_quantidade.Text = quantidade.ToString("#0.00")
        Else
            txt_quantidade.Text = "0,00"
        End If

        ' Leaving quantity recomputes the cost so it always reflects the current quantity and unit
        ' price.
        Executar_Calculo()

    End Sub

    Private Sub txt_valor_unitario_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_unitario.KeyPress
        Dim cc As Short

        cc = Asc(e.KeyChar)
        cc = SoNumeros(cc)

        If cc = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_valor_unitario_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor_unitario.LostFocus
        If txt_valor_unitario.Text <> "" Then
            Dim valor_unitario As Double = CDbl(txt_valor_unitario.Text)
            txt_valor_unitario.Text = valor_unitario.ToString("#0.00")
        Else
            txt_valor_unitario.Text = "0,00"
        End If

        ' Leaving unit price recomputes the cost in the same way as leaving quantity does.
        Executar_Calculo()

    End Sub

    ''' <summary>
    ''' The cost is quantity times unit price, e.g. 2,00 × 7,50 = 15,00, and it overwrites anything
    ''' typed in the cost box.
    ''' </summary>
    Private Sub Executar_Calculo()
        txt_custo_adicionar.Text = Format(CDbl(txt_quantidade.Text) * CDbl(txt_valor_unitario.Text), "##0.00")
    End Sub

    Private Sub cmb_descricao_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_descricao.LostFocus
        If cmb_descricao.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The product is matched by exact description, and the first matching row fills the id
            ' and a unit price taken from valor_custo. With no match, the id and price keep their
            ' previous values.
            TB.Open(Criar_Comando("Select * from produto where descricao = ?", cmb_descricao.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_id_produto.Text = TB.Fields("id_produto").Value
                txt_valor_unitario.Text = Format(TB.Fields("valor_custo").Value, "###0.00")
            End If
            TB.Close()
        End If

    End Sub

    Private Sub dbg_custo_adicional_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_custo_adicional.CellContentDoubleClick

        ' The row's internal id (column 6), quantity (0), product id (1) and cost (4) are read
        ' before asking, and each is used to undo the effects of saving.
        vPesquisa0 = dbg_custo_adicional.Item(6, dbg_custo_adicional.CurrentRow.Index).Value
        vQuantidade = CDbl(dbg_custo_adicional.Item(0, dbg_custo_adicional.CurrentRow.Index).Value)
        vPesquisa1 = dbg_custo_adicional.Item(1, dbg_custo_adicional.CurrentRow.Index).Value
        vValor = CDbl(dbg_custo_adicional.Item(4, dbg_custo_adicional.CurrentRow.Index).Value)

        vPesquisa2 = MsgBox("Deseja realmente excluir?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Pergunta")

        If vPesquisa2 = vbYes Then
            ' Only the line chosen by its internal id is removed, even if several lines share the
            ' same product.
            Criar_Comando("delete FROM custo_adicional_venda where id_interno = ?", CInt(vPesquisa0)).Execute()

            sql = "update produto set estoque_b = estoque_b + ? where id_produto = ?"
            ' The quantity goes back into estoque_b, mirroring the decrement made when the line
            ' was saved.
            Criar_Comando(sql, Replace(vQuantidade, ",", "."), vPesquisa1).Execute()

            ' Whether valor_custo is reduced depends on the checkbox as it is now, not as it was
            ' when the line was saved.
            If chk_adicionar_na_venda.Checked = True Then
                sql = "update venda_a set valor_custo = valor_custo - ? where id_venda = ?"
                Criar_Comando(sql, Replace(vValor, ",", "."), txt_id_venda.Text).Execute()
            End If

            ' custo_adicional is always reduced, matching the unconditional increase made when the
            ' line was saved.
            sql = "update venda_a set custo_adicional = custo_adicional - ? where id_venda = ?"
            Criar_Comando(sql, Replace(vValor, ",", "."), txt_id_venda.Text).Execute()

            Carregar_Grid()

        End If

    End Sub

    Private Sub dbg_custo_adicional_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_custo_adicional.CellContentClick

    End Sub

    Private Sub txt_id_venda_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_id_venda.TextChanged

    End Sub
End Class
