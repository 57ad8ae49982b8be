' Runs the service-order screen of the form. It fills the client and state pickers, lists orders
' in a grid, and loads one order's fields into the edit controls. Every query reuses the shared
' recordset TB: each method reassigns it, opens it client-side, reads it and closes it, so one
' method must finish with TB before another reassigns it. Choosing an order, by grid click or by
' typing in txt_id_os, runs Consultar_Ordem_Servico, which fills the controls through
' Atualizar_Form_OS. Leaving the client box looks up that client's address, sales and earlier
' orders.
Partial Public Class frm_cad_astec
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends every razao_social to the client combo in alphabetical order after one blank entry.
    ''' The list is not cleared first, so each call adds the names again.
    ''' </summary>
    Private Sub Carregar_Cliente()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' RecordCount is usable here because the cursor location is adUseClient, which makes ADO
        ' fetch all rows and count them.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' The blank first item lets the user leave the client empty, and
            ' cmb_cliente_os_LostFocus runs no queries for empty text.
            cmb_cliente_os.Items.Add("")
            Do While Not TB.EOF
                cmb_cliente_os.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub Carregar_Uf()
        ' vUf(26) holds 27 entries, indexes 0 to 26. SP is at index 0, so it is the item selected
        ' when the list is bound.
        Dim vUf(26) As String

        vUf(0) = "SP" : vUf(1) = "AC"
        vUf(2) = "AL" : vUf(3) = "AM"
        vUf(4) = "BA" : vUf(5) = "CE"
        vUf(6) = "DF" : vUf(7) = "ES"
        vUf(8) = "GO" : vUf(9) = "MA"
        vUf(10) = "MT" : vUf(11) = "MS"
        vUf(12) = "MG" : vUf(13) = "PA"
        vUf(14) = "PR" : vUf(15) = "PE"
        vUf(16) = "PI" : vUf(17) = "RJ"
        vUf(18) = "RN" : vUf(19) = "RS"
        vUf(20) = "RO" : vUf(21) = "RR"
        vUf(22) = "SC" : vUf(23) = "SE"
        vUf(24) = "TO" : vUf(25) = "AP"
        vUf(26) = "PB"

        ' Binding the array shows the states in array order, not alphabetically.
        cmb_uf_os.DataSource = vUf

    End Sub

    ''' <summary>
    ''' Copies the current row of TB into the edit controls, so the caller must have opened TB and
    ''' positioned it on a row. Under On Error Resume Next, a field that cannot be assigned to its
    ''' control leaves that control with its old value, and the remaining fields are still copied.
    ''' </summary>
    Private Sub Atualizar_Form_OS()
        On Error Resume Next
        ' Assigning txt_id_os.Text raises TextChanged, which is handled by txt_id_os_LostFocus.
        txt_id_os.Text = TB.Fields("id_ordem").Value
        cmb_prioridade.Text = TB.Fields("prioridade_os").Value
        cmb_modelo_os.Text = TB.Fields("modelo_os").Value
        txt_usuario_os.Text = TB.Fields("id_usuario").Value
        txt_cliente_os.Text = TB.Fields("id_cliente").Value
        cmb_cliente_os.Text = TB.Fields("razao_social").Value
        dt_data_emissao_os.Value = TB.Fields("data_emissao").Value
        txt_endereco_os.Text = TB.Fields("endereco").Value
        txt_numero_os.Text = TB.Fields("numero").Value
        txt_bairro_os.Text = TB.Fields("bairro").Value
        txt_cidade_os.Text = TB.Fields("cidade").Value
        txt_complemento.Text = TB.Fields("complemento").Value
        cmb_uf_os.Text = TB.Fields("uf").Value
        txt_telefone_1_os.Text = TB.Fields("telefone_1").Value
        txt_telefone_2_os.Text = TB.Fields("telefone_2").Value
        txt_produto_os.Text = TB.Fields("produto").Value
        cmb_assistencia_na_garantia.Text = TB.Fields("garantia").Value
        txt_defeito_os.Text = TB.Fields("defeito").Value
        ' The pattern gives two decimals and no grouping, so 1234.5 becomes 1234.50, with the
        ' decimal separator of the current culture.
        txt_valor_os.Text = Format(TB.Fields("valor").Value, "####0.00")
        txt_id_venda_os.Text = TB.Fields("id_venda").Value
        cmb_status_os.Text = TB.Fields("status").Value
        txt_solicitado_por_os.Text = TB.Fields("solicitado_por").Value
        dt_data_agendamento_os.Value = TB.Fields("data_agendamento").Value
        txt_observacao_os.Text = TB.Fields("observacao").Value
        cmb_ligar_antes_os.Text = TB.Fields("ligar_antes").Value
        cmb_preferencia_dia_os.Text = TB.Fields("preferencia_dia").Value
        cmb_preferencia_hora_os.Text = TB.Fields("preferencia_hora").Value
        cmb_montador.Text = TB.Fields("montador").Value
        txt_endereco_entrega.Text = TB.Fields("endereco_entrega").Value
        txt_data_emissao_venda.Text = TB.Fields("data_emissao_venda").Value
    End Sub

    ''' <summary>
    ''' Rebuilds the order grid, either from all orders or from a prepared filter command. The grid
    ''' needs at least eight columns, because cell 7 is filled, and a column named status for
    ''' Carregar_Cores.
    ''' </summary>
    Private Sub Carregar_Grid_OS(Optional ByVal vFiltro As ADODB.Command = Nothing)
        dbg_pesq_os.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray
        dbg_pesq_os.Columns(0).Width = 83
        dbg_pesq_os.Columns(1).Width = 85
        dbg_pesq_os.Columns(2).Width = 85
        dbg_pesq_os.Columns(3).Width = 240
        dbg_pesq_os.Columns(4).Width = 85
        dbg_pesq_os.Columns(5).Width = 85
        dbg_pesq_os.Columns(6).Width = 85
        dbg_pesq_os.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The search button hands in its filtered command; the tab shows every order.
        If vFiltro Is Nothing Then
            TB.Open("Select * from ordem_servico order by id_ordem", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            ' When the source is a Command, its own ActiveConnection is used, so no connection
            ' argument is passed.
            TB.Open(vFiltro, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End If
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                Dim objlinha As New DataGridViewRow
                objlinha.CreateCells(dbg_pesq_os)
                objlinha.Cells(0).Value = TB.Fields("id_ordem").Value
                objlinha.Cells(1).Value = TB.Fields("id_venda").Value
                objlinha.Cells(2).Value = TB.Fields("id_cliente").Value
                objlinha.Cells(3).Value = TB.Fields("razao_social").Value
                ' Shown as day/month/year, for example 2024-03-05 appears as 05/03/2024.
                objlinha.Cells(4).Value = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
                objlinha.Cells(5).Value = TB.Fields("id_usuario").Value
                objlinha.Cells(6).Value = TB.Fields("status").Value
                ' From here the handler stays active for the rest of the procedure. If
                ' data_execucao is Null, CDate fails, cell 7 stays empty, and the row is still
                ' added.
                On Error Resume Next
                objlinha.Cells(7).Value = Format(CDate(TB.Fields("data_execucao").Value), "dd/MM/yyyy")
                dbg_pesq_os.Rows.Add(objlinha)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
        ' Colouring reads the status cells, so it must run after the rows have been added.
        Carregar_Cores()
    End Sub

    ''' <summary>
    ''' Sets each row's text colour from the exact text of its status cell. Terminado gives green,
    ''' Aberto red and Lib.p/ Atend brown. Any other value keeps the default colour.
    ''' </summary>
    Private Sub Carregar_Cores()
        For r As Integer = 0 To dbg_pesq_os.RowCount - 1
            If dbg_pesq_os.Rows(r).Cells("status").Value = "Terminado" Then
                dbg_pesq_os.Rows(r).DefaultCellStyle.ForeColor = Color.Green
            ElseIf dbg_pesq_os.Rows(r).Cells("status").Value = "Aberto" Then
                dbg_pesq_os.Rows(r).DefaultCellStyle.ForeColor = Color.Red
            ElseIf dbg_pesq_os.Rows(r).Cells("status").Value = "Lib.p/ Atend" Then
                dbg_pesq_os.Rows(r).DefaultCellStyle.ForeColor = Color.Brown
            End If
        Next
    End Sub

    ''' <summary>
    ''' Handles both single and double click on cell content, so one click already opens the order.
    ''' The id comes from column 0 of CurrentRow, not from e.RowIndex.
    ''' </summary>
    Private Sub dbg_pesq_os_CellContentDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_pesq_os.CellContentDoubleClick, dbg_pesq_os.CellContentClick
        vPesquisa0 = dbg_pesq_os.Item(0, dbg_pesq_os.CurrentRow.Index).Value
        grp_ordens_montagem.SelectedTab = TabPage1
        ' This assignment already runs Consultar_Ordem_Servico through the TextChanged handler,
        ' and the next line calls it again.
        txt_id_os.Text = vPesquisa0
        Consultar_Ordem_Servico()
    End Sub

    Private Sub bt_reimprimir_os_Click(sender As System.Object, e As System.EventArgs) Handles bt_reimprimir_os.Click
        ' Stores the id of the selected grid row in vPesquisa1 before showing the report form as
        ' an MDI child of frm_menu.
        vPesquisa1 = dbg_pesq_os.Item(0, dbg_pesq_os.CurrentRow.Index).Value
        frm_rel_assistencia_mostra.MdiParent = frm_menu
        frm_rel_assistencia_mostra.Show()
    End Sub

    Private Sub txt_desconto_01_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        ' SoNumeros returning 0 marks the key as rejected. Setting Handled then keeps the
        ' character out of the box.
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Fills the product text from the venda_b item whose id_interno is in column 0 of the clicked
    ''' row. For quantity 2, description Mesa and invoice 123, the text becomes "2 - Mesa Nota
    ''' fiscal compra numero: 123". CInt throws if that cell is not a whole number.
    ''' </summary>
    Private Sub dbg_itens_nota_entrada_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_itens_nota_entrada.CellContentDoubleClick
        vPesquisa0 = dbg_itens_nota_entrada.Item(0, dbg_itens_nota_entrada.CurrentRow.Index).Value
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(("Select * from venda_b where id_interno = '" & CInt(vPesquisa0) & "'"), Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            txt_produto_os.Text = TB.Fields("quantidade").Value & " - " & TB.Fields("descricao_produto").Value & " Nota fiscal compra numero: " & TB.Fields("numero_nf").Value
        End If
        TB.Close()
    End Sub

    Private Sub txt_desconto_05_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)
        ' Same digit filter as the desconto_01 handler.
        Dim KeyAscii As Short = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True
    End Sub

    Private Sub bt_pesquisa_venda_Click(sender As System.Object, e As System.EventArgs)
        ' Records the caller name in vNome_Formulario before opening the sales search form under
        ' frm_menu.
        vNome_Formulario = "cad_config_venda"
        frm_cad_vendas_pesq.MdiParent = frm_menu
        frm_cad_vendas_pesq.Show()
    End Sub

    Private Sub Button14_Click(sender As System.Object, e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Normalises the typed value to two decimals. CDbl follows the current culture, so with a
    ''' comma culture "12,5" becomes 12,50. Empty text becomes "0,00", and text that is not a number
    ''' makes CDbl throw, because no handler is set here.
    ''' </summary>
    Private Sub txt_valor_os_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_os.LostFocus
        If txt_valor_os.Text <> "" Then
            Dim thisValue As Double = CDbl(txt_valor_os.Text)
            txt_valor_os.Text = thisValue.ToString("#0.00")
        Else
            txt_valor_os.Text = "0,00"
        End If
    End Sub

    Private Sub Button14_Click_1(sender As Object, e As EventArgs) Handles Button14.Click
        Me.Close()
    End Sub

    Private Sub Button15_Click_1(sender As Object, e As EventArgs) Handles Button15.Click
        Limpar_Form_Os()
    End Sub

    ''' <summary>
    ''' Looks up the typed user id and shows that user's name. If no user matches, a message appears
    ''' and the label keeps its previous name.
    ''' </summary>
    Private Sub txt_usuario_os_LostFocus(sender As Object, e As EventArgs) Handles txt_usuario_os.LostFocus
        If txt_usuario_os.Text <> "" Then
            On Error Resume Next
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Backslashes and single quotes are doubled before the text is put inside the quoted
            ' literal.
            TB.Open("Select * from usuario where id_usuario = '" & txt_usuario_os.Text.Replace("\", "\\").Replace("'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                lbl_usuario_os.Text = TB.Fields("nome").Value
            Else
                MsgBox("Usuário não encontrado.", MsgBoxStyle.Information, "Informação.")
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Runs three queries in a row on TB. The first fills the address fields from the client, and
    ''' the next two use the resulting id_cliente to list that client's sales and service orders.
    ''' </summary>
    Private Sub cmb_cliente_os_LostFocus(sender As Object, e As EventArgs) Handles cmb_cliente_os.LostFocus
        If cmb_cliente_os.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from cliente where razao_social = '" & cmb_cliente_os.Text.Replace("\", "\\").Replace("'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' From here, a field that cannot be assigned is skipped and the next one is still
                ' filled.
                On Error Resume Next
                txt_cliente_os.Text = TB.Fields("id_cliente").Value
                txt_endereco_os.Text = TB.Fields("endereco").Value
                txt_numero_os.Text = TB.Fields("numero").Value
                txt_bairro_os.Text = TB.Fields("bairro").Value
                txt_cidade_os.Text = TB.Fields("cidade").Value
                cmb_uf_os.Text = TB.Fields("uf").Value
                txt_telefone_1_os.Text = TB.Fields("telefone_1").Value
                txt_telefone_2_os.Text = TB.Fields("telefone_2").Value
                txt_celular_os.Text = TB.Fields("celular").Value
                txt_complemento.Text = TB.Fields("complemento").Value
            Else
                txt_cliente_os.Text = ""
            End If
            ' When no client matches, txt_cliente_os is cleared, so the two lists below load no
            ' rows for it.
            TB.Close()

            '//Carregar compras efetuadas pelo cliente
            dbg_compras_cliente.Rows.Clear()
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from venda_a where id_cliente = '" & txt_cliente_os.Text.Replace("\", "\\").Replace("'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' A freshly opened recordset already sits on its first row, so no MoveFirst is
                ' needed before the loop.
                Do While Not TB.EOF
                    ' Only venda_a rows whose orc_val is ven are listed. Other rows are skipped.
                    If TB.Fields("orc_val").Value = "ven" Then
                        Dim objlinha As New DataGridViewRow
                        objlinha.CreateCells(dbg_compras_cliente)
                        objlinha.Cells(0).Value = TB.Fields("id_venda").Value
                        objlinha.Cells(1).Value = Format(TB.Fields("data_venda").Value, "dd/MM/yyyy")
                        dbg_compras_cliente.Rows.Add(objlinha)
                    End If
                    TB.MoveNext()
                Loop
            End If
            TB.Close()

            dbg_ordens_efetuadas.Rows.Clear()
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from ordem_servico where id_cliente = '" & txt_cliente_os.Text.Replace("\", "\\").Replace("'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                Do While Not TB.EOF
                    Dim objlinha As New DataGridViewRow
                    objlinha.CreateCells(dbg_ordens_efetuadas)
                    ' The list shows the emission date first, then the order and sale ids.
                    objlinha.Cells(0).Value = Format((TB.Fields("data_emissao").Value), "dd/MM/yyyy")
                    objlinha.Cells(1).Value = TB.Fields("id_ordem").Value
                    objlinha.Cells(2).Value = TB.Fields("id_venda").Value
                    objlinha.Cells(3).Value = TB.Fields("produto").Value
                    objlinha.Cells(4).Value = TB.Fields("defeito").Value
                    objlinha.Cells(5).Value = TB.Fields("montador").Value
                    objlinha.Cells(6).Value = TB.Fields("observacao").Value
                    objlinha.Cells(7).Value = TB.Fields("status").Value
                    dbg_ordens_efetuadas.Rows.Add(objlinha)
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
            For l As Integer = 0 To dbg_ordens_efetuadas.RowCount - 1
                On Error Resume Next
                ' Convert.ToString turns a DBNull status into an empty string, so a missing status
                ' only leaves the row uncoloured.
                If Convert.ToString(dbg_ordens_efetuadas.Rows(l).Cells(7).Value) = "Terminado" Then
                    dbg_ordens_efetuadas.Rows(l).DefaultCellStyle.ForeColor = Color.Green
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Loads the order whose id is in txt_id_os. The text is passed to Comando_Sql as the value for
    ''' the ? placeholder instead of being joined into the SQL. If no order matches, the controls
    ''' keep what they showed.
    ''' </summary>
    Public Sub Consultar_Ordem_Servico()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Comando_Sql("Select * from ordem_servico where id_ordem = ?", txt_id_os.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Atualizar_Form_OS()
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Because TextChanged is handled as well as LostFocus, each keystroke in the id box runs a
    ''' query. An empty box runs none.
    ''' </summary>
    Private Sub txt_id_os_LostFocus(sender As Object, e As EventArgs) Handles txt_id_os.LostFocus, txt_id_os.TextChanged
        If txt_id_os.Text <> "" Then Consultar_Ordem_Servico()
    End Sub

    Private Sub bt_imprimir_Click(sender As Object, e As EventArgs) Handles bt_imprimir.Click
        ' Prints the order in the edit box, while bt_reimprimir_os prints the grid selection.
        vPesquisa1 = txt_id_os.Text
        frm_rel_assistencia_mostra.MdiParent = frm_menu
        frm_rel_assistencia_mostra.Show()
    End Sub

End Class
