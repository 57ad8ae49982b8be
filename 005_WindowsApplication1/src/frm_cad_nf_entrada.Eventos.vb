' Event handlers for an incoming-invoice entry form that look up and update database rows when
' fields lose focus or buttons are pressed. Each lookup builds a SQL string with TextoSql. It then
' opens the shared recordset TB over the shared connection Conexao with a client-side cursor, so
' RecordCount gives the row count, and then reads or writes. ID boxes are zero-padded to nine
' digits before querying, so keys are matched in that fixed width. Button6 relies on vPesquisa0,
' vPesquisa1 and vQuantidadeVolume already holding values, and it refreshes the product grid
' afterwards.
Imports CrystalDecisions.Shared
Partial Public Class frm_cad_nf_entrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles each backslash and each single quote so the value can sit between quotes in a SQL
    ''' literal; for example it's becomes it''s and a\b becomes a\\b.
    ''' </summary>
    Private Function TextoSql(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Loads the items of the typed sale into dbg_item_venda. The id is padded to nine digits (45
    ''' becomes 000000045) and written back to the box. Each venda_b row with that id then becomes
    ''' one grid row holding internal id, product code, quantity and description in columns 0 to 3.
    ''' The grid is cleared only when rows are found, so an unknown id leaves the previous items
    ''' shown.
    ''' </summary>
    Private Sub txt_id_venda_loja_LostFocus1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_id_venda_loja.LostFocus
        If txt_id_venda_loja.Text = "" Then
        Else
            txt_id_venda_loja.Text = txt_id_venda_loja.Text.PadLeft(9, "0")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from venda_b where id_venda = '" & TextoSql(txt_id_venda_loja.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                dbg_item_venda.Rows.Clear()
                TB.MoveFirst()
                Do While TB.EOF = False
                    ' CreateCells gives the row the grid's column layout, so Cells(0) to Cells(3)
                    ' exist before values are set.
                    Dim linha As DataGridViewRow = New DataGridViewRow()
                    linha.CreateCells(Me.dbg_item_venda)
                    linha.Cells(0).Value = TB.Fields("id_interno").Value
                    linha.Cells(1).Value = TB.Fields("codigo_produto").Value
                    linha.Cells(2).Value = TB.Fields("quantidade").Value
                    linha.Cells(3).Value = TB.Fields("descricao_produto").Value

                    Me.dbg_item_venda.Rows.Add(linha)
                    TB.MoveNext()
                Loop

            End If
            TB.Close()

        End If
    End Sub


    ''' <summary>
    ''' The empty handlers in this file keep their control events wired but take no action.
    ''' </summary>
    Private Sub cmb_condicao_pagamento_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_condicao_pagamento.SelectedIndexChanged

    End Sub

    Private Sub cmb_descricao_produto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_descricao_produto.SelectedIndexChanged

    End Sub

    Private Sub cmb_fornecedor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_fornecedor.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Looks up the typed user name and copies its id_usuario into txt_id_usuario; an unknown name
    ''' shows a message and returns focus to the combo, and the Retry/Cancel choice is not read.
    ''' </summary>
    Private Sub cmb_nome_usuario_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_nome_usuario.LostFocus
        If cmb_nome_usuario.Text = "" Then
        Else
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from usuario where nome = '" & TextoSql(cmb_nome_usuario.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' From here to the end of the method, runtime errors such as one from comparing a
                ' Null field are ignored and execution moves on.
                On Error Resume Next
                If TB.Fields("id_usuario").Value <> "" Then
                    txt_id_usuario.Text = TB.Fields("id_usuario").Value
                End If
            Else
                MsgBox("Registro não encontrado.", vbRetryCancel, "Erro na escolha.")
                cmb_nome_usuario.Focus()
            End If

        End If
    End Sub

    Private Sub cmb_nome_usuario_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_nome_usuario.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Only pads the purchase order number to nine digits; no lookup is made.
    ''' </summary>
    Private Sub txt_ordem_compra_LostFocus1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_ordem_compra.LostFocus
        If txt_ordem_compra.Text = "" Then
        Else
            txt_ordem_compra.Text = txt_ordem_compra.Text.PadLeft(9, "0")
        End If
    End Sub

    ''' <summary>
    ''' SoNumeros filters the key code; a returned 0 marks the key as rejected, and Handled = True
    ''' keeps that character out of the box.
    ''' </summary>
    Private Sub txt_valor_desconto_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_desconto.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Normalises the discount to three decimals and then recalculates the note total from the
    ''' formatted value. An empty box becomes 0,000. Text such as 12,5 is parsed by CDbl under the
    ''' current culture and shown as 12,500 when comma is the decimal separator.
    ''' </summary>
    Private Sub txt_valor_desconto_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_valor_desconto.LostFocus
        If txt_valor_desconto.Text = "" Then
            txt_valor_desconto.Text = "0,000"
        Else
            Dim vStr As Double
            vStr = CDbl(txt_valor_desconto.Text)
            txt_valor_desconto.Text = vStr.ToString("#0.000")

        End If
        Calcular_Total_Nota()
    End Sub

    Private Sub txt_valor_total_ipi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_valor_total_ipi.TextChanged

    End Sub

    Private Sub txt_valor_desconto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_valor_desconto.TextChanged


    End Sub

    ''' <summary>
    ''' Accepts a service order only if it exists and its status is exactly Aberto; otherwise a
    ''' message is shown, the box is cleared and focus returns so another id must be entered.
    ''' </summary>
    Private Sub txt_id_ordem_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_id_ordem.LostFocus
        If txt_id_ordem.Text = "" Then
        Else
            txt_id_ordem.Text = txt_id_ordem.Text.PadLeft(9, "0")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from ordem_servico where id_ordem = '" & TextoSql(txt_id_ordem.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount = 0 Then
                MsgBox("Registro não encontrado.", vbInformation, "Informação.")
                txt_id_ordem.Text = ""
                txt_id_ordem.Focus()
            Else

                If TB.Fields("status").Value <> "Aberto" Then
                    MsgBox("Esta ordem de serviço não se encontra em aberto.", vbInformation, "Informação")
                    txt_id_ordem.Text = ""
                    txt_id_ordem.Focus()
                End If
            End If
            TB.Close()
        End If
    End Sub

    Private Sub txt_id_ordem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_id_ordem.TextChanged

    End Sub

    ''' <summary>
    ''' Adds the typed depot description to deposito when no row matches it, so a new name typed
    ''' into the combo becomes a stored depot on leaving it; empty text still runs the lookup but
    ''' inserts nothing.
    ''' </summary>
    Private Sub cmb_deposito_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_deposito.LostFocus
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from deposito where descricao_deposito = '" & TextoSql(cmb_deposito.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount = 0 AndAlso cmb_deposito.Text <> "" Then
            Conexao.Execute("insert into deposito (descricao_deposito) values ('" & TextoSql(cmb_deposito.Text) & "')")
        End If
        TB.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The MsgBox result is kept in vPesquisa0 as its numeric text (Yes is 6) and converted
        ' back for the comparison.
        vPesquisa0 = CStr(CInt(MsgBox("Deseja realmente excluir esse cadastro?", vbYesNo + vbQuestion, "Exclusão")))
        If CDbl(vPesquisa0) = vbYes Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Deletion proceeds only when venda_b has no row whose id_deposito equals the depot
            ' text, so depots with items stay.
            TB.Open("Select * from venda_b where id_deposito = '" & TextoSql(cmb_deposito.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount = 0 Then
                Conexao.Execute("delete from deposito where descricao_deposito = '" & TextoSql(cmb_deposito.Text) & "'")
                cmb_deposito.Text = ""

            Else
                MsgBox("Impossível excluir. Existem produtos lançados neste local de estocagem.", vbInformation, "Informação.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Exactly Nao gives MoM; any other text, including empty, gives Sim.
    ''' </summary>
    Private Sub cmb_mercadoria_recebida_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_mercadoria_recebida.LostFocus
        If cmb_mercadoria_recebida.Text = "Nao" Then
            vMercadoriaRecebida = "MoM"
        Else
            vMercadoriaRecebida = "Sim"
        End If
    End Sub

    Private Sub cmb_mercadoria_recebida_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_mercadoria_recebida.SelectedIndexChanged

    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Rotina_Mercadoria_Recebida()
    End Sub

    ''' <summary>
    ''' Marks the sale in venda_a as having its product arrived and then clears the sale id box; an
    ''' empty id does nothing.
    ''' </summary>
    Private Sub Rotina_Mercadoria_Recebida()
        If txt_id_venda_loja.Text = "" Then
        Else
            sql = "update venda_a set produto_chegou = 'Sim' where id_venda = '" & TextoSql(txt_id_venda_loja.Text) & "'"
            Conexao.Execute(sql)
            txt_id_venda_loja.Text = ""

        End If

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Carregar_Grid_Produto()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Reads the current supplier volume of the sale item whose id_interno is vPesquisa1; if no
        ' row matches, whatever vQuantidadeVolumeVenda already held is used.
        TB.Open("Select * from venda_b where id_interno = '" & CInt(vPesquisa1) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            vQuantidadeVolumeVenda = TB.Fields("volume_fornecedor").Value
        End If
        ' Subtracts vQuantidadeVolume from the item volume, for example 10 - 2,5 = 7,5. Replace
        ' then writes 7.5 so the SQL literal uses a dot decimal.
        Total = vQuantidadeVolumeVenda - vQuantidadeVolume
        Conexao.Execute("update venda_b set volume_fornecedor = '" & Replace(Total, ",", ".") & "' where id_interno = '" & CInt(vPesquisa1) & "'")

        ' Removes the nf_compra_b item whose id_interno is vPesquisa0, then reloads the product
        ' grid so it shows both changes.
        Conexao.Execute("delete from nf_compra_b where id_interno = '" & CInt(vPesquisa0) & "'")

        Carregar_Grid_Produto()
    End Sub

    Private Sub dbg_produtos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_produtos.CellContentClick

    End Sub

End Class
