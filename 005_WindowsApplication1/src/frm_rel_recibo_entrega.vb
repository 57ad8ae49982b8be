' Lets the user pick a sale, shows its items and purchase-requisition lines, and then generates a
' delivery receipt either from the sale or from the purchase invoice. When the sale-id box loses
' focus, the id is padded and both grids are loaded through Carregar_Grid_Produto. Rotina_Gerar
' runs from the generate button or F4. On the sale path it marks the checked items as delivered,
' then looks up the customer's mobile number for an optional SMS, opens the matching report form
' and stores the delivery date. Every query goes through Comando, and results pass through shared
' module-level variables such as TB, TBPesq, sql and vPesquisa3. vPesquisa3 is reused: the
' lost-focus handler sets it to the sale's id_empresa, procurando_celular_cliente overwrites it
' with a phone number, and enviar_sms_entrega clears it.
Imports ADODB

Public Class frm_rel_recibo_entrega
    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds an unexecuted command on the shared Conexao, with one positional "?" parameter per
    ''' extra argument in the order given. Each value is converted with Convert.ToString and sent as
    ''' varchar of up to 255 characters, so numeric arguments such as the CInt id used in
    ''' Rotina_Gerar still arrive as text.
    ''' </summary>
    Private Function Comando(ByVal texto As String, ByVal ParamArray valores() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As Object In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Convert.ToString(valor)))
        Next
        Return cmd
    End Function

    Private Sub txt_id_venda_LostFocus(sender As Object, e As EventArgs) Handles txt_id_venda.LostFocus
        If txt_id_venda.Text <> "" Then
            ' Pads with leading zeros to nine characters, so "123" becomes "000000123". Every
            ' query below then uses the padded text.
            txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0"c)

            Call Carregar_Grid_Produto()

            ' Cleared first so it stays empty when no venda_a row matches. vPesquisa2 keeps its
            ' previous value in that case.
            vPesquisa3 = ""
            TBPesq1 = New ADODB.Recordset
            TBPesq1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPesq1.Open(Comando("Select * from venda_a where id_venda = ?", txt_id_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' RecordCount gives a real count here because the cursor location is client-side.
            If TBPesq1.RecordCount > 0 Then
                vPesquisa2 = txt_id_venda.Text
                vPesquisa3 = TBPesq1.Fields("id_empresa").Value
            End If
            TBPesq1.Close()
        End If
    End Sub

    Private Sub Carregar_Grid_Produto()
        dbg_produtos.Rows.Clear()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Comando("Select * from venda_b where id_venda = ?", txt_id_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                Dim objlinha As New DataGridViewRow

                ' Resume Next stays active through the rest of this loop and the colouring pass,
                ' so a failing cell assignment is skipped instead of stopping the load. The On
                ' Error GoTo 0 before the requisition grid switches it off again.
                On Error Resume Next
                objlinha.CreateCells(Me.dbg_produtos)
                objlinha.Cells(0).Value = TB.Fields("id_interno").Value
                objlinha.Cells(1).Value = TB.Fields("quantidade").Value
                objlinha.Cells(2).Value = TB.Fields("descricao_produto").Value
                ' Column 3 is not filled here. Column 4 receives the stored mercadoria_entregue
                ' flag, which the colouring pass below tests.
                objlinha.Cells(4).Value = TB.Fields("mercadoria_entregue").Value

                Me.dbg_produtos.Rows.Add(objlinha)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

        For j As Integer = 0 To dbg_produtos.RowCount - 1
            On Error Resume Next
            ' Only a stored value of "S" turns the row green.
            If dbg_produtos.Rows(j).Cells(4).Value = "S" Then
                dbg_produtos.Rows(j).DefaultCellStyle.ForeColor = Color.Green
            End If
        Next


        On Error GoTo 0
        dbg_requisicao.Rows.Clear()

        ' TB is reused for the second query, which is safe only because the first recordset was
        ' closed just above.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Comando("Select * from requisicao_compra_b where id_venda = ?", txt_id_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                Dim objlinha As New DataGridViewRow

                On Error Resume Next
                objlinha.CreateCells(Me.dbg_requisicao)
                objlinha.Cells(0).Value = TB.Fields("descricao").Value

                Me.dbg_requisicao.Rows.Add(objlinha)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub bt_gerar_Click(sender As Object, e As EventArgs) Handles bt_gerar.Click
        Call Rotina_Gerar()

        ' The form closes after Rotina_Gerar even when the routine only showed a validation
        ' message. F4 runs the same routine but leaves the form open.
        Me.Close()
    End Sub

    Private Sub Rotina_Gerar()
        If txt_id_venda.Text <> "" Then
            ' Checks come in order: first a sale id, then one of the two options. Each failure
            ' shows its own message and generates nothing.
            If opt_pela_compra.Checked = True Or opt_pela_venda.Checked = True Then
                If opt_pela_venda.Checked = True Then

                    For i As Integer = 0 To dbg_produtos.RowCount - 1
                        ' Only checked rows are written, and unchecked rows are not reset, so this
                        ' routine only ever sets the delivered flag and never clears it.
                        If dbg_produtos.Rows(i).Cells("entregue").Value = "S" Then
                            sql = "update venda_b set mercadoria_entregue = 'S' where id_interno = ?"
                            Comando(sql, dbg_produtos.Rows(i).Cells("id_interno").Value).Execute()

                            TB = New ADODB.Recordset
                            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                            ' The row is read again to get produto_planejado. Items stored as
                            ' "Nao" are also marked servico_terminado "Sim" when delivered.
                            TB.Open(Comando("Select * from venda_b where id_interno = ?", CInt(dbg_produtos.Rows(i).Cells("id_interno").Value)), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                            If TB.Fields("produto_planejado").Value = "Nao" Then
                                sql = "update venda_b set servico_terminado = '" & "Sim" & "' where id_interno = ?"
                                Comando(sql, dbg_produtos.Rows(i).Cells("id_interno").Value).Execute()
                            End If
                            TB.Close()
                        End If

                    Next
                    ' The SMS lookup runs before the report form is shown. Close followed by Show
                    ' means a copy that is already open is closed before it is opened again.
                    Call procurando_celular_cliente()
                    frm_rel_recibo_entrega_venda_mostra.Close()
                    frm_rel_recibo_entrega_venda_mostra.Show()
                ElseIf opt_pela_compra.Checked = True Then
                    Call procurando_celular_cliente()
                    frm_rel_recibo_entrega_compra_mostra.Close()
                    frm_rel_recibo_entrega_compra_mostra.Show()
                End If

                If txt_id_venda.Text <> "" Then
                    ' The date is stored as yyyy-MM-dd text. The row is matched by the sale id
                    ' together with the company id from frm_menu, not by the id_empresa read when
                    ' the sale id was entered.
                    sql = "update acompanhamento set programacao_entrega_real = ? where id_venda = ? and id_empresa = ?"
                    Comando(sql, Format(dt_data_entrega.Value, "yyyy-MM-dd"), txt_id_venda.Text, frm_menu.TXT_ID_EMPRESA.Text).Execute()
                End If
            Else
                MsgBox("Escolha se o recibo de entrega deve ser gerado pela venda ou pela N.F. Compra.", vbInformation, "Informação.")
            End If
        Else
            MsgBox("Informe o codigo da venda.", vbInformation, "Informação.")
            txt_id_venda.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Follows sale to customer to mobile number. Nothing is sent when the sale or the customer is
    ''' not found, or when celular is null or empty.
    ''' </summary>
    Private Sub procurando_celular_cliente()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Comando("Select * from venda_a where id_venda = ?", txt_id_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPesq.Open(Comando("Select * from cliente where id_cliente = ?", TB.Fields("id_cliente").Value), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                TBPesq.MoveFirst()

                ' AndAlso short-circuits, so the empty-string comparison never receives a DBNull.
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
    ''' Sends only when vUsar_SMS and vEntrega_Mercadoria_SMS are both "Sim" and a number is set.
    ''' The number is prefixed with "55", and the service reply is kept in vPesquisa0.
    ''' </summary>
    Private Sub enviar_sms_entrega()
        If vUsar_SMS = "Sim" Then
            If vEntrega_Mercadoria_SMS = "Sim" Then
                If vPesquisa3 <> "" Then
                    Dim ws As New WindowsApplication1.WebServicePelvatec.ServicosPelvatec

                    vPesquisa0 = ws.enviarSMS(vUsuarioSMS, vSenhaSMS, "55" & vPesquisa3, "Parabens! Sua mercadoria esta saindo para entrega.")
                    ' The update has no filter, so quantidade_sms is incremented on every row of
                    ' empresa after each send.
                    sql = "update empresa set quantidade_sms = quantidade_sms + 1"
                    Conexao.Execute(sql)
                End If

                ' Cleared whenever both settings are "Sim", whether or not a message went out, so
                ' a number does not carry over to a later call.
                vPesquisa3 = ""
            End If
        End If
    End Sub
    Private Sub frm_rel_recibo_entrega_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' F4 generates without closing the form, and Escape closes it.
        If e.KeyCode = Keys.F4 Then
            Call Rotina_Gerar()

        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_rel_recibo_entrega_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter behaves like Tab and moves focus to the next control. Setting Handled stops the
        ' Enter character itself from being processed.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub frm_rel_recibo_entrega_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The item group starts disabled. Only choosing the sale option while a sale id is present
        ' enables it.
        grp_produtos.Enabled = False

        dbg_produtos.Rows.Clear()
        dbg_produtos.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        dbg_produtos.Columns(0).Width = 73
        dbg_produtos.Columns(1).Width = 50
        dbg_produtos.Columns(2).Width = 380
        dbg_produtos.Columns(3).Width = 100
    End Sub

    Private Sub opt_pela_venda_CheckedChanged(sender As Object, e As EventArgs) Handles opt_pela_venda.CheckedChanged
        ' With an empty sale id, neither option handler changes the item group, so it keeps
        ' whatever state it already had.
        If txt_id_venda.Text <> "" Then
            If opt_pela_venda.Checked Then
                grp_produtos.Enabled = True
            End If
        End If
    End Sub

    Private Sub opt_pela_compra_CheckedChanged(sender As Object, e As EventArgs) Handles opt_pela_compra.CheckedChanged
        If txt_id_venda.Text <> "" Then
            If opt_pela_compra.Checked Then
                grp_produtos.Enabled = False
            End If
        End If
    End Sub

    Private Sub bt_pesquisa_venda_Click(sender As Object, e As EventArgs) Handles bt_pesquisa_venda.Click
        ' Stores this form's name in the shared vNome_Formulario before the search form opens as
        ' an MDI child of frm_menu.
        vNome_Formulario = "frm_rel_recibo_entrega"
        frm_cad_vendas_pesq.MdiParent = frm_menu
        frm_cad_vendas_pesq.Show()
    End Sub

    Private Sub txt_id_venda_TextChanged(sender As Object, e As EventArgs) Handles txt_id_venda.TextChanged

    End Sub
End Class
