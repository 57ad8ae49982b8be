''' <summary>
''' Maintains wedding gift lists in an ADO database: a header row in casamento_a (list id, groom,
''' bride, dates) and one casamento_b row per product, edited through a product grid. Combo lists
''' are filled on load, and LostFocus lookups fill ids, prices and names from the cliente and
''' produto tables. The save and alter buttons each work as two-step toggles driven by their
''' caption: the first press opens the data group for editing, and the second writes to the
''' database. Every database call reuses the shared TB recordset and Conexao connection. Before each
''' report is shown, vPesquisa0 is set to the list id.
''' </summary>
Public Class frm_cad_lista_casamento

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clearing also resets both toggle captions, so an insert or edit that was started is dropped
    ''' without writing anything.
    ''' </summary>
    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
        bt_salvar.Text = "Novo [F2]"
        bt_alterar.Text = "Alterar [F3]"
    End Sub
    ''' <summary>
    ''' Empties the header fields, the item entry fields and every grid row, then re-enables all
    ''' buttons. It does not disable grp_dados.
    ''' </summary>
    Sub Rotina_Limpar()
        Limpar_Form_A()
        Limpar_Form_B()
        dbg_produtos_lista.Rows.Clear()
        Habilitar_Controles()
    End Sub
    Sub Limpar_Form_A()
        txt_id_lista.Text = ""
        txt_id_noivo.Text = ""
        cmb_nome_noivo.Text = ""
        txt_nome_noiva.Text = ""
    End Sub
    ''' <summary>
    ''' The numeric fields are reset to text with a comma decimal separator, which the CDbl calls
    ''' elsewhere parse with the current culture.
    ''' </summary>
    Sub Limpar_Form_B()
        txt_id_produto.Text = ""
        txt_codigo_barras.Text = ""
        Cmb_Produto.Text = ""
        Txt_Um.Text = ""
        Txt_Quantidade.Text = "0,00"
        txt_vlr_unit.Text = "0,00"
        txt_vlr_total.Text = "0,00"
    End Sub

    ''' <summary>
    ''' Makes a value fit inside a single-quoted SQL literal by doubling backslashes and single
    ''' quotes. For example, O'Brien becomes O''Brien. Nothing or DBNull becomes an empty string,
    ''' which lets grid cells that were never filled pass through safely.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return Replace(Replace(CStr(valor), "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' F2 and F4 run only while their buttons are enabled. F3, F5, F6 and F7 run whatever the
    ''' button state is, so F3 can reach Rotina_Alterar while bt_alterar is disabled.
    ''' </summary>
    Private Sub frm_cad_lista_casamento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            If bt_salvar.Enabled Then Rotina_novo()
        ElseIf e.KeyCode = Keys.F3 Then
            Rotina_Alterar()
        ElseIf e.KeyCode = Keys.F4 Then
            If bt_excluir.Enabled Then Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F5 Then
            frm_pesq_casamento.Show()
        ElseIf e.KeyCode = Keys.F6 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.F7 Then
            reimprimir_lista()
        ElseIf e.KeyCode = &H1B Then
            Me.Close()
        End If
    End Sub
    Private Sub frm_cad_lista_casamento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and replaced by a Tab, so pressing Enter moves focus to the next
        ' control instead of typing a character.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' The combos must be filled before the user types a groom or product name, because the
    ''' LostFocus lookups match exact text. Grid widths are set by index for columns 0 to 8.
    ''' </summary>
    Private Sub frm_cad_lista_casamento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carregar_Noivos()
        Carregar_Produtos()
        dbg_produtos_lista.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        dbg_produtos_lista.Columns(0).Width = 50
        dbg_produtos_lista.Columns(1).Width = 80
        dbg_produtos_lista.Columns(2).Width = 110
        dbg_produtos_lista.Columns(3).Width = 350
        dbg_produtos_lista.Columns(4).Width = 25
        dbg_produtos_lista.Columns(5).Width = 60
        dbg_produtos_lista.Columns(6).Width = 70
        dbg_produtos_lista.Columns(7).Width = 70
        dbg_produtos_lista.Columns(8).Width = 50


        Habilitar_Controles()

    End Sub
    Sub Habilitar_Controles()
        bt_salvar.Enabled = True
        bt_alterar.Enabled = True
        bt_excluir.Enabled = True
        bt_pesquisar.Enabled = True
        bt_limpar.Enabled = True
        bt_sair.Enabled = True
    End Sub
    ''' <summary>
    ''' Used while an insert or edit is pending. Callers then re-enable only the active toggle
    ''' button, Limpar and Sair, so no other action can run mid-edit.
    ''' </summary>
    Sub Desabiliar_Controles()
        bt_salvar.Enabled = False
        bt_alterar.Enabled = False
        bt_excluir.Enabled = False
        bt_pesquisar.Enabled = False
        bt_limpar.Enabled = False
        bt_sair.Enabled = False
    End Sub
    Sub Carregar_Noivos()
        ' A client-side cursor is used so that RecordCount holds the real row count, which the > 0
        ' test depends on. TB is shared, so it is replaced here and closed before returning.
        TB = New ADODB.Recordset
        With TB
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If .RecordCount > 0 Then
                .MoveFirst()
                Do Until .EOF
                    ' Only the names are stored. The matching id_cliente is found again later by
                    ' cmb_nome_noivo_LostFocus1, using an exact name match.
                    cmb_nome_noivo.Items.Add(.Fields("razao_social").Value)
                    .MoveNext()
                Loop
            End If
            .Close()
        End With
    End Sub


    Sub Carregar_Produtos()
        TB = New ADODB.Recordset
        With TB
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If .RecordCount > 0 Then
                .MoveFirst()
                Do Until .EOF
                    ' As with clients, only descriptions are kept. Cmb_Produto_LostFocus1 looks
                    ' the product up again by this exact text.
                    Cmb_Produto.Items.Add(.Fields("descricao").Value)
                    .MoveNext()
                Loop
            End If
            .Close()
        End With
    End Sub

    Private Sub Txt_Quantidade_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        If Txt_Quantidade.Text <> "" Then
            Dim tmpQuant As Double = CDbl(Txt_Quantidade.Text)
            Txt_Quantidade.Text = tmpQuant.ToString("#0.00")
        Else
            Txt_Quantidade.Text = "0,00"
        End If
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Rotina_novo()

    End Sub
    Sub Rotina_novo()
        ' The caption is the state flag. "Novo [F2]" starts an entry and "Salvar [F2]" commits it,
        ' so any change to these strings must also change the comparisons.
        If bt_salvar.Text = "Novo [F2]" Then
            bt_salvar.Text = "Salvar [F2]"
            Rotina_Limpar()
            cmb_nome_noivo.Focus()
            grp_dados.Enabled = True
            Desabiliar_Controles()
            bt_salvar.Enabled = True
            bt_limpar.Enabled = True
            bt_sair.Enabled = True
        ElseIf bt_salvar.Text = "Salvar [F2]" Then
            TB = New ADODB.Recordset
            With TB
                .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                ' The next id is the last id_casamento plus one, padded to six digits. If the last
                ' id is "000041", the new id is 42, formatted as "000042". An empty table gives
                ' "000001". Ordering by id makes MoveLast land on the highest id.
                .Open("Select * from casamento_a order by id_casamento", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If .RecordCount = 0 Then
                    txt_id_lista.Text = "000001"
                Else
                    .MoveLast()
                    txt_id_lista.Text = Format(CInt(.Fields("id_casamento").Value) + 1, "000000")
                End If
                .Close()
            End With
            ' The new id has already been written into txt_id_lista at this point. If this check
            ' fails, the form stays in "Salvar" mode with that id shown.
            If txt_id_noivo.Text = "" Then
                MsgBox("Informe quem é o noivo.", MsgBoxStyle.Information, "Informação.")
                Exit Sub
            End If
            ' Dates go in as yyyy-MM-dd literals. Text values pass through Texto_Sql so that
            ' embedded quotes do not end the literal.
            sql = "insert into casamento_a(id_casamento,data_emissao,id_cliente,nome_noivo,nome_noiva,data_casamento) values (" _
            & "'" & Texto_Sql(txt_id_lista.Text) & "', '" _
            & Format(dt_data_emissao.Value, "yyyy-MM-dd") & "','" _
            & Texto_Sql(txt_id_noivo.Text) & "','" _
            & Texto_Sql(cmb_nome_noivo.Text) & "', '" _
            & Texto_Sql(txt_nome_noiva.Text) & "','" _
            & Format(dt_data_casamento.Value, "yyyy-MM-dd") & "')"
            Conexao.Execute(sql)
            ' Items are written after the header, using the same txt_id_lista value as their
            ' foreign key.
            Gravando_Tabela_B()
            ' vPesquisa0 must be copied before Rotina_Limpar, because clearing empties
            ' txt_id_lista.
            vPesquisa0 = txt_id_lista.Text
            Rotina_Limpar()
            grp_dados.Enabled = False
            bt_salvar.Text = "Novo [F2]"
            Habilitar_Controles()
            frm_rel_lista_casamento_mostra.Show()

        End If
    End Sub
    ''' <summary>
    ''' Writes one casamento_b row for each grid row whose descricao cell is not empty, which skips
    ''' the blank new-row placeholder. Cells are read by column name, while the rows are built by
    ''' index elsewhere, so names and positions must stay aligned.
    ''' </summary>
    Sub Gravando_Tabela_B()
        Dim i As Integer
        For i = 0 To dbg_produtos_lista.RowCount - 1
            If dbg_produtos_lista.Rows(i).Cells("descricao").Value <> "" Then
                sql = "insert into casamento_b(id_casamento,id_cliente,id_produto,descricao,codigo_barras,unidade_medida,quantidade,quantidade_lista, quantidade_vendida,valor_unitario,valor_total) values (" _
                & "'" & Texto_Sql(txt_id_lista.Text) & "','" _
                & Texto_Sql(txt_id_noivo.Text) & "', '" _
                & Texto_Sql(dbg_produtos_lista.Rows(i).Cells("id_prod").Value) & "', " _
                & "'" & Texto_Sql(dbg_produtos_lista.Rows(i).Cells("descricao").Value) & "','" _
                & Texto_Sql(dbg_produtos_lista.Rows(i).Cells("cod_barras").Value) & "', " _
                & "'" & Texto_Sql(dbg_produtos_lista.Rows(i).Cells("UM").Value) & "','" _
                & Texto_Sql(Replace(dbg_produtos_lista.Rows(i).Cells("qtde").Value, ",", ".")) & "', " _
                & "'" & "0.00" & "','" _
                & "0.00" & "','" _
                & Texto_Sql(Replace(dbg_produtos_lista.Rows(i).Cells("vlr_unit_grp").Value, ",", ".")) & "', " _
                & "'" & Texto_Sql(Replace(dbg_produtos_lista.Rows(i).Cells("vlr_ttl_grp").Value, ",", ".")) & "')"
                Conexao.Execute(sql)
            End If
        Next i

    End Sub

    Private Sub bt_alterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_alterar.Click
        Rotina_Alterar()

    End Sub
    Sub Rotina_Alterar()
        If txt_id_lista.Text <> "" Then
            ' The same caption-as-state scheme as Rotina_novo. The first press reloads the grid
            ' from the database, which replaces any unsaved rows.
            If bt_alterar.Text = "Alterar [F3]" Then
                bt_alterar.Text = "Salvar [F3]"
                cmb_nome_noivo.Focus()
                grp_dados.Enabled = True
                Desabiliar_Controles()
                bt_alterar.Enabled = True
                bt_limpar.Enabled = True
                bt_sair.Enabled = True
                Carregar_Lista_Casamento_B()

            ElseIf bt_alterar.Text = "Salvar [F3]" Then
                ' The caption goes back to "Alterar [F3]" after the check below, so an early exit
                ' stays in edit mode.
                If txt_id_noivo.Text = "" Then
                    MsgBox("Informe quem é o noivo.", MsgBoxStyle.Information, "Informação.")
                    Exit Sub
                End If
                bt_alterar.Text = "Alterar [F3]"
                ' Only data_casamento is updated in the header. Groom and bride changes made on
                ' the form are not written by this statement.
                sql = "update casamento_a set data_casamento = '" & Format(dt_data_casamento.Value, "yyyy-MM-dd") & "' where id_casamento = '" & Texto_Sql(txt_id_lista.Text) & "'"
                Conexao.Execute(sql)
                ' Items are replaced as a set: all stored rows for the list are deleted, then the
                ' grid is written back through Gravando_Tabela_B.
                Conexao.Execute("delete from casamento_b where id_casamento = '" & Texto_Sql(txt_id_lista.Text) & "'")
                Gravando_Tabela_B()
                vPesquisa0 = txt_id_lista.Text
                Rotina_Limpar()
                grp_dados.Enabled = False
                Habilitar_Controles()
                frm_rel_lista_casamento_mostra.Show()
            End If
        Else
            MsgBox("Informe qual será a lista a ser modificada.", MsgBoxStyle.Information, "Informação.")
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from the stored items of the list in txt_id_lista. Column 8 is left empty,
    ''' and column 9 receives id_interno, so the grid needs at least ten columns.
    ''' </summary>
    Sub Carregar_Lista_Casamento_B()
        Dim vrow As DataGridViewRow
        dbg_produtos_lista.Rows.Clear()
        TB = New ADODB.Recordset
        With TB
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open("Select * from casamento_b where id_casamento = '" & Texto_Sql(txt_id_lista.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If .RecordCount > 0 Then
                .MoveFirst()
                Do Until .EOF
                    vrow = New DataGridViewRow
                    vrow.CreateCells(dbg_produtos_lista)
                    ' Cell 0 holds the list id, not a product id. The order of cells 1 to 7
                    ' matches what Button1_Click_1 writes.
                    vrow.Cells(0).Value = .Fields("id_casamento").Value
                    vrow.Cells(1).Value = .Fields("id_produto").Value
                    vrow.Cells(2).Value = .Fields("codigo_barras").Value
                    vrow.Cells(3).Value = .Fields("descricao").Value
                    vrow.Cells(4).Value = .Fields("unidade_medida").Value
                    vrow.Cells(5).Value = .Fields("quantidade").Value
                    vrow.Cells(6).Value = .Fields("valor_unitario").Value
                    vrow.Cells(7).Value = .Fields("valor_total").Value
                    vrow.Cells(9).Value = .Fields("id_interno").Value
                    dbg_produtos_lista.Rows.Add(vrow)
                    .MoveNext()
                Loop

            End If
            .Close()
        End With

    End Sub

    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        Rotina_Excluir()

    End Sub
    Sub Rotina_Excluir()
        If txt_id_lista.Text <> "" Then
            vPergunta = MsgBox("Deseja realmente excluir a lista?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exclusão.")
            ' Answering No still clears the form, so the loaded list is unloaded either way.
            If vPergunta = vbNo Then
                Rotina_Limpar()
            Else
                ' The header row is deleted first and the items second. Both deletes use the same
                ' escaped list id.
                Conexao.Execute("delete from casamento_a where id_casamento = '" & Texto_Sql(txt_id_lista.Text) & "'")
                Conexao.Execute("delete from casamento_b where id_casamento = '" & Texto_Sql(txt_id_lista.Text) & "'")
                Rotina_Limpar()
            End If
        Else
            MsgBox("Não existe registro a ser excluído.", MsgBoxStyle.Information, "Informação.")
        End If
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        frm_pesq_casamento.Show()

    End Sub

    ''' <summary>
    ''' Finds the client whose razao_social exactly equals the typed text and fills the groom id and
    ''' the bride name from conjuge. DBNull becomes an empty string. If nothing matches, the earlier
    ''' txt_id_noivo value remains.
    ''' </summary>
    Private Sub cmb_nome_noivo_LostFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_nome_noivo.LostFocus
        If cmb_nome_noivo.Text <> "" Then
            TB = New ADODB.Recordset
            With TB
                .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                .Open("Select * from cliente where razao_social = '" & Texto_Sql(cmb_nome_noivo.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If .RecordCount > 0 Then
                    .MoveFirst()
                    ' txt_id_noivo is the value Rotina_novo and Rotina_Alterar check, so a
                    ' successful lookup here is what lets a save go ahead.
                    txt_id_noivo.Text = .Fields("id_cliente").Value
                    txt_nome_noiva.Text = If(IsDBNull(.Fields("conjuge").Value), "", CStr(.Fields("conjuge").Value))
                Else
                    MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
                End If
                .Close()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Fills the entry fields for one product from an exact description match. The unit price comes
    ''' from valor_varejo, formatted with two decimals in the current culture. For example, 5
    ''' becomes "5,00".
    ''' </summary>
    Private Sub Cmb_Produto_LostFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Produto.LostFocus
        If Cmb_Produto.Text <> "" Then
            TB = New ADODB.Recordset
            With TB
                .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                .Open("Select * from produto where descricao = '" & Texto_Sql(Cmb_Produto.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If .RecordCount > 0 Then
                    .MoveFirst()
                    txt_id_produto.Text = .Fields("id_produto").Value
                    txt_codigo_barras.Text = .Fields("codigo_barras").Value
                    Txt_Um.Text = .Fields("unidade_medida").Value
                    txt_vlr_unit.Text = Format(.Fields("valor_varejo").Value, "##0.00")
                Else
                    MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
                End If
                .Close()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Adds the entry fields as a new grid row. No check is made that a product was found or that
    ''' the quantity is above zero.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim vRow As DataGridViewRow
        vRow = New DataGridViewRow
        vRow.CreateCells(dbg_produtos_lista)

        vRow.Cells(0).Value = txt_id_lista.Text
        vRow.Cells(1).Value = txt_id_produto.Text
        vRow.Cells(2).Value = txt_codigo_barras.Text
        vRow.Cells(3).Value = Cmb_Produto.Text
        vRow.Cells(4).Value = Txt_Um.Text
        vRow.Cells(5).Value = Txt_Quantidade.Text
        vRow.Cells(6).Value = txt_vlr_unit.Text
        vRow.Cells(7).Value = txt_vlr_total.Text
        dbg_produtos_lista.Rows.Add(vRow)
        ' The grand total is recomputed from all rows rather than incremented. For row totals
        ' 10,00 and 2,50, the sum is 12.5, assigned without formatting, so it shows as "12,5".
        txt_total_geral.Text = "0,00"
        Dim i As Integer
        For i = 0 To dbg_produtos_lista.RowCount - 1
            If dbg_produtos_lista.Rows(i).Cells("descricao").Value <> "" Then
                txt_total_geral.Text = CDbl(txt_total_geral.Text) + CDbl(dbg_produtos_lista.Rows(i).Cells("vlr_ttl_grp").Value)
            End If
        Next i

        ' Only the item fields are cleared, and focus returns to the product combo, ready for the
        ' next item.
        Limpar_Form_B()

        Cmb_Produto.Focus()
    End Sub

    Private Sub Txt_Quantidade_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_Quantidade.KeyPress
        Dim kana As Int16 = Asc(e.KeyChar)
        ' SoNumeros maps the key code to 0 when the key is rejected. Setting Handled then drops
        ' that keystroke.
        kana = SoNumeros(kana)
        If kana = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Normalizes the quantity to two decimals and recomputes the line total. For quantity 3 and
    ''' unit price 2,50, the total is 7,50. An empty box becomes "0,00" so that the multiplication
    ''' still parses.
    ''' </summary>
    Private Sub Txt_Quantidade_LostFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_Quantidade.LostFocus
        If Txt_Quantidade.Text <> "" Then
            Dim tmpQuant As Double = CDbl(Txt_Quantidade.Text)
            Txt_Quantidade.Text = tmpQuant.ToString("#0.00")
        Else
            Txt_Quantidade.Text = "0,00"
        End If
        txt_vlr_total.Text = Format((CDbl(Txt_Quantidade.Text) * CDbl(txt_vlr_unit.Text)), "##0.00")

    End Sub

    ''' <summary>
    ''' A typed list id is padded to six digits before the lookup, so "42" searches for "000042". A
    ''' hit loads the header fields and then the items.
    ''' </summary>
    Private Sub txt_id_lista_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_lista.LostFocus
        If txt_id_lista.Text <> "" Then
            txt_id_lista.Text = txt_id_lista.Text.PadLeft(6, "0")
            TB = New ADODB.Recordset
            With TB
                .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                .Open("Select * from casamento_a where id_casamento = '" & Texto_Sql(txt_id_lista.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If .RecordCount > 0 Then
                    dt_data_emissao.Value = .Fields("data_emissao").Value
                    txt_id_noivo.Text = .Fields("id_cliente").Value
                    cmb_nome_noivo.Text = .Fields("nome_noivo").Value
                    txt_nome_noiva.Text = .Fields("nome_noiva").Value
                    dt_data_casamento.Text = .Fields("data_casamento").Value
                    Carregar_Lista_Casamento_B()
                Else
                    MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
                    ' An id that is not found clears the whole form, including the id typed by the
                    ' user.
                    Rotina_Limpar()

                End If
                .Close()
            End With
        End If
    End Sub

    Private Sub dbg_produtos_lista_AllowUserToDeleteRowsChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbg_produtos_lista.AllowUserToDeleteRowsChanged

    End Sub

   
    Private Sub dbg_produtos_lista_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_produtos_lista.CellDoubleClick
        ' Stores the value of column 7, the line total, of the current row in vPesquisa0.
        vPesquisa0 = dbg_produtos_lista.Item(7, dbg_produtos_lista.CurrentRow.Index).Value

    End Sub

    ''' <summary>
    ''' The same normalization as the quantity box, so editing either factor refreshes
    ''' txt_vlr_total.
    ''' </summary>
    Private Sub txt_vlr_unit_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_vlr_unit.LostFocus
        If txt_vlr_unit.Text <> "" Then
            Dim tmpQuant As Double = CDbl(txt_vlr_unit.Text)
            txt_vlr_unit.Text = tmpQuant.ToString("#0.00")
        Else
            txt_vlr_unit.Text = "0,00"
        End If
        txt_vlr_total.Text = Format((CDbl(Txt_Quantidade.Text) * CDbl(txt_vlr_unit.Text)), "##0.00")

    End Sub

    Private Sub dbg_produtos_lista_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_produtos_lista.CellContentClick

    End Sub

    ''' <summary>
    ''' Recomputes the grand total when the grid loses focus, so rows edited or deleted directly in
    ''' the grid are reflected. Cells in descricao that are empty are skipped, as in
    ''' Gravando_Tabela_B.
    ''' </summary>
    Private Sub dbg_produtos_lista_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dbg_produtos_lista.LostFocus
        txt_total_geral.Text = "0,00"
        Dim i As Integer
        For i = 0 To dbg_produtos_lista.RowCount - 1
            If dbg_produtos_lista.Rows(i).Cells("descricao").Value <> "" Then
                txt_total_geral.Text = CDbl(txt_total_geral.Text) + CDbl(dbg_produtos_lista.Rows(i).Cells("vlr_ttl_grp").Value)
            End If
        Next i
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        reimprimir_lista()
     
    End Sub
    ''' <summary>
    ''' Shows the report for the list currently on the form, setting vPesquisa0 first, as the save
    ''' paths also do. An empty txt_id_lista is passed as is.
    ''' </summary>
    Sub reimprimir_lista()
        vPesquisa0 = txt_id_lista.Text
        frm_rel_lista_casamento_mostra.Show()

    End Sub

    ''' <summary>
    ''' A barcode lookup also fills the description combo. Setting Cmb_Produto.Text does not raise
    ''' its LostFocus, so the product is not looked up a second time.
    ''' </summary>
    Private Sub txt_codigo_barras_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_codigo_barras.LostFocus
        If txt_codigo_barras.Text <> "" Then

            TB = New ADODB.Recordset
            With TB
                .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                .Open("Select * from produto where codigo_barras = '" & Texto_Sql(txt_codigo_barras.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If .RecordCount > 0 Then
                    .MoveFirst()
                    txt_id_produto.Text = .Fields("id_produto").Value
                    txt_codigo_barras.Text = .Fields("codigo_barras").Value
                    Txt_Um.Text = .Fields("unidade_medida").Value
                    txt_vlr_unit.Text = Format(.Fields("valor_varejo").Value, "##0.00")
                    Cmb_Produto.Text = .Fields("descricao").Value
                Else
                    MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
                End If
                .Close()
            End With
        End If


    End Sub

    Private Sub txt_codigo_barras_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_codigo_barras.TextChanged

    End Sub

    Private Sub Cmb_Produto_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_Produto.SelectedIndexChanged

    End Sub

    Private Sub dt_data_emissao_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dt_data_emissao.ValueChanged

    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click

    End Sub
End Class
