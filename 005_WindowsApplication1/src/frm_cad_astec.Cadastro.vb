' Runs the service-order screen: it checks a linked sale against the client, shows a sale's items
' and purchase-invoice lines, numbers and saves orders, deletes them, logs the last contact, and
' searches them. Every query goes through Comando_Sql, which builds an ADODB command on the shared
' connection and binds the given values in order to the '?' placeholders. That command is either
' executed directly or passed to a recordset's Open, which takes the connection from the command.
' Saving is done in two steps: a new order first gets its number and a minimal row, and then one
' update writes every field on the screen.
Partial Public Class frm_cad_astec
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The code "999999999" skips every check here. An empty code is either refused or replaced by
    ''' nine zeros. Any other code is zero-padded to nine digits before the lookup in venda_a, so
    ''' "123" becomes "000000123".
    ''' </summary>
    Private Sub txt_id_venda_os_LostFocus(sender As Object, e As System.EventArgs) Handles txt_id_venda_os.LostFocus

        If Me.txt_id_venda_os.Text <> "999999999" Then
            If Me.txt_id_venda_os.Text <> "" Then
                Me.txt_id_venda_os.Text = Me.txt_id_venda_os.Text.PadLeft(9, "0")
                TB = New ADODB.Recordset
                TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TB.Open(Comando_Sql("Select * from venda_a where id_venda = ?", Me.txt_id_venda_os.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If TB.RecordCount > 0 Then
                    ' A sale that belongs to a different client code clears the sale date and
                    ' sends focus back, so the mismatch is not carried into the saved order.
                    If TB.Fields("id_cliente").Value <> Me.txt_cliente_os.Text Then
                        MsgBox("Esta venda não corresponde a este cliente.", MsgBoxStyle.Information, "Informação.")
                        Me.txt_data_emissao_venda.Text = ""
                        Me.txt_id_venda_os.Focus()
                    Else
                        Me.txt_endereco_entrega.Text = TB.Fields("endereco_entrega").Value
                        Me.txt_data_emissao_venda.Text = TB.Fields("data_venda").Value

                        Dim Tempo As Integer
                        Dim vData_Emissao_Venda As String = Me.txt_data_emissao_venda.Text
                        Dim vData_Emissao_Os As String = Me.dt_data_emissao_os.Value

                        ' Both dates go through strings and Convert.ToDateTime, so they depend on
                        ' the current culture's date format. For example, a sale dated 400 days
                        ' before the order's emission date gives 400 > 365, and the charge warning
                        ' is shown.
                        Tempo = (Convert.ToDateTime(vData_Emissao_Os) - Convert.ToDateTime(vData_Emissao_Venda)).Days
                        If Tempo > 365 Then
                            MsgBox("Informe ao cliente ,que a Assistência que esta sendo aberta, será COBRADA.", MsgBoxStyle.Information, "Informação.")
                        End If
                    End If
                Else
                    MsgBox("Venda não encontrada.", MsgBoxStyle.Information, "Informação")
                    Me.txt_id_venda_os.Text = ""
                    Me.txt_id_venda_os.Focus()
                End If
                ' The recordset is closed on both the found and the not-found paths.
                TB.Close()
            Else
                ' When vAstec_C_Zero is 0, an empty code is refused with a message. Otherwise it
                ' becomes "000000000", which a later LostFocus looks up in venda_a like any other
                ' code.
                If vAstec_C_Zero = 0 Then
                    MsgBox("Informe um código para venda", MsgBoxStyle.Information, "Informação.")
                Else
                    Me.txt_id_venda_os.Text = "000000000"
                End If
            End If
        End If
    End Sub

    Private Sub txt_id_venda_os_TextChanged(sender As Object, e As System.EventArgs) Handles txt_id_venda_os.TextChanged
    End Sub

    Private Sub dbg_compras_cliente_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_compras_cliente.CellContentClick

    End Sub

    ''' <summary>
    ''' The sale code is read from column 0 of the grid's current row, not from e.RowIndex. It fills
    ''' two grids: the sale's products from venda_b, then the purchase-invoice lines in nf_compra_b
    ''' that carry the same id_venda. Each grid is cleared first, so repeated double-clicks do not
    ''' pile up rows.
    ''' </summary>
    Private Sub dbg_compras_cliente_CellContentDoubleClick1(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dbg_compras_cliente.CellContentDoubleClick
        Me.dbg_itens_nota_entrada.Rows.Clear()
        Me.dbg_produtos_comprados.Rows.Clear()

        vPesquisa0 = Me.dbg_compras_cliente(0, Me.dbg_compras_cliente.CurrentRow.Index).Value
        Dim row2 As DataGridViewRow
        Me.dbg_produtos_comprados.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Comando_Sql("Select * from venda_b where id_venda = ?", vPesquisa0), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                row2 = New DataGridViewRow

                row2.CreateCells(Me.dbg_produtos_comprados)
                ' Shown as day/month/year regardless of how the field is stored.
                row2.Cells(0).Value = Format(TB.Fields("data_venda").Value, "dd/MM/yyyy")
                row2.Cells(1).Value = TB.Fields("descricao_produto").Value
                row2.Cells(2).Value = TB.Fields("complemento").Value
                Me.dbg_produtos_comprados.Rows.Add(row2)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

        ' The same cell is read again, and nothing in between changes it, so both queries use one
        ' sale code.
        vPesquisa0 = Me.dbg_compras_cliente(0, Me.dbg_compras_cliente.CurrentRow.Index).Value
        Dim row3 As DataGridViewRow
        Me.dbg_itens_nota_entrada.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Comando_Sql("Select * from nf_compra_b where id_venda = ?", vPesquisa0), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                row3 = New DataGridViewRow

                row3.CreateCells(Me.dbg_itens_nota_entrada)
                row3.Cells(0).Value = TB.Fields("id_interno").Value
                row3.Cells(1).Value = TB.Fields("quantidade").Value
                row3.Cells(2).Value = TB.Fields("descricao_produto").Value
                row3.Cells(3).Value = TB.Fields("numero_nf").Value
                Me.dbg_itens_nota_entrada.Rows.Add(row3)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Writes today's date and vUsuario as the last contact on the order. With no order number it
    ''' warns the user, returns focus and clears the form through Limpar_Form_Os.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        If Me.txt_id_os.Text <> "" Then
            Comando_Sql("update ordem_servico set ultimo_contato = '" & Format(Now, "yyyy/MM/dd") & "', func_ultimo_contato = ? where id_ordem = ?", vUsuario, Me.txt_id_os.Text).Execute()

        Else
            MsgBox("Informe o codigo da ordem de serviço.", MsgBoxStyle.Information, "Informação.")
            Me.txt_id_os.Focus()
            Limpar_Form_Os()
        End If
    End Sub
    ''' <summary>
    ''' A new order takes its number from empresa.prox_os of the menu's company; the order on the
    ''' screen is then written, and stays on the screen for printing.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        ' A client is required before any number is taken, so a refused save never uses up an
        ' order number.
        If Me.txt_cliente_os.Text = "" Then
            MsgBox("Informe o cliente.", MsgBoxStyle.Information, "Informação.")
            Me.cmb_cliente_os.Focus()
            Exit Sub
        End If
        ' A number is taken only for an order that has none yet. It comes from empresa.prox_os, or
        ' "1" when there is no company row or no value. The counter is advanced before the insert:
        ' prox_os 41 gives this order 000000041 and stores 42. CInt raises an error if prox_os is
        ' not numeric.
        If Me.txt_id_os.Text = "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando_Sql("Select * from empresa where id_empresa = ?", frm_menu.TXT_ID_EMPRESA.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then Me.txt_id_os.Text = "" & TB.Fields("prox_os").Value
            TB.Close()
            If Me.txt_id_os.Text = "" Then Me.txt_id_os.Text = "1"
            Comando_Sql("update empresa set prox_os = ? where id_empresa = ?", CInt(Me.txt_id_os.Text) + 1, frm_menu.TXT_ID_EMPRESA.Text).Execute()
            Me.txt_id_os.Text = Me.txt_id_os.Text.PadLeft(9, "0")
            ' The new row holds only the key, the company and mercadoria_entregue 'N'. The update
            ' below, which runs for both new and existing orders, fills in the rest.
            Comando_Sql("insert into ordem_servico (id_ordem, id_empresa, razao_social_empresa, mercadoria_entregue) values (?, ?, ?, 'N')", Me.txt_id_os.Text, frm_menu.TXT_ID_EMPRESA.Text, frm_menu.CMB_RAZAO_EMPRESA.Text).Execute()
        End If
        ' The first checked option wins, in the order Regulagem, Marcenaria, Acessório, Fábrica.
        ' With none checked, an empty string is stored.
        Dim vTipo As String = If(Me.opt_regulagem.Checked, "Regulagem", If(Me.opt_marcenaria.Checked, "Marcenaria", If(Me.opt_acessorio.Checked, "Acessório", If(Me.opt_fabrica.Checked, "Fábrica", ""))))
        ' The placeholders are positional, so the value list below must follow this column order
        ' exactly, with id_ordem last.
        sql = "update ordem_servico set prioridade_os = ?, modelo_os = ?, id_usuario = ?, id_cliente = ?, razao_social = ?, data_emissao = ?, endereco = ?, numero = ?, bairro = ?, cidade = ?, complemento = ?, uf = ?, telefone_1 = ?, telefone_2 = ?, produto = ?, garantia = ?, defeito = ?, valor = ?, id_venda = ?, status = ?, solicitado_por = ?, data_agendamento = ?, observacao = ?, ligar_antes = ?, preferencia_dia = ?, preferencia_hora = ?, montador = ?, endereco_entrega = ?, data_emissao_venda = ?, tipo_finalizacao = ? where id_ordem = ?"
        ' CDbl reads the amount in the current culture, and Replace turns the resulting text into
        ' a dot decimal, so "12,5" under a comma-decimal culture is sent as "12.5". An empty
        ' amount makes CDbl raise an error. A sale date that is not a valid date is stored as an
        ' empty string.
        Comando_Sql(sql, Me.cmb_prioridade.Text, Me.cmb_modelo_os.Text, Me.txt_usuario_os.Text, Me.txt_cliente_os.Text, Me.cmb_cliente_os.Text, Format(Me.dt_data_emissao_os.Value, "yyyy-MM-dd"), Me.txt_endereco_os.Text, Me.txt_numero_os.Text, Me.txt_bairro_os.Text, Me.txt_cidade_os.Text, Me.txt_complemento.Text, Me.cmb_uf_os.Text, Me.txt_telefone_1_os.Text, Me.txt_telefone_2_os.Text, Me.txt_produto_os.Text,
            Me.cmb_assistencia_na_garantia.Text, Me.txt_defeito_os.Text, Replace(CDbl(Me.txt_valor_os.Text), ",", "."), Me.txt_id_venda_os.Text, Me.cmb_status_os.Text, Me.txt_solicitado_por_os.Text, Format(Me.dt_data_agendamento_os.Value, "yyyy-MM-dd"), Me.txt_observacao_os.Text, Me.cmb_ligar_antes_os.Text, Me.cmb_preferencia_dia_os.Text, Me.cmb_preferencia_hora_os.Text,
            Me.cmb_montador.Text, Me.txt_endereco_entrega.Text, If(IsDate(Me.txt_data_emissao_venda.Text), Format(CDate(Me.txt_data_emissao_venda.Text), "yyyy-MM-dd"), ""), vTipo, Me.txt_id_os.Text).Execute()
    End Sub

    ''' <summary>
    ''' Deletes only after a Yes answer, then clears the form so the removed order is not left on
    ''' screen.
    ''' </summary>
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        If Me.txt_id_os.Text <> "" Then
            If MsgBox("Deseja realmente excluir?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exclusão") = MsgBoxResult.Yes Then
                Comando_Sql("delete from ordem_servico where id_ordem = ?", Me.txt_id_os.Text).Execute()
                Limpar_Form_Os()
            End If
        Else
            MsgBox("Informe o codigo da ordem de serviço.", MsgBoxStyle.Information, "Informação.")
            Me.txt_id_os.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The search tab's filters: status (Todos for any), client names from the first to the last
    ''' (to the end when the last is empty) and emission dates.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Values are added in the same order as the placeholders they fill. The optional filters
        ' below append both the clause and its value together, so the positions stay aligned.
        Dim vValores As New List(Of Object) From {Format(Me.dt_data_inicial.Value, "yyyy-MM-dd"), Format(Me.dt_data_final.Value, "yyyy-MM-dd"), Me.txt_nome_inicial.Text}
        sql = "Select * from ordem_servico where data_emissao >= ? and data_emissao <= ? and razao_social >= ?"
        If Me.txt_nome_final.Text <> "" Then
            sql = sql & " and razao_social <= ?"
            vValores.Add(Me.txt_nome_final.Text)
        End If
        If Me.cmb_tipo_pesquisa.Text <> "" And Me.cmb_tipo_pesquisa.Text <> "Todos" Then
            sql = sql & " and status = ?"
            vValores.Add(Me.cmb_tipo_pesquisa.Text)
        End If
        Carregar_Grid_OS(Comando_Sql(sql & " order by id_ordem", vValores.ToArray))
    End Sub

    Private Sub grp_ordens_montagem_Selected(sender As System.Object, e As System.Windows.Forms.TabControlEventArgs) Handles grp_ordens_montagem.Selected
        ' Selecting the second tab, index 1, reloads the grid through the Carregar_Grid_OS
        ' overload that takes no command.
        If Me.grp_ordens_montagem.SelectedIndex = 1 Then
            Carregar_Grid_OS()
        End If
    End Sub

    Private Sub cmb_cliente_os_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmb_cliente_os.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Only the "AsFin" model offers a finishing type. Any other model hides the panel and unchecks
    ''' all four options, so vTipo is saved as an empty string.
    ''' </summary>
    Private Sub cmb_modelo_os_LostFocus(sender As Object, e As System.EventArgs) Handles cmb_modelo_os.LostFocus
        If Me.cmb_modelo_os.Text = "AsFin" Then
            Me.pnl_tipo_finalizacao.Visible = True
        Else
            Me.pnl_tipo_finalizacao.Visible = False
            Me.opt_regulagem.Checked = False
            Me.opt_marcenaria.Checked = False
            Me.opt_acessorio.Checked = False
            Me.opt_fabrica.Checked = False
        End If
    End Sub
    Private Sub cmb_modelo_os_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmb_modelo_os.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when an option is checked and when it is unchecked, so choosing a
    ''' type closes the panel. The unchecking in cmb_modelo_os_LostFocus also runs these handlers,
    ''' which only hide the panel again.
    ''' </summary>
    Private Sub opt_regulagem_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles opt_regulagem.CheckedChanged
        Me.pnl_tipo_finalizacao.Visible = False
    End Sub

    Private Sub opt_marcenaria_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles opt_marcenaria.CheckedChanged
        Me.pnl_tipo_finalizacao.Visible = False
    End Sub

    Private Sub opt_acessorio_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles opt_acessorio.CheckedChanged
        Me.pnl_tipo_finalizacao.Visible = False
    End Sub

    Private Sub opt_fabrica_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles opt_fabrica.CheckedChanged
        Me.pnl_tipo_finalizacao.Visible = False
    End Sub

    Private Sub cmb_cliente_os_MarginChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_cliente_os.MarginChanged
    End Sub

    ''' <summary>
    ''' Each value is turned into text (Nothing becomes an empty string) and appended as a varchar
    ''' input parameter in argument order. The '?' marks are therefore bound by position. The
    ''' declared size is kept at least 1, so an empty string still gets a valid length. The command
    ''' is returned without being executed.
    ''' </summary>
    Private Function Comando_Sql(ByVal vSql As String, ByVal ParamArray vValores() As Object) As ADODB.Command
        Dim Cmd As New ADODB.Command
        Cmd.ActiveConnection = Conexao
        Cmd.CommandText = vSql
        For Each vValor As Object In vValores
            Dim vTexto As String = Convert.ToString(vValor)
            Cmd.Parameters.Append(Cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, vTexto.Length), vTexto))
        Next
        Return Cmd
    End Function
End Class
