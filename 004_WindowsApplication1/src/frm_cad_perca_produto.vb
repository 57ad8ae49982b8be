' A data-entry form records a product loss (perca) and logs it as a stock movement. Lookups on
' leaving the sale, product and user fields fill in the related ids, and the product and user
' lists are loaded once when the form opens. Saving checks the required fields, inserts a
' perca_produto row, then reads the product again to write a kardex entry with stock before and
' after the loss. Every query goes through Criar_Comando and reuses the module-level TB recordset,
' which each method opens and closes itself.
Imports ADODB

Public Class frm_cad_perca_produto
    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub

    ''' <summary>
    ''' Resets every field to its blank state and puts the cursor back on the sale id. Quantity goes
    ''' back to "0,00", not empty, so the save check sees zero.
    ''' </summary>
    Private Sub Rotina_Limpar()
        txt_id_venda.Text = ""
        lbl_cliente.Text = ""
        txt_id_produto.Text = ""
        cmb_produto.Text = ""
        txt_quantidade.Text = "0,00"
        txt_motivo.Text = ""
        txt_usuario.Text = ""
        cmb_usuario.Text = ""

        txt_id_venda.Focus()
    End Sub

    ''' <summary>
    ''' Builds a parameterized ADODB command on the shared connection. Each value becomes a
    ''' positional varchar input, in the order of the ? marks in the SQL text. Nothing is turned
    ''' into a string at Nothing or DBNull by the "" &amp; Valor concatenation. The size is at least
    ''' 1, so an empty string still gets a parameter of size 1.
    ''' </summary>
    Private Function Criar_Comando(ByVal Texto_Sql As String, ByVal ParamArray Valores() As Object) As Command
        Dim Comando As New Command
        Comando.ActiveConnection = Conexao
        Comando.CommandText = Texto_Sql
        For Each Valor As Object In Valores
            Dim Texto As String = CStr("" & Valor)
            Comando.Parameters.Append(Comando.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(Texto)), Texto))
        Next
        Return Comando
    End Function

    Private Sub txt_id_venda_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_venda.LostFocus
        If txt_id_venda.Text <> "" Then
            ' Zero-pads the sale id to nine characters before the lookup, so typing "123" searches
            ' for "000000123".
            txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0"c)
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from venda_a where id_venda = ?", txt_id_venda.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()

                lbl_cliente.Text = TB.Fields("id_cliente").Value & " - " & TB.Fields("razao_social").Value
            Else
                MsgBox("Registro não encontrado.", vbInformation, "Informação.")
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts: F2 saves, F4 opens the search form inside the menu's MDI parent, F5
    ''' clears, and Esc closes.
    ''' </summary>
    Private Sub frm_cad_perca_produto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F4 Then
            frm_pesq_perca_produto.MdiParent = frm_menu
            frm_pesq_perca_produto.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_perca_produto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and turned into a Tab, so pressing Enter moves to the next field.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Clearing comes first, then the product and user combos are filled. The form does not empty
    ''' either combo first, so loading again would add duplicate items.
    ''' </summary>
    Private Sub frm_cad_perca_produto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Rotina_Limpar()
        Carregar_Produto()
        Carregar_Usuario()
    End Sub

    Private Sub Carregar_Produto()
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from produto order by descricao", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While Not TB.EOF
                cmb_produto.Items.Add(TB.Fields("descricao").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub cmb_produto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_produto.LostFocus
        ' Maps the chosen description back to its id by exact match. An unknown description sets
        ' the id to "000000" instead of empty, so the save check for an empty product passes. The
        ' later product read then finds no row, and the kardex entry is skipped.
        If cmb_produto.Text <> "" Then
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from produto where descricao = ?", cmb_produto.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                txt_id_produto.Text = TB.Fields("id_produto").Value
            Else
                MsgBox("Produto não cadastrado.", vbInformation, "Informação.")
                txt_id_produto.Text = "000000"
            End If
            TB.Close()
        End If
    End Sub

    Private Sub txt_quantidade_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_quantidade.KeyPress
        Dim Tecla As Short = CShort(Asc(e.KeyChar))
        Tecla = SoNumeros(Tecla)
        ' SoNumeros returning 0 marks the key as rejected, so the character never reaches the box.
        If Tecla = 0 Then e.Handled = True
    End Sub

    Private Sub txt_quantidade_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_quantidade.LostFocus
        If txt_quantidade.Text <> "" Then
            ' Normalizes to two decimals. Typing 2,5 where the decimal separator is a comma gives
            ' "2,50". An empty box falls back to "0,00".
            Dim Valor As Double = CDbl(txt_quantidade.Text)
            txt_quantidade.Text = Valor.ToString("#0.00")
        Else
            txt_quantidade.Text = "0,00"
        End If
    End Sub

    Private Sub Carregar_Usuario()
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_usuario.Items.Add(TB.Fields("nome").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub cmb_usuario_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_usuario.LostFocus
        If cmb_usuario.Text <> "" Then
            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from usuario where nome = ?", cmb_usuario.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                ' Only a name that matches exactly fills the id. Rotina_Salvar requires
                ' txt_usuario, so a user must be picked from the list, not just typed.
                txt_usuario.Text = TB.Fields("id_usuario").Value
            Else
                ' An unmatched name clears txt_usuario.
                txt_usuario.Text = ""
            End If
            TB.Close()
        End If
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub

    Private Sub Rotina_Salvar()
        ' Checks run in a fixed order and only the first failure is reported. The quantity check
        ' uses OrElse so CDbl is never run on an empty string.
        If txt_id_produto.Text = "" Then
            MsgBox("Informe o produto.", vbInformation, "Informação")
        ElseIf txt_quantidade.Text = "" OrElse CDbl(txt_quantidade.Text) = 0 Then
            MsgBox("Informa a quantidade perdida.", vbInformation, "Informação.")
            txt_quantidade.Focus()
        ElseIf txt_motivo.Text = "" Then
            MsgBox("Informe o motivo da perca do produto.", vbInformation, "Informação.")
            txt_motivo.Focus()
        ElseIf txt_usuario.Text = "" Then
            MsgBox("Informe o usuário.", vbInformation, "Informação.")
            cmb_usuario.Focus()
        Else
            sql = "insert into perca_produto (data_lancamento,id_produto,descricao_produto,quantidade,id_usuario,motivo,id_venda) values" & _
            " (?, ?, ?, ?, ?, ?, ?)"
            ' Decimal commas are turned into dots before binding, so a quantity of "3,50" is sent
            ' as "3.50".
            Criar_Comando(sql, Format(Now, "yyyy-MM-dd"), txt_id_produto.Text, cmb_produto.Text, Replace(txt_quantidade.Text, ",", "."), txt_usuario.Text, txt_motivo.Text, txt_id_venda.Text).Execute()

            TB = New Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            ' The product is read again after the loss insert to get its unit, cost and current
            ' stock for the kardex row.
            TB.Open(Criar_Comando("Select * from produto where id_produto = ?", txt_id_produto.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                sql = "insert into kardex (id_produto,descricao,unidade_medida,quantidade,estoque_anterior,estoque_atual,data_movimento,id_documento,tipo_movimento, descricao_movimento,valor) " & _
                "values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
                ' The previous stock is estoque_a plus estoque_b, and the current stock is that
                ' total minus the quantity lost. For example, with 10 and 5 in stock and a loss of
                ' 3,00, the row records 15 before and 12 after. The document id is the sale id,
                ' and the movement type is "PERCPROD". The product's stock columns are not updated
                ' here.
                Criar_Comando(sql, txt_id_produto.Text, cmb_produto.Text, TB.Fields("unidade_medida").Value, Replace(txt_quantidade.Text, ",", "."), _
                Replace(TB.Fields("estoque_a").Value + TB.Fields("estoque_b").Value, ",", "."), Replace(TB.Fields("estoque_a").Value + TB.Fields("estoque_b").Value - CDbl(txt_quantidade.Text), ",", "."), _
                Format(Now, "yyyy/MM/dd"), txt_id_venda.Text, "PERCPROD", "Cadastro de perca de produto", Replace(TB.Fields("valor_custo").Value, ",", ".")).Execute()
            End If
            TB.Close()

            ' The form is cleared only after both inserts, whether or not the kardex entry was
            ' written.
            Rotina_Limpar()
        End If
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        frm_pesq_perca_produto.MdiParent = frm_menu
        frm_pesq_perca_produto.Show()

    End Sub

    ''' <summary>
    ''' Does nothing; quantity input is handled by the KeyPress and LostFocus handlers.
    ''' </summary>
    Private Sub txt_quantidade_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_quantidade.TextChanged

    End Sub

    Private Sub txt_id_venda_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_id_venda.TextChanged

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
End Class
