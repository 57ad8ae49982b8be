''' <summary>
''' Lists quotes and sales from venda_a in dbg_pesquisa and passes the row the user double-clicks to
''' the form that vNome_Formulario names. Carregar_Grid_Orçamentos and Carregar_Grid_vendas fill the
''' grid with quotes (orc_val 'orc') or sales ('ven'). bt_pesquisar_Click fills it from a search by
''' name, sale number or quote number. All three open the shared TB recordset on Conexao, filter
''' rows by vAtend_Venda and vUsuario, and call a row builder that reads TB's current record, so TB
''' must be positioned before each call. The double-click handler writes the chosen number into the
''' caller's text box and, in most branches, closes this form.
''' </summary>
Public Class frm_cad_vendas_pesq
    Private Sub bt_sair_Click(sender As System.Object, e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_cad_vendas_pesq_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Escape closes the search the same way bt_sair does.
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_vendas_pesq_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and turned into a Tab keystroke, so pressing Enter moves focus to the
        ' next control instead of reaching the focused one.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_vendas_pesq_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        dbg_pesquisa.AlternatingRowsDefaultCellStyle.BackColor = Color.LightGray

        ' Widths are set by column index: 0 quote, 1 sale, 2 client code and name, 4 date. Column
        ' 3 (total) keeps its designed width. These indexes must match the cell order the row
        ' builders fill.
        dbg_pesquisa.Columns(0).Width = 85
        dbg_pesquisa.Columns(1).Width = 85
        dbg_pesquisa.Columns(2).Width = 530
        dbg_pesquisa.Columns(4).Width = 90
    End Sub

    ''' <summary>
    ''' When vAtend_Venda is "Unico", a user sees only quotes whose id_usuario is their own.
    ''' SUPERVISORA also sees those of ATENDENTE1 and ATENDENTE2. Any other vAtend_Venda value shows
    ''' every quote.
    ''' </summary>
    Sub Carregar_Grid_Orçamentos()
        dbg_pesquisa.Rows.Clear()
        Try
            TB = New ADODB.Recordset
            ' With a client-side cursor, ADO reports the real RecordCount, which the > 0 check
            ' below relies on.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from venda_a where orc_val = 'orc'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' EOF is compared with 0 (False), so the loop runs until MoveNext steps past the
                ' last record.
                Do While TB.EOF = 0
                    If vAtend_Venda = "Unico" Then
                        If vUsuario <> "SUPERVISORA" Then
                            If TB.Fields("id_usuario").Value = vUsuario Then
                                ' The row builder reads TB's current record, so it must run before
                                ' MoveNext.
                                Carrega_Linha()
                            End If
                        Else
                            If TB.Fields("ID_USUARIO").Value = vUsuario Or TB.Fields("id_usuario").Value = "ATENDENTE1" Or TB.Fields("id_usuario").Value = "ATENDENTE2" Then
                                Carrega_Linha()
                            End If
                        End If  ' End Usuario
                    Else
                        Carrega_Linha()
                    End If
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
        Catch ex As Exception
            ' Any failure while opening or reading lands here. Rows added before the error stay in
            ' the grid, and control passes to frm_acesso.Carregar_Dados_Conexao.
            MsgBox("Erro de conexão de rede. Tente novamente.", vbInformation, "Informação.")
            frm_acesso.Carregar_Dados_Conexao()
        End Try

    End Sub
    ''' <summary>
    ''' Works like the quote loader but for orc_val 'ven'. Its "Unico" filter has no SUPERVISORA
    ''' exception, so each user sees only their own sales.
    ''' </summary>
    Sub Carregar_Grid_vendas() ' CARREGA GRID DAS VENDAS
        dbg_pesquisa.Rows.Clear()
        Try
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from venda_a where orc_val = 'ven'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While TB.EOF = 0
                    If vAtend_Venda = "Unico" Then
                        If TB.Fields("id_usuario").Value = vUsuario Then
                            Carrega_Linha()
                        End If
                    Else
                        Carrega_Linha()
                    End If
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
        Catch ex As Exception
            MsgBox("Erro de conexão de rede. Tente novamente.", vbInformation, "Informação.")
            frm_acesso.Carregar_Dados_Conexao()
        End Try
    End Sub
    ''' <summary>
    ''' Fills cells 0 to 4 from TB's current record. Under On Error Resume Next, a field that fails
    ''' to read or format leaves its cell empty, and the row is still added. The "####0.00" format
    ''' gives 1234.5 as "1234.50" and 0.5 as "0.50".
    ''' </summary>
    Private Sub Carrega_Linha()
        On Error Resume Next
        Dim linha As New DataGridViewRow
        linha.CreateCells(dbg_pesquisa)
        linha.Cells(0).Value = TB.Fields("id_orcamento").Value
        linha.Cells(1).Value = TB.Fields("id_venda").Value
        linha.Cells(2).Value = TB.Fields("id_cliente").Value & "-" & TB.Fields("razao_social").Value
        linha.Cells(3).Value = (Format(TB.Fields("total_geral").Value, "####0.00")).ToString
        linha.Cells(4).Value = (Format(TB.Fields("data_venda").Value, "dd-MM-yyyy")).ToString
        dbg_pesquisa.Rows.Add(linha)
    End Sub

    Private Sub bt_pesquisar_Click(sender As System.Object, e As System.EventArgs) Handles bt_pesquisar.Click

        ' Both the field choice and the search text must be filled. Otherwise the click does
        ' nothing and the grid keeps its rows.
        If cmb_procurar_por.Text <> "" And txt_pesquisa.Text <> "" Then

            dbg_pesquisa.Rows.Clear()
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            If cmb_procurar_por.Text = "Nome" Then
                ' This is a >= comparison, not a prefix match. The list starts at the first name
                ' that sorts at or after the text and runs through all later names, so "MA" lists
                ' MARIA and also PEDRO. Backslashes and single quotes are doubled before the text
                ' goes into the SQL literal.
                TB.Open("Select * from venda_a where razao_social >= '" & Replace(Replace(txt_pesquisa.Text, "\", "\\"), "'", "''") & "' order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Else
                If cmb_procurar_por.Text = "Venda" Then
                    ' Ids are compared as text, so the input is left-padded with zeros to nine
                    ' characters: "123" becomes "000000123". Input longer than nine keeps only its
                    ' last nine characters. The padded value is written back into the box.
                    txt_pesquisa.Text = Microsoft.VisualBasic.Right(New String("0", 9) & txt_pesquisa.Text, 9)
                    TB.Open("Select * from venda_a where id_venda >= '" & Replace(Replace(txt_pesquisa.Text, "\", "\\"), "'", "''") & "' order by id_venda", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                Else
                    If cmb_procurar_por.Text = "Orçamento" Then
                        txt_pesquisa.Text = Microsoft.VisualBasic.Right(New String("0", 9) & txt_pesquisa.Text, 9)
                        TB.Open("Select * from venda_a where id_orcamento >= '" & Replace(Replace(txt_pesquisa.Text, "\", "\\"), "'", "''") & "' order by id_orcamento", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    Else
                        ' An unrecognised field choice leaves the grid cleared and TB unopened.
                        Exit Sub
                    End If  ' End Tabela escolhida combobox
                End If      ' End Tabela escolhida combobox
            End If          ' End Tabela escolhida combobox

            ' Unlike the two loaders, the search does not restrict orc_val, so quotes and sales
            ' can both appear.
            If TB.RecordCount > 0 Then
                TB.MoveFirst()

                Do While TB.EOF = 0
                    ' From here on, an error resumes at the next statement. An error raised inside
                    ' Carrega_Linha_Pesquisa resumes after its call, so that row can be left out
                    ' while the loop goes on.
                    On Error Resume Next
                    If vAtend_Venda = "Unico" Then
                        If vUsuario <> "SUPERVISORA" Then
                            ' In a search, a non-supervisor also sees records where they are
                            ' id_captador. The quote loader does not allow this.
                            If TB.Fields("id_usuario").Value = vUsuario Or TB.Fields("id_captador").Value = vUsuario Then
                                Carrega_Linha_Pesquisa()
                            End If
                        Else
                            If TB.Fields("ID_USUARIO").Value = vUsuario Or TB.Fields("id_usuario").Value = "ATENDENTE1" Or TB.Fields("id_usuario").Value = "ATENDENTE2" Then
                                Carrega_Linha_Pesquisa()

                            End If
                        End If  ' End Usuario
                    Else
                        Carrega_Linha_Pesquisa()
                    End If
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
        End If      ' End verifica se cmb pesquisar_por esta vazio
    End Sub
    ''' <summary>
    ''' Uses the same cell layout as Carrega_Linha but has no error handler of its own. Its errors
    ''' return to the On Error Resume Next in bt_pesquisar_Click.
    ''' </summary>
    Private Sub Carrega_Linha_Pesquisa()
        Dim linha As New DataGridViewRow
        linha.CreateCells(dbg_pesquisa)
        linha.Cells(0).Value = TB.Fields("id_orcamento").Value
        linha.Cells(1).Value = TB.Fields("id_venda").Value
        linha.Cells(2).Value = TB.Fields("id_cliente").Value & "-" & TB.Fields("razao_social").Value
        linha.Cells(3).Value = (Format(TB.Fields("total_geral").Value, "####0.00")).ToString
        linha.Cells(4).Value = (Format(TB.Fields("data_venda").Value, "dd-MM-yyyy")).ToString
        dbg_pesquisa.Rows.Add(linha)
    End Sub
    ''' <summary>
    ''' Column 1 holds the sale number. vNome_Formulario decides which form receives it (frm_cad_vendas
    ''' gets the quote number, column 0), and any unlisted name (frm_cad_vender's is frm_vender) falls through to frm_cad_vender.
    ''' </summary>
    Private Sub dbg_pesquisa_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dbg_pesquisa.CellMouseDoubleClick

        ' With no current row, such as in an empty grid, nothing is sent.
        If dbg_pesquisa.CurrentRow Is Nothing Then Exit Sub
        If vNome_Formulario = "rel_custo_adicional" Then
            vPesquisa0 = dbg_pesquisa.Item(1, dbg_pesquisa.CurrentRow.Index).Value
            frm_rel_custo_adicional.txt_id_venda.Text = vPesquisa0
            ' Closing before Focus lets focus land on the caller's sale box.
            Me.Close()
            frm_rel_custo_adicional.txt_id_venda.Focus()
        Else
            If vNome_Formulario = "frm_cad_controle_montagem" Then
                vPesquisa0 = dbg_pesquisa.Item(1, dbg_pesquisa.CurrentRow.Index).Value
                frm_cad_controle_montagem.txt_id_venda.Text = vPesquisa0
                frm_cad_controle_montagem.Focus()
                Me.Close()
                ' Only this branch clears vPesquisa0 after the transfer; the others leave the last
                ' value in it.
                vPesquisa0 = ""
            Else
                If vNome_Formulario = "frm_cad_ordem_compra" Then
                    vPesquisa0 = dbg_pesquisa.Item(1, dbg_pesquisa.CurrentRow.Index).Value
                    ' This branch fills the caller's box but leaves this form open.
                    frm_cad_ordem_compra.txt_id_venda.Text = vPesquisa0
                Else
                    If vNome_Formulario = "frm_cad_requisicao_compra" Then
                        vPesquisa0 = dbg_pesquisa.Item(1, dbg_pesquisa.CurrentRow.Index).Value
                        frm_cad_requisicao_compra.txt_id_venda.Text = vPesquisa0
                        ' The requisition form is refreshed from the new sale number before this
                        ' form closes.
                        frm_cad_requisicao_compra.Atualizar_Form_Requisicao()
                        Me.Close()
                    Else
                        If vNome_Formulario = "frm_agenda" Then
                            vPesquisa0 = dbg_pesquisa.Item(1, dbg_pesquisa.CurrentRow.Index).Value
                            frm_agenda.Txt_Id_Venda.Text = vPesquisa0
                            Me.Close()
                        ElseIf vNome_Formulario = "frm_cad_vendas" Then
                            ' The quote number (column 0) loads the quote, or its sale, in the Vender screen.
                            frm_cad_vendas.txt_id_orcamento.Text = dbg_pesquisa.Item(0, dbg_pesquisa.CurrentRow.Index).Value
                            frm_cad_vendas.Atualizar_Form_Venda()
                            Me.Close()
                        ElseIf vNome_Formulario = "frm_rel_recibo_entrega" Then
                            frm_rel_recibo_entrega.txt_id_venda.Text = dbg_pesquisa.Item(1, dbg_pesquisa.CurrentRow.Index).Value
                            Me.Close()
                            frm_rel_recibo_entrega.txt_id_venda.Focus()
                        ElseIf vNome_Formulario = "frm_cad_cheques_venda" Then
                            frm_cad_cheques_venda.txt_id_venda.Text = dbg_pesquisa.Item(1, dbg_pesquisa.CurrentRow.Index).Value
                            Me.Close()
                            frm_cad_cheques_venda.txt_id_venda.Focus()
                        ElseIf vNome_Formulario = "frm_agenda_financeiro" Then
                            frm_agenda_financeiro.txt_id_venda.Text = dbg_pesquisa.Item(1, dbg_pesquisa.CurrentRow.Index).Value
                            Me.Close()
                            frm_agenda_financeiro.txt_id_venda.Focus()
                        ElseIf vNome_Formulario = "frm_agenda_compra" Then
                            frm_agenda_compra.txt_id_venda.Text = dbg_pesquisa.Item(1, dbg_pesquisa.CurrentRow.Index).Value
                            Me.Close()
                            frm_agenda_compra.txt_id_venda.Focus()
                        ElseIf vNome_Formulario = "frm_cad_saida_funcionario" Then
                            frm_cad_saida_funcionario.txt_id_venda.Text = dbg_pesquisa.Item(1, dbg_pesquisa.CurrentRow.Index).Value
                            Me.Close()
                            frm_cad_saida_funcionario.txt_id_venda.Focus()
                        ElseIf vNome_Formulario = "frm_cad_nf_entrada" Then
                            ' This caller receives the sale number in txt_id_venda_loja rather
                            ' than in a txt_id_venda box.
                            frm_cad_nf_entrada.txt_id_venda_loja.Text = dbg_pesquisa.Item(1, dbg_pesquisa.CurrentRow.Index).Value
                            Me.Close()
                            frm_cad_nf_entrada.txt_id_venda_loja.Focus()
                        Else
                            vPesquisa0 = dbg_pesquisa.Item(1, dbg_pesquisa.CurrentRow.Index).Value
                            If vPesquisa0 = "" Then
                                ' A quote has no sale number: its quote number (column 0) goes to the quote box.
                                frm_cad_vender.TXT_ID_ORCAMENTO.Text = dbg_pesquisa.Item(0, dbg_pesquisa.CurrentRow.Index).Value
                                frm_cad_vender.TXT_ID_ORCAMENTO.Focus()
                            Else
                                frm_cad_vender.TXT_ID_VENDA.Text = vPesquisa0
                                frm_cad_vender.TXT_ID_VENDA.Focus()
                            End If
                            ' Both outcomes close the form only after the caller's box has been
                            ' filled and focused.
                            Me.Close()
                        End If  ' End verifica nome do formulário
                    End If
                End If
            End If
        End If   ' NOME formulário
    End Sub

    Private Sub dbg_pesquisa_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_pesquisa.CellContentClick
    End Sub

    Private Sub txt_pesquisa_TextChanged(sender As Object, e As EventArgs) Handles txt_pesquisa.TextChanged

    End Sub
End Class
