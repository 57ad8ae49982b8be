' Drives the filter controls, notes, delivery remarks, report shortcuts and tab loading of the
' sales management search form, using ADODB for all database access. The choice in cmb_filtro
' decides which lookup combo is shown. Leaving that combo turns its text into an id, stored in
' txt_filtro_inicial or vPesquisa0 for the search routines. Queries share the TB recordset and the
' sql variable, and parameters go through Criar_Comando with ? placeholders filled in order. Each
' method opens and closes TB itself, so none may keep TB open across a call to another.
Imports ADODB
Partial Public Class frm_pesq_gerenciamento_venda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the combo loses focus, not on selection, so a lookup combo appears only after the
    ''' user leaves the filter. Each lookup is shown only for its exact filter text. "Nome" instead
    ''' opens the name-search form as an MDI child of frm_menu and hides all three lookups.
    ''' </summary>
    Private Sub cmb_filtro_LostFocus(sender As Object, e As System.EventArgs) Handles cmb_filtro.LostFocus
        cmb_fornecedor.Visible = False
        If cmb_filtro.Text = "Fornecedor" Then
            cmb_fornecedor.Visible = True
        Else
            cmb_fornecedor.Visible = False
        End If

        If cmb_filtro.Text = "Forma Pagamento" Then
            cmb_forma_pagamento.Visible = True
        Else
            cmb_forma_pagamento.Visible = False
        End If

        If cmb_filtro.Text = "Vendedor" Then
            cmb_descricao_vendedor.Visible = True
        Else
            cmb_descricao_vendedor.Visible = False
        End If

        If cmb_filtro.Text = "Nome" Then
            frm_pesq_gerenciamento_venda_nome.MdiParent = frm_menu
            frm_pesq_gerenciamento_venda_nome.Show()
        End If

    End Sub

    Private Sub dbg_anotacao_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_anotacao.CellContentClick
        ' Column 4 of the current row holds the note id that the delete button uses later; the
        ' current row is read, not e.RowIndex.
        txt_id_anotacao.Text = dbg_anotacao.Item(4, dbg_anotacao.CurrentRow.Index).Value
    End Sub

    Private Sub bt_excluir_anotacao_Click(sender As System.Object, e As System.EventArgs) Handles bt_excluir_anotacao.Click
        ' Notes are never removed: the row with this id_interno is marked resolved, then the list
        ' is reloaded. If no note was clicked, the text box keeps whatever id it held before.
        Criar_Comando("update anotacao set resolvido = 'Sim' where id_interno = ?", txt_id_anotacao.Text).Execute()
        Carregar_Resumo_Anotacao()
    End Sub

    ''' <summary>
    ''' The label acts as the save button for the delivery remarks.
    ''' </summary>
    Private Sub Label47_Click(sender As System.Object, e As System.EventArgs) Handles Label47.Click
        Salvar_Resumo_Entrega()
    End Sub

    ''' <summary>
    ''' Sends one update per grid row. The remark in column 4 is written to venda_a for the sale id
    ''' in column 0.
    ''' </summary>
    Private Sub Salvar_Resumo_Entrega()
        Dim i
        Dim falhou As Boolean = False

        For i = 0 To dbg_previsao_montagem.RowCount - 1
            ' Once set, Resume Next stays active for the rest of the procedure. A row whose update
            ' fails is skipped and the loop carries on, and the user is told once at the end.
            On Error Resume Next
            sql = "update venda_a set observacao_entrega = ? where id_venda = ?"
            Criar_Comando(sql, dbg_previsao_montagem.Rows(i).Cells(4).Value, dbg_previsao_montagem.Rows(i).Cells(0).Value).Execute()
            If Err.Number <> 0 Then
                falhou = True
                Err.Clear()
            End If
        Next

        If falhou Then
            MsgBox("Não foi possível salvar todas as observações de entrega.", vbCritical, "Erro.")
        End If

    End Sub
    ''' <summary>
    ''' Turns red each delivery-forecast row whose remark column 4 is not empty. This is the same
    ''' column Salvar_Resumo_Entrega saves.
    ''' </summary>
    Private Sub Gerar_Cores_Entrega()
        Dim i
        For i = 0 To dbg_previsao_montagem.RowCount - 1
            On Error Resume Next
            If dbg_previsao_montagem.Rows(i).Cells(4).Value <> "" Then
                dbg_previsao_montagem.Rows(i).DefaultCellStyle.ForeColor = Color.Red
            End If
        Next
    End Sub

    ''' <summary>
    ''' Items are added without clearing the combo first, so a second call lists every family twice.
    ''' </summary>
    Private Sub Carregar_Familia()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount give the real row count, which the check below
        ' relies on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from familia order by descricao_familia", conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_fornecedor.Items.Add(TB.Fields("descricao_familia").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub cmb_fornecedor_LostFocus(sender As Object, e As System.EventArgs) Handles cmb_fornecedor.LostFocus
        Informar_Filtro_Fornecedor()
    End Sub

    ''' <summary>
    ''' Turns the chosen family description into its id_familia and puts it in txt_filtro_inicial.
    ''' Only the first match is used, and with no match the text box keeps its previous value.
    ''' </summary>
    Public Sub Informar_Filtro_Fornecedor()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from familia where descricao_familia = ?", cmb_fornecedor.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            txt_filtro_inicial.Text = TB.Fields("id_familia").Value
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' To print a second copy, the company id on frm_menu is switched to the sale's own company
    ''' while the report form is opened. The value saved in vPesquisa1 is then put back.
    ''' </summary>
    Private Sub bt_segunda_via_Click(sender As System.Object, e As System.EventArgs) Handles bt_segunda_via.Click
        If txt_codigo_venda.Text <> "" Then
            vPesquisa1 = frm_menu.TXT_ID_EMPRESA.Text
            ' Sale ids are stored as nine digits, so a typed 123 is looked up as 000000123.
            vPesquisa0 = txt_codigo_venda.Text.PadLeft(9, "0"c)

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("select * from venda_a where id_venda = ?", vPesquisa0), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' If the sale is not found, the company id is left as it was.
                frm_menu.TXT_ID_EMPRESA.Text = TB.Fields("ID_empresa").Value
            End If
            TB.Close()

            ' vModelo_Venda picks the report layout. Any other value opens no report, but the
            ' company id is still restored.
            If vModelo_Venda = "MPlanej" Or vModelo_Venda = "MPlanejRS" Then
                frm_rel_cad_venda.Show()
            ElseIf vModelo_Venda = "MPlanej1" Then
                frm_rel_cad_venda1.Show()
            ElseIf vModelo_Venda = "MPlanejLg" Then
                frm_rel_cad_venda_logo.Show()
            ElseIf vModelo_Venda = "Comercial" Then
                frm_rel_cad_venda_comercial.Show()
            ElseIf vModelo_Venda = "GranMarm" Then
                frm_rel_cad_vendas_GranMarm.Show()
            End If
            frm_menu.TXT_ID_EMPRESA.Text = vPesquisa1
        Else
            MsgBox("Informe um código para pesquisa.", vbInformation, "Informação.")
            txt_codigo_venda.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Column 15 holds the sale id. The filter is cleared and the sale range is narrowed to that
    ''' one sale.
    ''' </summary>
    Private Sub dbg_venda_b_CellContentDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_venda_b.CellContentDoubleClick
        vPesquisa0 = dbg_venda_b.Item(15, dbg_venda_b.CurrentRow.Index).Value
        cmb_filtro.Text = ""
        txt_venda_inicial.Text = vPesquisa0
        txt_venda_final.Text = vPesquisa0
        ' The start date goes back 12 months from its current value, not from today, so each
        ' double-click moves it back another year.
        dt_data_inicial.Value = dt_data_inicial.Value.AddMonths(-12)
        dt_data_final.Value = Now
        Realizar_Pesquisa()
        Pesquisar_Venda()
    End Sub

    Private Sub bt_salvar_anotacao_Click(sender As System.Object, e As System.EventArgs) Handles bt_salvar_anotacao.Click
        If txt_descricao_observacao.Text <> "" Then
            ' A note is saved with the date as yyyy/MM/dd, the current user, a fixed sale id of
            ' nine zeros and resolvido set to 'Nao'. Empty text saves nothing.
            sql = "insert into anotacao(data_lancamento,id_usuario,anotacao,id_venda,resolvido) values(?, ?, ?,'000000000','Nao')"
            Criar_Comando(sql, Format(Now, "yyyy/MM/dd"), vUsuario, txt_descricao_observacao.Text).Execute()
            Carregar_Resumo_Anotacao()
            txt_descricao_observacao.Text = ""
        End If
    End Sub

    Private Sub txt_venda_final_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_venda_final.TextChanged

    End Sub

    ''' <summary>
    ''' Unlike the other lookups, the payment form id goes to vPesquisa0. An unknown description
    ''' shows an error and puts focus back on the combo, and empty text is ignored.
    ''' </summary>
    Private Sub cmb_forma_pagamento_LostFocus(sender As Object, e As System.EventArgs) Handles cmb_forma_pagamento.LostFocus
        If cmb_forma_pagamento.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from forma_pagamento where descricao_fp = ?", cmb_forma_pagamento.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                vPesquisa0 = TB.Fields("id_fp").Value
            Else
                MsgBox("Forma de pagamento não encontrada.", vbCritical, "Erro.")
                cmb_forma_pagamento.Focus()
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Every cell entry in the product grid triggers a save of the product data.
    ''' </summary>
    Private Sub dbg_venda_b_CellEnter(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_venda_b.CellEnter
        Salvando_Dados_Produtos()
    End Sub

    ''' <summary>
    ''' Opens the service order whose id is in column 0 and loads it. Focus is then moved to the
    ''' order's user field.
    ''' </summary>
    Private Sub dbg_assistencia_pendente_CellContentDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)
        vPesquisa1 = dbg_assistencia_pendente.Item(0, dbg_assistencia_pendente.CurrentRow.Index).Value
        frm_cad_astec.MdiParent = frm_menu
        frm_cad_astec.Show()
        frm_cad_astec.txt_id_os.Text = vPesquisa1
        frm_cad_astec.Consultar_Ordem_Servico()
        frm_cad_astec.txt_usuario_os.Focus()
    End Sub

    ''' <summary>
    ''' Turns a seller name into its id_usuario and puts it in txt_filtro_inicial. An unknown name
    ''' clears the filter and puts focus back on the combo.
    ''' </summary>
    Private Sub cmb_descricao_vendedor_LostFocus(sender As Object, e As System.EventArgs) Handles cmb_descricao_vendedor.LostFocus
        If cmb_descricao_vendedor.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from usuario where nome = ?", cmb_descricao_vendedor.Text), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' Resume Next lets a null id_usuario pass without stopping the handler, so TB is
                ' still closed.
                On Error Resume Next
                If TB.Fields("id_usuario").Value <> "" Then
                    txt_filtro_inicial.Text = TB.Fields("id_usuario").Value
                End If
            Else
                MsgBox("Registro não encontrado.", vbInformation, "Erro na escolha.")
                txt_filtro_inicial.Text = ""
                cmb_descricao_vendedor.Focus()
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' Moves and enlarges the product grid. The button hides itself, so this can happen only once.
    ''' </summary>
    Private Sub bt_direcional_Click(sender As System.Object, e As System.EventArgs) Handles bt_direcional.Click
        dbg_venda_b.Size = New Size(841, 152)
        dbg_venda_b.Location = New Size(6, 361)
        bt_direcional.Visible = False
    End Sub

    ''' <summary>
    ''' Every cell entry writes all installment rows back to the database, not just the row being
    ''' edited.
    ''' </summary>
    Private Sub DBG_VENCIMENTOS_CellEnter(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DBG_VENCIMENTOS.CellEnter
        Salvando_Dados_Vencimento()
    End Sub

    ''' <summary>
    ''' Each grid row updates the falta column of the parcelamento row matched by the current budget
    ''' id and that row's parcela value.
    ''' </summary>
    Private Sub Salvando_Dados_Vencimento()
        Dim i
        For i = 0 To DBG_VENCIMENTOS.RowCount - 1
            sql = "update parcelamento set falta = ? where id_orcamento = ? and id_parcela = ?"
            Criar_Comando(sql, DBG_VENCIMENTOS.Rows(i).Cells("falta").Value, txt_id_orcamento.Text, DBG_VENCIMENTOS.Rows(i).Cells("parcela").Value).Execute()
        Next
    End Sub

    ''' <summary>
    ''' Column 0 goes to txt_id_autoriza_compra and column 5 to vPesquisa2. The result form opens
    ''' only if the user answers yes.
    ''' </summary>
    Private Sub dbg_produto_planejado_CellContentDoubleClick1(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_produto_planejado.CellContentDoubleClick
        txt_id_autoriza_compra.Text = dbg_produto_planejado.Item(0, dbg_produto_planejado.CurrentRow.Index).Value
        vPesquisa2 = dbg_produto_planejado.Item(5, dbg_produto_planejado.CurrentRow.Index).Value
        vPesquisa3 = MsgBox("Deseja abrir a tela e apuração de venda?", vbQuestion + vbYesNo, "Pergunta")
        If vPesquisa3 = vbNo Then
            Exit Sub
        End If
        frm_rel_apura_resultado.MdiParent = frm_menu
        frm_rel_apura_resultado.Show()
        frm_rel_apura_resultado.txt_codigo_venda.Text = txt_id_autoriza_compra.Text
        frm_rel_apura_resultado.Rotina_Pesquisa()
    End Sub

    ''' <summary>
    ''' Reloads only the requisitions not yet purchased. Column 6 of the grid is never filled.
    ''' </summary>
    Private Sub Rotina_Filtrar_Requisicao()
        'requiscao de materiais
        dbg_requisicao_compra.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from requisicao_compra_b where produto_comprado = 'Nao'", conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                Dim linha As New DataGridViewRow

                On Error Resume Next
                linha.CreateCells(dbg_requisicao_compra)

                linha.Cells(0).Value = TB.Fields("id_interno").Value
                linha.Cells(1).Value = TB.Fields("cod_requisicao").Value
                linha.Cells(2).Value = TB.Fields("id_venda").Value
                linha.Cells(3).Value = TB.Fields("id_ambiente").Value
                linha.Cells(4).Value = (Format(TB.Fields("quantidade").Value, "##0.00"))
                linha.Cells(5).Value = TB.Fields("descricao").Value
                linha.Cells(7).Value = TB.Fields("produto_comprado").Value
                linha.Cells(8).Value = TB.Fields("nome_causador").Value
                linha.Cells(9).Value = TB.Fields("nome_fornecedor").Value

                dbg_requisicao_compra.Rows.Add(linha)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

        Dim n
        For n = 0 To dbg_requisicao_compra.RowCount - 1
            ' "Sim" fails the first test and passes the second, so it turns green. Any other
            ' value, including "Nao", turns red.
            If dbg_requisicao_compra.Rows(n).Cells(7).Value <> "Sim" Then
                dbg_requisicao_compra.Rows(n).DefaultCellStyle.ForeColor = Color.Red
            ElseIf dbg_requisicao_compra.Rows(n).Cells(7).Value <> "Não" Then
                dbg_requisicao_compra.Rows(n).DefaultCellStyle.ForeColor = Color.Green
            End If
        Next
    End Sub

    ''' <summary>
    ''' Opens the result report for the typed sale code and runs its search at once.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If txt_codigo_venda.Text <> "" Then
            frm_rel_apura_resultado.MdiParent = frm_menu
            frm_rel_apura_resultado.Show()
            frm_rel_apura_resultado.txt_codigo_venda.Text = txt_codigo_venda.Text
            frm_rel_apura_resultado.Rotina_Pesquisa()
        Else
            MsgBox("Escolha uma venda para consulta.", vbInformation, "Informação.")
        End If
    End Sub

    ''' <summary>
    ''' Each row whose checkbox in column 7 is ticked is marked as authorised for purchase in
    ''' venda_b, using the id in column 5. The product list is then reloaded.
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        Dim i
        For i = 0 To dbg_produto_planejado.Rows.Count - 1
            If Convert.ToBoolean(dbg_produto_planejado.Rows(i).Cells(7).Value) = True Then
                sql = "update venda_b set autorizado_compra = 'Sim' where id_interno = ?"
                Criar_Comando(sql, dbg_produto_planejado.Rows(i).Cells(5).Value).Execute()
            End If
        Next
        Rotina_Filtrar_Produtos()
    End Sub

    Private Sub cmb_filtro_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmb_filtro.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Data loads each time a tab is selected, so it is refreshed on every visit. Tab 2 loads
    ''' contract and financial summaries, tab 3 assembly, tab 4 notes and tab 5 products plus
    ''' requisitions. Other tabs load nothing here.
    ''' </summary>
    Private Sub TabControl1_Selected(sender As System.Object, e As System.Windows.Forms.TabControlEventArgs) Handles TabControl1.Selected
        If TabControl1.SelectedIndex = 2 Then
            Carregar_Resumo_Contrato()
            Carregar_Resumo_Financeiro()
        End If
        If TabControl1.SelectedIndex = 3 Then
            Carregar_Resumo_Montagem()
        End If
        If TabControl1.SelectedIndex = 4 Then
            Carregar_Resumo_Anotacao()
        End If
        If TabControl1.SelectedIndex = 5 Then
            Rotina_Filtrar_Produtos()
            Rotina_Filtrar_Requisicao()
        End If
    End Sub

    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        frm_help_001.Show()
    End Sub

    Private Sub dbg_assistencia_pendente_CellContentClick_1(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_assistencia_pendente.CellContentClick

    End Sub

    ''' <summary>
    ''' Same as the handler above, but it leaves focus where the service order form puts it.
    ''' </summary>
    Private Sub dbg_assistencia_pendente_CellContentDoubleClick1(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_assistencia_pendente.CellContentDoubleClick
        vPesquisa0 = dbg_assistencia_pendente.Item(0, dbg_assistencia_pendente.CurrentRow.Index).Value
        frm_cad_astec.MdiParent = frm_menu
        frm_cad_astec.Show()
        frm_cad_astec.txt_id_os.Text = vPesquisa0
        frm_cad_astec.Consultar_Ordem_Servico()
    End Sub

    Private Sub TabPage14_Click(sender As Object, e As System.EventArgs) Handles TabPage14.Click

    End Sub

    Private Sub bt_pesquisar_Click(sender As System.Object, e As System.EventArgs) Handles bt_pesquisar.Click
        dbg_creditos.Rows.Clear()
        Pesquisar_Indicacoes()
    End Sub
End Class
