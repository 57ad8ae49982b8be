' Fills a grid of indication credits from controle_indicador, totals those credits by status and
' lets the user mark a person's status 1 rows as status 2. It also flips flags on sales in two
' other grids, resolves a store name to its id and keeps a month field numeric. The indication
' search relies on state other handlers set first: chk_arquiteto_Click picks vTipoIndicador and
' clears the code, and the LostFocus lookup writes the client or architect id into
' txt_cliente_credito. All queries go through the shared Conexao and, apart from the store lookup,
' the shared TB recordset, and every typed value is escaped with SqlTexto.
Imports SyroVo.Assinatura
Imports SyroVo.Autorizacao
Imports SyroVo.Consulta
Imports SyroVo.InutilizarNumDocFiscal
Imports SyroVo.Servicos
Imports MySql.Data.MySqlClient

Partial Public Class frm_pesq_gerenciamento_venda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds dbg_creditos from scratch and recomputes six totals: vvalor1 is credit, vvalor2 is
    ''' third-party credit, vvalor3 is their sum, and vvalor4 to vvalor6 are the combined credit for
    ''' status 0, 1 and 2. The totals are shown in lbl_valor1 to lbl_valor6.
    ''' </summary>
    Private Sub Pesquisar_Indicacoes()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        If txt_cliente_credito.Text <> "" Then
            ' A chosen person narrows by person and indicator type and ignores the status combo.
            TB.Open("Select * from controle_indicador where id_cliente_1 = '" & SqlTexto(txt_cliente_credito.Text) & "' and tipo_indicador = '" & vTipoIndicador & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Else

            If cmb_status.Text = "" Then
                TB.Open("Select * from controle_indicador", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Else
                ' Only the first character of the combo text is used as the status code, so each
                ' item must begin with its code.
                TB.Open("Select * from controle_indicador where status = '" & SqlTexto(Mid(cmb_status.Text, 1, 1)) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            End If
        End If

        dbg_creditos.Rows.Clear()
        ' The totals are shared fields, so they are zeroed here to keep a new search from adding
        ' to the previous one.
        vvalor1 = 0
        vvalor2 = 0
        vvalor3 = 0
        vvalor4 = 0
        vvalor5 = 0
        vvalor6 = 0

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While TB.EOF = False
                ' This reset has no lasting effect because vvalor3 is recomputed below from the
                ' running totals, so after the loop it holds the grand total. For example, rows
                ' (100, 20) and (50, 0) leave vvalor1 = 150, vvalor2 = 20 and vvalor3 = 170.
                vvalor3 = 0
                ' Cria uma linha para inserir valores no DataGridView '
                Dim linha As New DataGridViewRow
                ' From here to the end of the procedure a failing statement, such as a field read,
                ' is skipped and the loop carries on with the next statement.
                On Error Resume Next
                linha.CreateCells(dbg_creditos)

                linha.Cells(0).Value = TB.Fields("id_interno").Value
                linha.Cells(1).Value = TB.Fields("id_venda_1").Value
                linha.Cells(2).Value = Format(TB.Fields("data_venda_1").Value, "dd/MM/yyyy")
                linha.Cells(3).Value = TB.Fields("id_cliente_1").Value
                linha.Cells(4).Value = TB.Fields("razao_social_1").Value
                linha.Cells(5).Value = Format(TB.Fields("valor_credito").Value, "currency")
                linha.Cells(6).Value = Format(TB.Fields("valor_credito_terceiro").Value, "currency")
                linha.Cells(7).Value = Format(TB.Fields("pontos_utilizados").Value, "currency")
                ' The balance is credit plus third-party credit minus points used; for example,
                ' 100 + 20 - 30 gives 90.
                linha.Cells(8).Value = Format((TB.Fields("valor_credito").Value + TB.Fields("valor_credito_terceiro").Value - TB.Fields("pontos_utilizados").Value), "currency")
                ' The sale values are plain two-decimal numbers, while the credit columns use the
                ' currency format.
                linha.Cells(9).Value = Format(TB.Fields("valor_bruto_venda").Value, "##0.00")
                linha.Cells(10).Value = Format(TB.Fields("valor_liquido_venda").Value, "##0.00")
                linha.Cells(11).Value = TB.Fields("status").Value
                linha.Cells(12).Value = TB.Fields("tipo_indicador").Value

                vvalor1 = vvalor1 + TB.Fields("valor_credito").Value
                vvalor2 = vvalor2 + TB.Fields("valor_credito_terceiro").Value
                vvalor3 = vvalor1 + vvalor2
                ' The status is bucketed into totals 4, 5 or 6. Any other status value still
                ' counts in vvalor1 to vvalor3 but in none of the status totals.
                If linha.Cells(11).Value = "0" Then
                    vvalor4 = vvalor4 + TB.Fields("valor_credito").Value + TB.Fields("valor_credito_terceiro").Value
                Else
                    If linha.Cells(11).Value = "1" Then
                        vvalor5 = vvalor5 + TB.Fields("valor_credito").Value + TB.Fields("valor_credito_terceiro").Value
                    Else
                        If linha.Cells(11).Value = "2" Then
                            vvalor6 = vvalor6 + TB.Fields("valor_credito").Value + TB.Fields("valor_credito_terceiro").Value
                        End If
                    End If
                End If

                dbg_creditos.Rows.Add(linha)
                TB.MoveNext()
            Loop
        End If

        ' Colouring runs as a separate pass after every row is added. Status 0 is orange, 1 is
        ' green and 2 is red, and other values keep the default colour.
        For i = 0 To dbg_creditos.RowCount - 1
            If dbg_creditos.Rows(i).Cells(11).Value = "0" Then
                dbg_creditos.Rows(i).DefaultCellStyle.ForeColor = Color.Orange
            Else
                If dbg_creditos.Rows(i).Cells(11).Value = "1" Then
                    dbg_creditos.Rows(i).DefaultCellStyle.ForeColor = Color.Green
                Else
                    If dbg_creditos.Rows(i).Cells(11).Value = "2" Then
                        dbg_creditos.Rows(i).DefaultCellStyle.ForeColor = Color.Red
                    End If
                End If
            End If

            ' Column 8 is the balance, so a negative balance is drawn white on black.
            If dbg_creditos.Rows(i).Cells(8).Value < 0 Then
                dbg_creditos.Rows(i).Cells(8).Style.BackColor = Color.Black
                dbg_creditos.Rows(i).Cells(8).Style.ForeColor = Color.White
            End If

        Next

        lbl_valor1.Text = Format(vvalor1, "currency")
        lbl_valor2.Text = Format(vvalor2, "currency")
        lbl_valor3.Text = Format(vvalor3, "currency")
        lbl_valor4.Text = Format(vvalor4, "currency")
        lbl_valor5.Text = Format(vvalor5, "currency")
        lbl_valor6.Text = Format(vvalor6, "currency")
    End Sub

    ''' <summary>
    ''' Leaving the name combo turns the typed name into a code before a search or a settlement uses
    ''' it.
    ''' </summary>
    Private Sub cmb_cliente_credito_LostFocus(sender As Object, e As EventArgs) Handles cmb_cliente_credito.LostFocus
        Consultar_Cliente_Indicador()
    End Sub

    ''' <summary>
    ''' The checkbox decides which table the name is looked up in: arquiteto when it is checked,
    ''' cliente otherwise.
    ''' </summary>
    Private Sub Consultar_Cliente_Indicador()
        If chk_arquiteto.Checked = False Then
            Consultar_Codigo_Cliente_Credito()
        Else
            Consultar_Codigo_Arquiteto_Credito()
        End If

    End Sub


    ''' <summary>
    ''' Matches razao_social exactly and takes the id of the first matching row. If nothing matches,
    ''' the previous code stays in txt_cliente_credito. An empty combo clears the code.
    ''' </summary>
    Private Sub Consultar_Codigo_Cliente_Credito()

        If cmb_cliente_credito.Text <> "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from cliente where razao_social = '" & SqlTexto(cmb_cliente_credito.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_cliente_credito.Text = TB.Fields("id_cliente").Value

            End If
        Else
            txt_cliente_credito.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same lookup as for clients, but it matches arquiteto.nome and returns id_arquiteto.
    ''' </summary>
    Private Sub Consultar_Codigo_Arquiteto_Credito()

        If cmb_cliente_credito.Text <> "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from arquiteto where nome = '" & SqlTexto(cmb_cliente_credito.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_cliente_credito.Text = TB.Fields("id_arquiteto").Value

            End If
        Else
            txt_cliente_credito.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Changes only status 1 rows for the resolved person to status 2, then refreshes the grid.
    ''' Without a resolved code nothing is changed.
    ''' </summary>
    Private Sub bt_baixar_Click(sender As Object, e As EventArgs) Handles bt_baixar.Click

        If txt_cliente_credito.Text <> "" Then

            ' The indicator type here comes straight from the checkbox ('A' or 'C'), matching the
            ' value chk_arquiteto_Click stores in vTipoIndicador.
            If chk_arquiteto.Checked = True Then
                Conexao.Execute("update controle_indicador set status = '2' where id_cliente_1 = '" & SqlTexto(txt_cliente_credito.Text) & "' and status = '1' and tipo_indicador = 'A'")

                Pesquisar_Indicacoes()

            Else
                Conexao.Execute("update controle_indicador set status = '2' where id_cliente_1 = '" & SqlTexto(txt_cliente_credito.Text) & "' and status = '1' and tipo_indicador = 'C'")

                Pesquisar_Indicacoes()

            End If

        End If

    End Sub

    Private Sub chk_arquiteto_CheckedChanged(sender As Object, e As EventArgs) Handles chk_arquiteto.CheckedChanged

    End Sub

    Private Sub cmb_cliente_credito_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles cmb_cliente_credito.PreviewKeyDown



    End Sub

    Private Sub cmb_cliente_credito_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_cliente_credito.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Click is raised after the CheckBox has toggled, so Checked already holds the new state here.
    ''' The list is cleared before reloading so names are not appended twice, and the code, so a
    ''' code from the other list is never searched with the new type.
    ''' </summary>
    Private Sub chk_arquiteto_Click(sender As Object, e As EventArgs) Handles chk_arquiteto.Click
        txt_cliente_credito.Text = ""
        If chk_arquiteto.Checked = False Then
            cmb_cliente_credito.Items.Clear()
            Carregar_Cliente_Credito()
            ' Pesquisar_Indicacoes filters on vTipoIndicador whenever a person code is set.
            vTipoIndicador = "C"
        Else
            cmb_cliente_credito.Items.Clear()
            Carregar_Arquiteto_Credito()
            vTipoIndicador = "A"
        End If
    End Sub

    ''' <summary>
    ''' Opens the default instance of the indicator register form as a child of frm_menu.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        frm_cad_controle_indicador.MdiParent = frm_menu
        frm_cad_controle_indicador.Show()

    End Sub

    Private Sub dbg_creditos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_creditos.CellContentClick

    End Sub

    ''' <summary>
    ''' Double-clicking a credit row loads that record by id_interno (column 0) into
    ''' frm_cad_baixa_pontuacao and shows it. Because of On Error Resume Next, a field that cannot
    ''' be read leaves its text box unchanged and the rest are still filled.
    ''' </summary>
    Private Sub dbg_creditos_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_creditos.CellContentDoubleClick
        On Error Resume Next

        vPesquisa0 = dbg_creditos.Item(0, dbg_creditos.CurrentRow.Index).Value


        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The recordset is only read here, so the batch lock type does not affect the outcome.
        TB.Open("Select * from controle_indicador where id_interno = '" & SqlTexto(vPesquisa0) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)

        If TB.RecordCount > 0 Then
            On Error Resume Next
            frm_cad_baixa_pontuacao.txt_id_interno.Text = vPesquisa0
            frm_cad_baixa_pontuacao.txt_id_venda.Text = TB.Fields("id_venda_1").Value
            frm_cad_baixa_pontuacao.txt_codigo_cliente.Text = TB.Fields("id_cliente_1").Value
            frm_cad_baixa_pontuacao.txt_nome_cliente.Text = TB.Fields("razao_social_1").Value
            frm_cad_baixa_pontuacao.txt_pontos.Text = TB.Fields("valor_credito").Value
            frm_cad_baixa_pontuacao.txt_pontos_terceiro.Text = TB.Fields("valor_credito_terceiro").Value
            frm_cad_baixa_pontuacao.txt_pontos_utilizados.Text = TB.Fields("pontos_utilizados").Value
            ' The total uses the same formula as the grid's balance column, so both show the same
            ' figure.
            frm_cad_baixa_pontuacao.txt_total.Text = ((TB.Fields("valor_credito").Value + TB.Fields("valor_credito_terceiro").Value) - TB.Fields("pontos_utilizados").Value)
            frm_cad_baixa_pontuacao.txt_observacao.Text = TB.Fields("observacao").Value
            frm_cad_baixa_pontuacao.MdiParent = frm_menu
            frm_cad_baixa_pontuacao.Show()
        End If
    End Sub

    Private Sub cmb_fornecedor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_fornecedor.SelectedIndexChanged

    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        frm_cad_requisicao_compra.MdiParent = frm_menu
        frm_cad_requisicao_compra.Show()

    End Sub

    Private Sub dbg_contratos_pendentes_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_contratos_pendentes.CellContentClick

    End Sub

    ''' <summary>
    ''' Double-clicking a pending-contract row flips contrato_ok between 'Sim' and 'Nao' for the
    ''' sale in column 0, then reloads the grid. Any other stored value is left unchanged.
    ''' </summary>
    Private Sub dbg_contratos_pendentes_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_contratos_pendentes.CellContentDoubleClick
        vPesquisa0 = dbg_contratos_pendentes.Item(0, dbg_contratos_pendentes.CurrentRow.Index).Value

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from venda_a where id_venda = '" & SqlTexto(vPesquisa0) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.Fields("contrato_ok").Value = "Nao" Then
            sql = "update venda_a set contrato_ok = 'Sim' where id_venda = '" & SqlTexto(vPesquisa0) & "'"
            Conexao.Execute(sql)
        Else
            If TB.Fields("contrato_ok").Value = "Sim" Then
                sql = "update venda_a set contrato_ok = 'Nao' where id_venda = '" & SqlTexto(vPesquisa0) & "'"
                Conexao.Execute(sql)
            End If
        End If

        ' The rows are cleared before the reload so they are not duplicated.
        dbg_contratos_pendentes.Rows.Clear()
        Carregar_Resumo_Contrato()
    End Sub

    Private Sub dbg_financeiro_pendente_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_financeiro_pendente.CellContentClick

    End Sub

    ''' <summary>
    ''' Double-clicking a pending-finance row flips cheque_pre_recebido between 'Sim' and 'Nao'. In
    ''' both directions it also stamps acompanhamento.liberacao_financeira_real with today's date,
    ''' then reloads the grid.
    ''' </summary>
    Private Sub dbg_financeiro_pendente_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dbg_financeiro_pendente.CellContentDoubleClick
        vPesquisa0 = dbg_financeiro_pendente.Item(0, dbg_financeiro_pendente.CurrentRow.Index).Value

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from venda_a where id_venda = '" & SqlTexto(vPesquisa0) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.Fields("cheque_pre_recebido").Value = "Sim" Then
            ' The date is written as yyyy-MM-dd text, the form a MySQL date column accepts.
            sql = "update acompanhamento set liberacao_financeira_real = '" & Format(Now, "yyyy-MM-dd") & "' where id_venda = '" & SqlTexto(vPesquisa0) & "'"
            Conexao.Execute(sql)

            sql = "update venda_a set cheque_pre_recebido = 'Nao' where id_venda = '" & SqlTexto(vPesquisa0) & "'"
            Conexao.Execute(sql)
        Else

            If TB.Fields("cheque_pre_recebido").Value = "Nao" Then
                sql = "update acompanhamento set liberacao_financeira_real = '" & Format(Now, "yyyy-MM-dd") & "' where id_venda = '" & SqlTexto(vPesquisa0) & "'"
                Conexao.Execute(sql)
                sql = "update venda_a set cheque_pre_recebido = 'Sim' where id_venda = '" & SqlTexto(vPesquisa0) & "'"
                Conexao.Execute(sql)
            End If
        End If

        dbg_financeiro_pendente.Rows.Clear()
        Carregar_Resumo_Financeiro()
    End Sub

    Private Sub cmb_empresa_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_empresa.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Resolves the store name to its id_empresa when the combo loses focus. An unknown name shows
    ''' a message and keeps the old id, and an empty combo clears it.
    ''' </summary>
    Private Sub cmb_loja_nf_LostFocus(sender As Object, e As EventArgs) Handles cmb_loja_nf.LostFocus
        If cmb_loja_nf.Text <> "" Then
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPesq.Open("Select * from empresa where razao_social = '" & SqlTexto(cmb_loja_nf.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TBPesq.RecordCount > 0 Then
                On Error Resume Next
                txt_id_loja_nf.Text = TBPesq.Fields("id_empresa").Value

            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
            End If

            ' TBPesq is closed on both the found and not-found paths.
            TBPesq.Close()
        Else
            txt_id_loja_nf.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' SoNumeros returns 0 for a character the field should refuse, and setting Handled drops that
    ''' keystroke.
    ''' </summary>
    Private Sub txt_meses_anteriores_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_meses_anteriores.KeyPress
        Dim sCaracter As Short

        sCaracter = Asc(e.KeyChar)
        sCaracter = SoNumeros(sCaracter)

        If sCaracter = 0 Then
            e.Handled = True
        End If
    End Sub

    ' Escapa um valor para uso dentro de um literal de texto SQL
    Private Function SqlTexto(ByVal valor As String) As String
        ' Nothing becomes an empty string, so concatenating it into a query never fails.
        If valor Is Nothing Then Return ""
        ' Backslashes are doubled because MySQL treats them as escapes inside string literals, and
        ' single quotes are doubled so they stay inside the literal. For example, O'Neil\ becomes
        ' O''Neil\\.
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function
End Class
