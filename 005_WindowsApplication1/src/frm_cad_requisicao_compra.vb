''' <summary>
''' Form for creating, loading, editing and deleting purchase requisitions. Each requisition is
''' stored as a header row in requisicao_compra_a and item rows in requisicao_compra_b, keyed by a
''' six-digit cod_requisicao. On load it fills the product, user and supplier combos. Leaving a name
''' combo resolves its id through an exact-name query, and leaving the sale or requisition code box
''' pulls the related records into the fields and grids. Queries that take form values go through
''' Comando_Sql as positional parameters on Conexao. The recordset variables TB, TBPesq and TBPesq1
''' are shared, so a routine closes one before reusing it and uses a different one for a nested
''' lookup.
''' </summary>
Public Class frm_cad_requisicao_compra

    ''' <summary>
    ''' Function-key shortcuts mirror the buttons: F2 save, F3 delete, F4 search, F5 clear, Esc
    ''' close. A form-level key handler sees keys typed into child controls only when the form's
    ''' KeyPreview is enabled.
    ''' </summary>
    Private Sub frm_cad_requisicao_compra_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Call Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then
            ' ShowDialog blocks this form until the search window closes.
            frm_pesq_requisicao_compra.ShowDialog()
        ElseIf e.KeyCode = Keys.F5 Then
            Call Limpar_Formulario_Requisicao()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Builds a command whose '?' placeholders are filled in order from valores, so the argument
    ''' order must match the placeholder order in texto_sql. Each value is turned into text and
    ''' bound as an input varchar. A null reference becomes an empty string.
    ''' </summary>
    Private Function Comando_Sql(ByVal texto_sql As String, ByVal ParamArray valores() As Object) As ADODB.Command

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto_sql
        For Each valor As Object In valores
            Dim texto As String = Convert.ToString(valor)
            ' The declared size is the text length with a floor of 1: "Não" gets size 3, and an
            ' empty value gets size 1 rather than 0.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, texto.Length), texto))
        Next
        Return cmd

    End Function

    ''' <summary>
    ''' Does nothing when no requisition code is loaded. Otherwise it removes the item rows, then
    ''' the header row, for that code, and resets the form.
    ''' </summary>
    Private Sub Rotina_Excluir()

        If txt_cod_requisicao.Text <> "" Then
            Comando_Sql("delete from requisicao_compra_b where cod_requisicao = ?", txt_cod_requisicao.Text).Execute()
            Comando_Sql("delete from requisicao_compra_a where cod_requisicao = ?", txt_cod_requisicao.Text).Execute()
            Call Limpar_Formulario_Requisicao()
            txt_cod_requisicao.Focus()
        End If
        
    End Sub

    ''' <summary>
    ''' Turns Enter into Tab so Enter moves focus to the next control. Marking the key handled stops
    ''' the Enter character from reaching the focused control.
    ''' </summary>
    Private Sub frm_cad_requisicao_compra_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub txt_id_usuario_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_usuario.LostFocus
    End Sub

    ''' <summary>
    ''' Resolves the typed user name to its id by exact match. If no user matches, txt_id_usuario
    ''' keeps whatever it held before. An empty name only shows a prompt.
    ''' </summary>
    Private Sub Consultar_Usuario()

        If txt_nome_usuario.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando_Sql("Select * from usuario where nome = ?", txt_nome_usuario.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()

                txt_id_usuario.Text = TB.Fields("id_usuario").Value
            End If
            TB.Close()
        Else
            MsgBox("Informe o nome do usuário", MsgBoxStyle.Information, "Informação")
        End If

    End Sub

    ''' <summary>
    ''' Stores this form's name in the shared vNome_Formulario before opening the sales search as an
    ''' MDI child of frm_menu.
    ''' </summary>
    Private Sub bt_pesq_venda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesq_venda.Click
        vNome_Formulario = "frm_cad_requisicao_compra"
        frm_cad_vendas_pesq.MdiParent = frm_menu
        frm_cad_vendas_pesq.Show()
    End Sub

    Private Sub txt_id_venda_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_venda.LostFocus
        Call Consultar_Venda()
    End Sub

    ''' <summary>
    ''' Pads the sale id to nine digits, so "123" becomes "000000123", before looking it up. The
    ''' ambientes grid is cleared here because Atualizar_Form_Requisicao only appends rows.
    ''' </summary>
    Private Sub Consultar_Venda()

        If txt_id_venda.Text <> "" Then
            txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0")
            dbg_ambientes.Rows.Clear()
            Call Atualizar_Form_Requisicao()
        End If

    End Sub

    ''' <summary>
    ''' Loads the sale header from venda_a to fill the client name. It then appends every venda_b
    ''' row of that sale to dbg_ambientes as internal id, product description and complement. If the
    ''' sale is not found, it only shows a message and the grid stays empty.
    ''' </summary>
    Public Sub Atualizar_Form_Requisicao()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Comando_Sql("Select * from venda_a where id_venda = ?", txt_id_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            txt_nome_cliente.Text = TB.Fields("razao_social").Value

            ' TBPesq is used for the items because TB still holds the open sale header until the
            ' end of this routine.
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPesq.Open(Comando_Sql("Select * from venda_b where id_venda = ?", txt_id_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then

                Dim Row_Amb As DataGridViewRow
                Do While Not TBPesq.EOF
                    Row_Amb = New DataGridViewRow
                    Row_Amb.CreateCells(dbg_ambientes)

                    Row_Amb.Cells(0).Value = TBPesq.Fields("id_interno").Value
                    Row_Amb.Cells(1).Value = TBPesq.Fields("descricao_produto").Value
                    Row_Amb.Cells(2).Value = TBPesq.Fields("complemento").Value
                    dbg_ambientes.Rows.Add(Row_Amb)

                    TBPesq.MoveNext()
                Loop

            End If
            TBPesq.Close()

        Else
            MsgBox("Venda não encontrada.", MsgBoxStyle.Information, "Informação.")
        End If
        TB.Close()

    End Sub

    ''' <summary>
    ''' Fills the three lookup combos. Each loader reuses TB and closes it before the next one opens
    ''' it.
    ''' </summary>
    Private Sub frm_cad_requisicao_compra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call Carregar_Grid_Produto()
        Call Carregar_Usuario()

        Call Carregar_Fornecedor()

    End Sub

    ''' <summary>
    ''' Adds only suppliers with a non-empty trade name, sorted by that name. The
    ''' cmb_nome_fornecedor_LostFocus lookup matches against that same name.
    ''' </summary>
    Private Sub Carregar_Fornecedor()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from fornecedor where nome_fantasia <> '' order by nome_fantasia", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_nome_fornecedor.Items.Add(TB.Fields("nome_fantasia").Value)

                TB.MoveNext()
            Loop

        End If
        TB.Close()

    End Sub

    ''' <summary>
    ''' Only users marked 'Sim' as active are offered. The same sorted list feeds both the requester
    ''' combo and the causador combo.
    ''' </summary>
    Private Sub Carregar_Usuario()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario where funcionario_ativo = 'Sim' order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                txt_nome_usuario.Items.Add(TB.Fields("nome").Value)
                cmb_causador.Items.Add(TB.Fields("nome").Value)

                TB.MoveNext()
            Loop

        End If
        TB.Close()

    End Sub

    ''' <summary>
    ''' Fills the product name combo with every product description in alphabetical order.
    ''' </summary>
    Private Sub Carregar_Grid_Produto()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_nome_produto.Items.Add(TB.Fields("descricao").Value)

                TB.MoveNext()
            Loop

        End If
        TB.Close()

    End Sub

    ''' <summary>
    ''' Finds the product by exact description. The id from the matching row goes into
    ''' txt_id_produto, and "000000" is written when nothing matches, including an empty
    ''' description.
    ''' </summary>
    Private Sub cmb_nome_produto_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_nome_produto.LostFocus

        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open(Comando_Sql("Select * from produto where descricao = ?", cmb_nome_produto.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then

            txt_id_produto.Text = TBPesq.Fields("id_produto").Value

        Else
            txt_id_produto.Text = "000000"
        End If
        TBPesq.Close()

    End Sub

    ''' <summary>
    ''' A zero returned by SoNumeros marks the key as rejected, and setting Handled keeps it out of
    ''' the box.
    ''' </summary>
    Private Sub txt_quantidade_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_quantidade.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Normalises the quantity to two decimals using the current culture, so under a comma-decimal
    ''' culture "12,5" becomes "12,50". Blank becomes "0,00", the same default the product fields
    ''' are reset to.
    ''' </summary>
    Private Sub txt_quantidade_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_quantidade.LostFocus

        If txt_quantidade.Text <> "" Then

            Dim Quant_CDbl As Double = CDbl(txt_quantidade.Text)
            txt_quantidade.Text = Quant_CDbl.ToString("#0.00")
        Else
            txt_quantidade.Text = "0,00"

        End If

    End Sub

    ''' <summary>
    ''' Appends the product entry fields to dbg_produto as product id, description, quantity text
    ''' and ambiente id, with no validation, then clears the entry fields for the next item. A blank
    ''' sale id is set to the same default that Rotina_Salvar uses.
    ''' </summary>
    Private Sub bt_adiciona_item_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_adiciona_item.Click

        If txt_id_venda.Text = "" Then
            txt_id_venda.Text = "00000000"
        End If
        Dim Row_req_b As DataGridViewRow
        Row_req_b = New DataGridViewRow
        Row_req_b.CreateCells(dbg_produto)
        Row_req_b.Cells(0).Value = txt_id_produto.Text
        Row_req_b.Cells(1).Value = cmb_nome_produto.Text
        Row_req_b.Cells(2).Value = txt_quantidade.Text
        Row_req_b.Cells(3).Value = txt_id_ambiente.Text
        dbg_produto.Rows.Add(Row_req_b)

        Call Limpar_Formulario_Produtos()
        cmb_nome_produto.Focus()

    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Call Rotina_Salvar()
    End Sub

    ''' <summary>
    ''' Saves the form. If the code box is blank it inserts a new header with the next code,
    ''' otherwise it updates the header with that code. It then deletes all stored items for the
    ''' code and inserts one row per grid line, so the grid always becomes the full item list. On
    ''' success it opens the requisition report and clears the form. GoTo Finaliza is the early
    ''' exit.
    ''' </summary>
    Private Sub Rotina_Salvar()

        If txt_nome_usuario.Text = "" Then
            MsgBox("Informe seu código de usuario.", MsgBoxStyle.Information, "Erro.")
            txt_nome_usuario.Focus()
            GoTo Finaliza
        End If

        If txt_id_venda.Text = "" Then
            txt_id_venda.Text = "00000000"
        End If

        ' A blank code means a new requisition: the next code is the highest stored code plus one.
        ' For example, a last code of "000041" gives "000042", and an empty table gives "000001".
        If txt_cod_requisicao.Text = "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Codes are zero-padded to six digits, so the last row in this ordering is also the
            ' numerically highest code.
            TB.Open("select * from requisicao_compra_a order by cod_requisicao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveLast()
                txt_cod_requisicao.Text = Format(CInt(TB.Fields("cod_requisicao").Value) + 1, "000000")
            Else
                txt_cod_requisicao.Text = "000001"
            End If
            TB.Close()

            ' New headers start with produto_comprado set to "Não", and dates are sent as
            ' "yyyy/MM/dd" text.
            sql = "insert into requisicao_compra_a (cod_requisicao,data_emissao,data_maxima,id_venda,id_usuario,nome,produto_comprado,id_causador,nome_causador, id_fornecedor,nome_fornecedor) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
            Comando_Sql(sql, _
                txt_cod_requisicao.Text, _
                Format(dt_data_emissao.Value, "yyyy/MM/dd"), _
                Format(dt_data_maxima.Value, "yyyy/MM/dd"), _
                txt_id_venda.Text, _
                txt_id_usuario.Text, _
                txt_nome_cliente.Text, _
                "Não", _
                txt_causador.Text, _
                cmb_causador.Text, _
                txt_id_fornecedor.Text, _
                cmb_nome_fornecedor.Text).Execute()

        Else
            ' The update leaves data_emissao and the code itself unchanged. Every other header
            ' column is rewritten from the form, and produto_comprado is set back to "Não".
            Comando_Sql("update requisicao_compra_a set data_maxima = ?, id_venda = ?, id_usuario = ?, nome = ?, produto_comprado = ?, id_causador = ?, nome_causador = ?, id_fornecedor = ?, nome_fornecedor = ? where cod_requisicao = ?", _
               Format(dt_data_maxima.Value, "yyyy/MM/dd"), _
               txt_id_venda.Text, _
               txt_id_usuario.Text, _
               txt_nome_cliente.Text, _
               "Não", _
               txt_causador.Text, _
               cmb_causador.Text, _
               txt_id_fornecedor.Text, _
               cmb_nome_fornecedor.Text, _
               txt_cod_requisicao.Text).Execute()
        End If

        ' Old items are removed first so the inserts below cannot duplicate rows left from an
        ' earlier save.
        Comando_Sql("delete from requisicao_compra_b where cod_requisicao = ?", txt_cod_requisicao.Text).Execute()

        Dim falha_item As Boolean = False
        For lin As Integer = 0 To dbg_produto.RowCount - 1
            ' With Resume Next in effect, a failing insert does not stop the loop. Err is checked
            ' after each row, the failure is remembered, and Err is cleared so the next row starts
            ' fresh.
            On Error Resume Next
            ' The grid's empty placeholder row for new input is not saved.
            If dbg_produto.Rows.Item(lin).IsNewRow Then Continue For
            sql = "insert into requisicao_compra_b (cod_requisicao,id_produto,descricao,quantidade,id_venda,id_ambiente,produto_comprado,id_causador,nome_causador, id_fornecedor,nome_fornecedor) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"

            Comando_Sql(sql, _
                  txt_cod_requisicao.Text, _
                  dbg_produto.Rows.Item(lin).Cells(0).Value, _
                  dbg_produto.Rows.Item(lin).Cells(1).Value, _
                  Replace(dbg_produto.Rows.Item(lin).Cells(2).Value, ",", "."), _
                  txt_id_venda.Text, _
                  dbg_produto.Rows.Item(lin).Cells(3).Value, _
                  "Não", _
                  txt_causador.Text, _
                  cmb_causador.Text, _
                  txt_id_fornecedor.Text, _
                  cmb_nome_fornecedor.Text).Execute()
            If Err.Number <> 0 Then
                falha_item = True
                Err.Clear()
            End If
        Next

        ' If any item failed, the form keeps its contents and no report opens, so the user can
        ' retry the save.
        If falha_item Then
            MsgBox("Erro ao gravar os itens da requisição.", MsgBoxStyle.Critical, "Erro.")
            GoTo Finaliza
        End If

        ' The report is opened before the form is cleared, so the requisition code is still in the
        ' box while the report loads.
        frm_rel_requisicao_compra_mostra.MdiParent = frm_menu
        frm_rel_requisicao_compra_mostra.Show()

        Call Limpar_Formulario_Requisicao()

Finaliza:
    End Sub

    ''' <summary>
    ''' Resets the header fields, both grids and the product entry fields. The two date pickers and
    ''' the purchase status boxes keep their values.
    ''' </summary>
    Private Sub Limpar_Formulario_Requisicao()

        txt_cod_requisicao.Text = ""
        txt_id_usuario.Text = ""
        txt_nome_usuario.Text = ""
        txt_causador.Text = ""
        cmb_causador.Text = ""
        txt_id_venda.Text = ""
        txt_nome_cliente.Text = ""
        txt_id_fornecedor.Text = ""
        cmb_nome_fornecedor.Text = ""
        dbg_ambientes.Rows.Clear()

        Call Limpar_Formulario_Produtos()
        dbg_produto.Rows.Clear()

    End Sub

    Private Sub Limpar_Formulario_Produtos()

        txt_id_produto.Text = ""
        cmb_nome_produto.Text = ""
        txt_quantidade.Text = "0,00"
        txt_id_ambiente.Text = ""

    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        frm_pesq_requisicao_compra.ShowDialog()
    End Sub

    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        Call Rotina_Excluir()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Call Limpar_Formulario_Requisicao()
    End Sub

    ''' <summary>
    ''' Leaving the code box loads that requisition. A blank box is skipped so that new requisitions
    ''' can be typed from scratch.
    ''' </summary>
    Private Sub txt_cod_requisicao_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_cod_requisicao.LostFocus
        If txt_cod_requisicao.Text = "" Then
            Exit Sub
        End If
        Call Consultar_Requisição()
    End Sub

    ''' <summary>
    ''' Pads the code to six digits ("42" becomes "000042") and loads the header into the form. It
    ''' then refreshes the sale data and the user id through Consultar_Venda and Consultar_Usuario
    ''' and rebuilds dbg_produto from the stored items. If no header matches, the header fields keep
    ''' their previous values and the item grid ends up empty.
    ''' </summary>
    Public Sub Consultar_Requisição()

        txt_cod_requisicao.Text = txt_cod_requisicao.Text.PadLeft(6, "0")

        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open(Comando_Sql("Select * from requisicao_compra_a where cod_requisicao = ?", txt_cod_requisicao.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            ' From here on, a field that cannot be assigned, for example a null value into a text
            ' box, is skipped and the remaining fields are still loaded.
            On Error Resume Next
            dt_data_emissao.Value = TBPesq.Fields("data_emissao").Value
            dt_data_maxima.Value = TBPesq.Fields("data_maxima").Value
            txt_id_venda.Text = TBPesq.Fields("id_venda").Value
            txt_id_usuario.Text = TBPesq.Fields("id_usuario").Value
            ' The user's name comes from the user record, so the name lookup below keeps this id.
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' TB is used here because TBPesq still holds the open header row, whose remaining
            ' fields are read after this lookup.
            TB.Open(Comando_Sql("Select * from usuario where id_usuario = ?", txt_id_usuario.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' If() evaluates lazily, so the name field is read only when a user row exists. The &
            ' "" turns a null name into an empty string.
            txt_nome_usuario.Text = If(TB.RecordCount > 0, TB.Fields("nome").Value & "", "")
            TB.Close()

            txt_causador.Text = TBPesq.Fields("id_causador").Value
            cmb_causador.Text = TBPesq.Fields("nome_causador").Value

            txt_nome_cliente.Text = TBPesq.Fields("nome").Value
            txt_produto_comprado.Text = TBPesq.Fields("produto_comprado").Value
            txt_data_compra.Text = TBPesq.Fields("data_compra").Value
            txt_comprado_por.Text = TBPesq.Fields("comprado_por").Value

            txt_id_fornecedor.Text = TBPesq.Fields("id_fornecedor").Value
            cmb_nome_fornecedor.Text = TBPesq.Fields("nome_fornecedor").Value

        End If
        TBPesq.Close()

        ' Uses the id_venda just loaded to refill the client name and the ambientes grid. It does
        ' nothing when that id is blank.
        Call Consultar_Venda()

        ' Resolves the id again from the name that was just loaded. A blank name brings up the
        ' "Informe o nome" prompt.
        Call Consultar_Usuario()

        dbg_produto.Rows.Clear()
        TBPesq1 = New ADODB.Recordset
        TBPesq1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq1.Open(Comando_Sql("Select * from requisicao_compra_b where cod_requisicao = ?", txt_cod_requisicao.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq1.RecordCount > 0 Then
            TBPesq1.MoveFirst()
            Do While Not TBPesq1.EOF

                Dim Row_req_b As DataGridViewRow
                Row_req_b = New DataGridViewRow
                Row_req_b.CreateCells(dbg_produto)
                Row_req_b.Cells(0).Value = TBPesq1.Fields("id_produto").Value
                Row_req_b.Cells(1).Value = TBPesq1.Fields("descricao").Value
                ' The quantity is shown with two decimals, the same shape that
                ' txt_quantidade_LostFocus produces.
                Row_req_b.Cells(2).Value = Format(TBPesq1.Fields("quantidade").Value, "#0.00")
                Row_req_b.Cells(3).Value = TBPesq1.Fields("id_ambiente").Value
                dbg_produto.Rows.Add(Row_req_b)

                TBPesq1.MoveNext()
            Loop

        End If
        TBPesq1.Close()

    End Sub

    Private Sub txt_nome_usuario_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_nome_usuario.LostFocus
        Call Consultar_Usuario()
    End Sub

    Private Sub txt_id_ambiente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_id_ambiente.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Resolves the causador name to a user id by exact match. If nothing matches, txt_causador
    ''' keeps its earlier value, and a blank name only shows a prompt.
    ''' </summary>
    Private Sub cmb_causador_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_causador.LostFocus
        If cmb_causador.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando_Sql("Select * from usuario where nome = ?", cmb_causador.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()

                txt_causador.Text = TB.Fields("id_usuario").Value
            End If
            TB.Close()
        Else
            MsgBox("Informe o nome do usuário", MsgBoxStyle.Information, "Informação")
        End If
    End Sub

    ''' <summary>
    ''' The supplier id is cleared first, so an unknown or blank name leaves no stale id to be
    ''' saved. A name that is not found also shows a message.
    ''' </summary>
    Private Sub cmb_nome_fornecedor_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_nome_fornecedor.LostFocus
        txt_id_fornecedor.Text = ""
        If cmb_nome_fornecedor.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando_Sql("Select * from fornecedor where nome_fantasia = ?", cmb_nome_fornecedor.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()

                txt_id_fornecedor.Text = TB.Fields("id_fornecedor").Value
            Else
                MsgBox("Registro não encontado.", MsgBoxStyle.Information, "Informação.")
            End If
            TB.Close()
        End If
    End Sub

    Private Sub txt_id_venda_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_venda.TextChanged

    End Sub

    Private Sub txt_nome_usuario_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txt_nome_usuario.SelectedIndexChanged

    End Sub
End Class
