''' <summary>
''' Produces a delivery receipt for a sale, generated either from the sale or from the purchase
''' invoice, and notifies the customer by SMS. Entering a sale id loads its undelivered items into
''' the grid. Generating then does several things in order: in sale mode it marks the rows flagged
''' "S" as delivered, looks up the customer's mobile, sends the SMS when enabled, opens the matching
''' report form and stamps the actual delivery date. Every query goes through Comando_Parametro,
''' which binds one text value to a single "?" placeholder. The shared TB recordset is reopened and
''' closed by each loader, so those loaders cannot run nested.
''' </summary>
Public Class frm_rel_recibo_entrega

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub txt_id_venda_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_id_venda.LostFocus
        If txt_id_venda.Text = "" Then Exit Sub
        ' Pads with leading zeros to nine characters before querying, e.g. "123" becomes
        ' "000000123". An empty box skips the reload.
        txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0"c)


        Carregar_Grid_Produto()

    End Sub
    ''' <summary>
    ''' Rebuilds the grid from the venda_b rows of this sale whose mercadoria_entregue is not 'Sim'.
    ''' It fills id_interno, quantity and description into the first three cells, and any other
    ''' cells stay empty.
    ''' </summary>
    Private Sub Carregar_Grid_Produto()

        dbg_produtos.Rows.Clear()


        TB = New ADODB.Recordset
        With TB
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(Comando_Parametro("Select * from venda_b where mercadoria_entregue <>'Sim' and id_venda = ?", txt_id_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End With

        ' The client-side cursor makes RecordCount usable here. With no matching rows the grid
        ' just stays cleared.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF


                With dbg_produtos

                    Dim linha As DataGridViewRow = New DataGridViewRow
                    linha.CreateCells(dbg_produtos)
                    linha.Cells(0).Value = TB.Fields("id_interno").Value
                    linha.Cells(1).Value = TB.Fields("quantidade").Value
                    linha.Cells(2).Value = TB.Fields("descricao_produto").Value
                    dbg_produtos.Rows.Add(linha)


                End With


                TB.MoveNext()
            Loop

        End If
        TB.Close()

    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click

        Rotina_Gerar()

    End Sub
    ''' <summary>
    ''' Shared by the Generate button and F4. Both checks must pass before anything is written or
    ''' shown.
    ''' </summary>
    Private Sub Rotina_Gerar()

        If txt_id_venda.Text = "" Then
            MsgBox("Informe o codigo da venda.", MsgBoxStyle.Information, "Informação.")
            txt_id_venda.Focus()
            Exit Sub
        End If

        If opt_pela_compra.Checked = False And opt_pela_venda.Checked = False Then
            MsgBox("Escolha se o recibo de entrega deve ser gerado pela venda ou pela N.F. Compra.", MsgBoxStyle.Information, "Informação.")
            Exit Sub
        End If

        If opt_pela_venda.Checked = True Then

            ' Only rows whose "entregue" cell holds exactly "S" are updated, one UPDATE per row
            ' keyed by id_interno. Other rows stay pending and reappear on the next load.
            For I As Integer = 0 To dbg_produtos.RowCount - 1
                If dbg_produtos.Rows(I).Cells("entregue").Value = "S" Then

                    sql = "update venda_b set mercadoria_entregue = 'Sim' where id_interno = ?"
                    Comando_Parametro(sql, dbg_produtos.Rows(I).Cells("id_interno").Value).Execute()

                End If

            Next

            procurando_celular_cliente()
            frm_rel_recibo_entrega_venda_mostra.Show()
        ElseIf opt_pela_compra.Checked = True Then 'pela compra

            procurando_celular_cliente()
            frm_rel_recibo_entrega_compra_mostra.Show()
        End If

        ' Runs in both modes, after the report form is shown. It writes today's date formatted as
        ' yyyy-MM-dd into acompanhamento for this sale.
        If txt_id_venda.Text <> "" Then
            sql = "update acompanhamento set programacao_entrega_real = '" & Format(Now, "yyyy-MM-dd") & "' where id_venda = ?"
            Comando_Parametro(sql, txt_id_venda.Text).Execute()
        End If


    End Sub
    ''' <summary>
    ''' Reads the sale header for id_cliente, then the customer row. Only a non-null, non-empty
    ''' celular is copied to vPesquisa3 and passed to enviar_sms_entrega. A missing sale or customer
    ''' sends nothing.
    ''' </summary>
    Private Sub procurando_celular_cliente()

        TB = New ADODB.Recordset
        With TB
            .CursorLocation = ADODB.CursorLocationEnum.adUseClient
            .Open(Comando_Parametro("Select * from venda_a where id_venda = ?", txt_id_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        End With

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            TBPesq = New ADODB.Recordset
            With TBPesq
                .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                .Open(Comando_Parametro("Select * from cliente where id_cliente = ?", TB.Fields("id_cliente").Value), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            End With

            If TBPesq.RecordCount > 0 Then
                TBPesq.MoveFirst()

                If Not IsDBNull(TBPesq.Fields("celular").Value) AndAlso TBPesq.Fields("celular").Value <> "" Then
                    vPesquisa3 = TBPesq.Fields("celular").Value
                    Call enviar_sms_entrega()
                End If

            End If

            TBPesq.Close()

        End If

        TB.Close()

    End Sub
    ''' <summary>
    ''' Sends only when vUsar_SMS and vEntrega_Mercadoria_SMS are both "Sim" and a number is
    ''' present. The number gets a "55" prefix, so "11999990000" goes out as "5511999990000". Each
    ''' send adds one to empresa.quantidade_sms. When delivery SMS is enabled, vPesquisa3 is cleared
    ''' afterwards so a later call cannot reuse it.
    ''' </summary>
    Private Sub enviar_sms_entrega()

        If vUsar_SMS = "Sim" Then

            If vEntrega_Mercadoria_SMS = "Sim" Then

                If vPesquisa3 <> "" Then

                    Dim servico1 As New WindowsApplication1.WebServicePelvatec.ServicosPelvatec

                    vPesquisa0 = servico1.enviarSMS(vUsuarioSMS, vSenhaSMS, "55" & vPesquisa3, "Parabens! Sua mercadoria esta saindo para entrega.")

                    sql = "update empresa set quantidade_sms = quantidade_sms + 1"
                    Conexao.Execute(sql)
                End If
                vPesquisa3 = ""
            End If

        End If


    End Sub
    ''' <summary>
    ''' Creates a command on the shared Conexao with one input parameter, p1, of type adVarChar and
    ''' size 255. The text must therefore contain exactly one "?", and the value is always bound as
    ''' text.
    ''' </summary>
    Private Function Comando_Parametro(ByVal texto As String, ByVal valor As Object) As ADODB.Command
        Dim comando As New ADODB.Command
        comando.ActiveConnection = Conexao
        comando.CommandText = texto
        comando.Parameters.Append(comando.CreateParameter("p1", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, valor))
        Return comando
    End Function
    ''' <summary>
    ''' F4 runs the same routine as the Generate button, and Escape closes the form.
    ''' </summary>
    Private Sub frm_rel_recibo_entrega_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Rotina_Gerar()
            Exit Sub
        End If

        If e.KeyCode = Keys.Escape Then
            Me.Close()
            Exit Sub
        End If
    End Sub

    Private Sub frm_rel_recibo_entrega_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is swallowed and turned into Tab, so it moves focus to the next control.
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_recibo_entrega_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The product group starts disabled and is enabled only once a sale id is present and the
        ' by-sale option is chosen.
        grp_produtos.Enabled = False


        dbg_produtos.Rows.Clear()
        dbg_produtos.AlternatingRowsDefaultCellStyle.BackColor = System.Drawing.Color.LightYellow
        ' Widths are set by column index, so reordering the grid's columns changes which column
        ' gets which width.
        dbg_produtos.Columns(0).Width = 73
        dbg_produtos.Columns(1).Width = 50
        dbg_produtos.Columns(2).Width = 380
        dbg_produtos.Columns(3).Width = 100

    End Sub

    Private Sub opt_pela_venda_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt_pela_venda.CheckedChanged

        ' With no sale id, changing the option leaves the group's enabled state as it was.
        If txt_id_venda.Text = "" Then Exit Sub

        If opt_pela_venda.Checked = True Then
            grp_produtos.Enabled = True
        End If

    End Sub

    Private Sub opt_pela_compra_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt_pela_compra.CheckedChanged
        ' Choosing the purchase option disables the grid, because that mode marks no items
        ' delivered.
        If txt_id_venda.Text = "" Then Exit Sub

        If opt_pela_compra.Checked = True Then
            grp_produtos.Enabled = False
        End If

    End Sub

    Private Sub bt_pesquisa_venda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisa_venda.Click

        frm_cad_vendas_pesq.MdiParent = frm_menu
        frm_cad_vendas_pesq.Show()

    End Sub

    Private Sub txt_id_venda_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_id_venda.TextChanged

    End Sub
End Class
