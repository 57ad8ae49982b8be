' Searches the atendimento table by status, user, company range and contact type, then fills
' dbg_atendimento with the rows whose emission date lies in the chosen range, tallying counts and
' value totals per status and coloring each row. It also lists sold venda_b items that have no
' supplier order in dbg_produto_planejado, and lets one of them be dropped from that list. The
' search and the product list both reuse the shared recordset TB, so Carregar_Grid must run right
' after bt_pesquisar_Click opens TB and before anything reopens it. Double-clicks pass the
' selected row's key to other code through the shared vPesquisa0.
Imports System.Data.OleDb
Imports ADODB
Partial Public Class frm_agenda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks one of four queries by which of status and user are filled in; company range and
    ''' contact type filter in every case. In each query the values follow the order of the ?
    ''' placeholders, so the user text is passed twice to match both id_usuario and id_captador.
    ''' </summary>
    Private Sub bt_pesquisar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount available, and Carregar_Grid checks it before
        ' walking the rows.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        If cmb_status.Text <> "" And txt_usuario.Text = "" Then
            TB.Open(Criar_Comando("Select * from atendimento where status = ? and id_empresa >= ? and id_empresa <= ? and tipo_contato= ?", cmb_status.Text, txt_empresa_inicial.Text, txt_empresa_final.Text, cmb_tipo_atendimento.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Carregar_Grid()
        ElseIf cmb_status.Text = "" And txt_usuario.Text <> "" Then
            TB.Open(Criar_Comando("Select * from atendimento where (id_usuario = ? or id_captador = ?) and id_empresa >= ? and id_empresa <= ? and tipo_contato = ?", txt_usuario.Text, txt_usuario.Text, txt_empresa_inicial.Text, txt_empresa_final.Text, cmb_tipo_atendimento.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
            Carregar_Grid()
        ElseIf cmb_status.Text <> "" And txt_usuario.Text <> "" Then
            TB.Open(Criar_Comando("Select * from atendimento where status = ? and (id_usuario = ? or id_captador = ?) and id_empresa >= ? and id_empresa <= ? and tipo_contato = ?", cmb_status.Text, txt_usuario.Text, txt_usuario.Text, txt_empresa_inicial.Text, txt_empresa_final.Text, cmb_tipo_atendimento.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Carregar_Grid()
        Else
            ' When neither status nor user is given, only company range and contact type filter.
            TB.Open(Criar_Comando("Select * from atendimento where id_empresa >= ? and id_empresa <= ? and tipo_contato = ?", txt_empresa_inicial.Text, txt_empresa_final.Text, cmb_tipo_atendimento.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Carregar_Grid()
        End If
    End Sub

    ''' <summary>
    ''' Walks TB and adds one grid row for each record whose data_emissao falls between the two date
    ''' pickers, so the date filter is applied here rather than in SQL. For Aberto and Perdido the
    ''' perspectiva_investimento value is summed; for Fechado, valor_comercializado is summed
    ''' instead.
    ''' </summary>
    Private Sub Carregar_Grid()
        txt_atendimento_aberto.Text = "0,00"
        txt_atendimento_fechado.Text = "0,00"
        txt_atendimento_perdido.Text = "0,00"
        dbg_atendimento.Rows.Clear()
        Dim k As DataGridViewRow
        ' Counters are reset to plain integers only when records exist, because the loop adds to
        ' them with CInt.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            vContador = 1
            txt_atendimento_aberto.Text = 0
            txt_perspectiva_investimento.Text = "0,00"
            txt_atendimento_fechado.Text = 0
            txt_perspectiva_fechado.Text = "0,00"
            txt_atendimento_perdido.Text = 0
            txt_perspectiva_perdido.Text = "0,00"
            txt_total_atendimento.Text = "0"
            While Not TB.EOF
                ' Compares the field against the pickers formatted as dd-MM-yyyy text. Records
                ' outside the range are skipped but still advance vContador.
                If TB.Fields("data_emissao").Value >= Format(dt_data_inicial_atendimento.Value, "dd-MM-yyyy") And TB.Fields("data_emissao").Value <= Format(dt_data_final_atendimento.Value, "dd-MM-yyyy") Then
                    k = New DataGridViewRow
                    ' Once executed, On Error Resume Next stays active for the rest of this
                    ' procedure, so a failing field read or format skips that statement and
                    ' carries on.
                    On Error Resume Next
                    k.CreateCells(dbg_atendimento)
                    ' The sequence number counts every record read. If the 2nd record is out of
                    ' the date range, the shown rows are numbered 1, 3, and so on.
                    k.Cells(0).Value = vContador
                    k.Cells(1).Value = TB.Fields("id_atendimento").Value
                    k.Cells(2).Value = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
                    k.Cells(3).Value = TB.Fields("nome_cliente").Value & "-" & TB.Fields("id_cliente").Value
                    k.Cells(4).Value = TB.Fields("bairro").Value
                    k.Cells(5).Value = TB.Fields("como_conheceu").Value
                    k.Cells(6).Value = TB.Fields("nome_vendedor").Value
                    k.Cells(7).Value = TB.Fields("telefone_01").Value
                    k.Cells(8).Value = TB.Fields("nome_condominio").Value
                    k.Cells(9).Value = TB.Fields("cidade_cliente").Value
                    k.Cells(10).Value = TB.Fields("contato").Value
                    k.Cells(11).Value = TB.Fields("interesse").Value
                    k.Cells(12).Value = TB.Fields("descricao").Value
                    k.Cells(13).Value = TB.Fields("nome_vendedor").Value
                    k.Cells(14).Value = Format(TB.Fields("data_emissao").Value, "dd/MM/yyyy")
                    k.Cells(15).Value = Format(TB.Fields("data_medida").Value, "dd/MM/yyyy")
                    k.Cells(16).Value = Format(TB.Fields("data_apresentacao").Value, "dd/MM/yyyy")
                    k.Cells(17).Value = Format(TB.Fields("perspectiva_investimento").Value, "#####0.00")
                    k.Cells(18).Value = TB.Fields("nome_arquiteto").Value
                    k.Cells(19).Value = TB.Fields("status").Value
                    k.Cells(20).Value = TB.Fields("cmb_perdido").Value
                    k.Cells(21).Value = TB.Fields("motivo_fechamento").Value
                    k.Cells(22).Value = TB.Fields("id_empresa").Value
                    dbg_atendimento.Rows.Add(k)
                    If TB.Fields("status").Value = "Aberto" Then
                        txt_atendimento_aberto.Text = CInt(txt_atendimento_aberto.Text) + 1
                        ' Each running total is parsed back from its textbox, added to and
                        ' reformatted with two decimals; for example, 1500 plus 250 becomes 1750
                        ' shown with two decimals.
                        txt_perspectiva_investimento.Text = Format(CDbl(txt_perspectiva_investimento.Text) + TB.Fields("perspectiva_investimento").Value, "###0.00")
                    End If
                    If TB.Fields("status").Value = "Fechado" Then
                        txt_atendimento_fechado.Text = CInt(txt_atendimento_fechado.Text) + 1
                        txt_perspectiva_fechado.Text = Format(CDbl(txt_perspectiva_fechado.Text) + TB.Fields("valor_comercializado").Value, "###0.00")
                    End If
                    If TB.Fields("status").Value = "Perdido" Then
                        txt_atendimento_perdido.Text = CInt(txt_atendimento_perdido.Text) + 1
                        txt_perspectiva_perdido.Text = Format(CDbl(txt_perspectiva_perdido.Text) + TB.Fields("perspectiva_investimento").Value, "###0.00")
                    End If
                End If
                TB.MoveNext()
                vContador = vContador + 1
            End While
        End If
        ' The total counts only the three tallied statuses. Rows with any other status, such as
        ' Espera, are shown but not counted.
        txt_total_atendimento.Text = CInt(txt_atendimento_aberto.Text) + CInt(txt_atendimento_fechado.Text) + CInt(txt_atendimento_perdido.Text)
        Carregar_Cores_Atendimento()
    End Sub
    ''' <summary>
    ''' Colors every grid row by the text in its situacao column: Fechado green, Aberto blue,
    ''' Perdido red, Espera brown. Any other value keeps the default color.
    ''' </summary>
    Private Sub Carregar_Cores_Atendimento()
        Dim k As Integer
        For k = 0 To dbg_atendimento.RowCount - 1
            If dbg_atendimento.Rows(k).Cells("situacao").Value = "Fechado" Then
                dbg_atendimento.Rows(k).DefaultCellStyle.ForeColor = Color.Green
            ElseIf dbg_atendimento.Rows(k).Cells("situacao").Value = "Aberto" Then
                dbg_atendimento.Rows(k).DefaultCellStyle.ForeColor = Color.Blue
            ElseIf dbg_atendimento.Rows(k).Cells("situacao").Value = "Perdido" Then
                dbg_atendimento.Rows(k).DefaultCellStyle.ForeColor = Color.Red
            ElseIf dbg_atendimento.Rows(k).Cells("situacao").Value = "Espera" Then
                dbg_atendimento.Rows(k).DefaultCellStyle.ForeColor = Color.Brown
            End If
        Next
    End Sub

    Private Sub dbg_atendimento_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_atendimento.CellContentDoubleClick
        vPesquisa0 = ""
        ' Column 1 holds id_atendimento. It is left in the shared vPesquisa0 before the follow-up
        ' dialog opens modally.
        vPesquisa0 = dbg_atendimento.Item(1, dbg_atendimento.CurrentRow.Index).Value
        frm_agenda_pesq_acomp_atendimento.ShowDialog()
    End Sub

    Private Sub dbg_produto_planejado_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_produto_planejado.CellContentDoubleClick
        vPesquisa0 = ""
        ' Column 5 holds id_interno, the key used by the update below.
        vPesquisa0 = dbg_produto_planejado.Item(5, dbg_produto_planejado.CurrentRow.Index).Value
        If vPesquisa0 <> "" Then
            vPesquisa1 = MsgBox("Deseja realmente excluir?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Confirma?")
            If vPesquisa1 = vbNo Then Exit Sub
            ' Instead of deleting the item, stamps it with '999999', so it no longer matches the
            ' empty numero_pedido_fornecedor filter and drops out when the list is rebuilt.
            Criar_Comando("update venda_b set numero_pedido_fornecedor = '999999' where id_interno = ?", vPesquisa0).Execute()
            vPesquisa0 = ""
            Rotina_Filtrar_Produtos()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds dbg_produto_planejado from venda_b items with produto_planejado Nao, no supplier
    ''' order and orc_val ven. It then colors each row by autorizado_compra in column 4: Nao red,
    ''' Sim green. It replaces the shared TB, so any earlier atendimento recordset is discarded.
    ''' </summary>
    Private Sub Rotina_Filtrar_Produtos()
        Dim k As DataGridViewRow
        dbg_produto_planejado.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' A fixed query with no parameters, opened directly on Conexao.
        TB.Open("Select * from venda_b where produto_planejado = 'Nao' and numero_pedido_fornecedor = '' and orc_val = 'ven'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                k = New DataGridViewRow
                k.CreateCells(dbg_produto_planejado)
                k.Cells(0).Value = TB.Fields("id_venda").Value
                k.Cells(1).Value = Format(TB.Fields("data_venda").Value, "dd/MM/yyyy")
                k.Cells(2).Value = TB.Fields("descricao_produto").Value
                k.Cells(3).Value = Format(TB.Fields("quantidade").Value, "##0.00")
                k.Cells(4).Value = TB.Fields("autorizado_compra").Value
                k.Cells(5).Value = TB.Fields("id_interno").Value
                dbg_produto_planejado.Rows.Add(k)
                TB.MoveNext()
            Loop
        End If
        Dim vLinha_Grid As Integer
        For vLinha_Grid = 0 To dbg_produto_planejado.RowCount - 1
            ' Guards the coloring loop so that an error reading a cell skips that row's color and
            ' moves on to the next row.
            On Error Resume Next
            If dbg_produto_planejado.Rows(vLinha_Grid).Cells(4).Value = "Nao" Then
                dbg_produto_planejado.Rows(vLinha_Grid).DefaultCellStyle.ForeColor = Color.Red
            ElseIf dbg_produto_planejado.Rows(vLinha_Grid).Cells(4).Value = "Sim" Then
                dbg_produto_planejado.Rows(vLinha_Grid).DefaultCellStyle.ForeColor = Color.Green
            End If
        Next
    End Sub


End Class
