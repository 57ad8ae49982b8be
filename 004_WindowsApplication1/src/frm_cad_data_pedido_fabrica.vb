''' <summary>
''' A form for recording the factory order date and the expected factory arrival date of a sale.
''' When the user leaves the sale field, the sale number is zero-padded and looked up, which fills
''' in the client ID and company name. Saving needs all three text fields filled in. It then writes
''' both dates to venda_a and the order date to acompanhamento, and clears the form. F2, F5, Escape
''' and the buttons share the same save, clear and close routines.
''' </summary>
Public Class frm_cad_data_pedido_fabrica

    Private Sub bt_limpar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button3.Click
        'Botao limpar o form
        Rotina_Limpar_Form()
    End Sub

    ''' <summary>
    ''' Called by the clear button, by F5 and after a successful save; focus returns to the sale
    ''' field for the next entry.
    ''' </summary>
    Private Sub Rotina_Limpar_Form()
        txt_pedido_venda.Text = ""
        txt_id_cliente.Text = ""
        txt_razao_cliente.Text = ""

        txt_pedido_venda.Focus()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub frm_cad_data_pedido_fabrica_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        ' F2 saves, F5 clears and Escape closes.
        If e.KeyCode = Keys.F2 Then
            Rotina_Gravar()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar_Form()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_data_pedido_fabrica_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter acts like Tab. Marking it handled stops the keystroke reaching the control, and
        ' the Tab moves focus on, which also fires the sale field's LostFocus lookup.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True

            SendKeys.Send("{TAB}")

        End If
    End Sub

    ''' <summary>
    ''' Each value becomes a positional varchar input parameter, in the same order as the '?' marks
    ''' in texto. The size is the value's length, at least 1, so "000000123" gets size 9 and an
    ''' empty value gets 1.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(valor), 1), valor))
        Next
        Return cmd
    End Function

    Private Sub Rotina_Gravar()
        ' The client fields are only filled by the sale lookup, so a save needs a found sale.
        If txt_pedido_venda.Text <> "" Then
            If txt_id_cliente.Text <> "" Then
                If txt_razao_cliente.Text <> "" Then
                    sql = "update venda_a set data_pedido_fabrica = ?, previsao_chegada_fabrica = ? where id_venda = ?"
                    ' Dates are sent as yyyy-MM-dd text, in the order order date, arrival
                    ' forecast, sale ID.
                    Criar_Comando(sql, Format(dt_data_pedido_fabrica.Value, "yyyy-MM-dd"), Format(dt_previsao_entrega.Value, "yyyy-MM-dd"), txt_pedido_venda.Text).Execute()

                    If txt_pedido_venda.Text <> "" Then
                        sql = "update acompanhamento set implantacao_projeto_real = ? where id_venda = ?"
                        ' The factory order date is also stored as the real project start in
                        ' acompanhamento.
                        Criar_Comando(sql, Format(dt_data_pedido_fabrica.Value, "yyyy-MM-dd"), txt_pedido_venda.Text).Execute()
                    End If
                    Rotina_Limpar_Form()
                Else
                    MsgBox("Falta a razão social do cliente.", MsgBoxStyle.Information, "Informação.")
                End If
            Else
                MsgBox("Falta o ID do cliente", MsgBoxStyle.Information, "Informação.")
            End If
        Else
            MsgBox("Falta o ID da venda.", MsgBoxStyle.Information, "Informação.")
            txt_pedido_venda.Focus()
        End If

    End Sub

    Private Sub bt_salvar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Rotina_Gravar()
    End Sub

    Private Sub txt_pedido_venda_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt_pedido_venda.LostFocus
        'Localiza o ID da venda
        If txt_pedido_venda.Text <> "" Then
            ' Pads to nine digits, so "123" becomes "000000123". Text already nine or more
            ' characters long stays as it is.
            txt_pedido_venda.Text = txt_pedido_venda.Text.PadLeft(9, "0")

            'Preenche os dados da venda---------------------
            TB = New ADODB.Recordset
            With TB
                ' A client-side cursor is needed here so that RecordCount gives a real row count.
                .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                .Open(Criar_Comando("Select * from venda_a where id_venda = ?", txt_pedido_venda.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If .RecordCount > 0 Then
                    .MoveFirst()
                    txt_id_cliente.Text = .Fields("id_cliente").Value
                    txt_razao_cliente.Text = .Fields("razao_social").Value
                Else
                    ' Clearing the client fields makes a later save stop with a missing-client
                    ' message.
                    txt_id_cliente.Text = ""
                    txt_razao_cliente.Text = ""
                    MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
                End If
                .Close()
            End With

        End If
    End Sub

    Private Sub txt_pedido_venda_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_pedido_venda.TextChanged

    End Sub
End Class
