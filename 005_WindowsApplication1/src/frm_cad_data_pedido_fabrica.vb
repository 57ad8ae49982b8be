''' <summary>
''' Form for recording when a sale's order was placed with the factory and when arrival is expected.
''' The user types a sale ID. Leaving that field pads the ID, looks it up in venda_a and fills in
''' the client ID and name. Saving requires all three fields, writes both dates to venda_a, copies
''' the order date into acompanhamento for the current company, then clears the form. Enter moves
''' focus like Tab, and F2, F5 and Esc act as save, clear and exit.
''' </summary>
Public Class frm_cad_data_pedido_fabrica
    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Rotina_Limpar_Form()

    End Sub

    ''' <summary>
    ''' Shared by the clear button, F5 and a successful save, so every path leaves the form empty
    ''' and ready for the next sale ID.
    ''' </summary>
    Private Sub Rotina_Limpar_Form()
        txt_pedido_venda.Text = ""
        txt_id_cliente.Text = ""
        txt_razao_cliente.Text = ""

        txt_pedido_venda.Focus()

    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub frm_cad_data_pedido_fabrica_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then  'salvar
            Rotina_Gravar()
        ElseIf e.KeyCode = Keys.F5 Then  'limpar
            Rotina_Limpar_Form()
        ElseIf e.KeyCode = Keys.Escape Then  'sair
            Me.Close()
        End If

    End Sub

    Private Sub frm_cad_data_pedido_fabrica_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress

        ' Setting Handled stops the default Enter handling, and the sent Tab moves focus on, which
        ' also fires the sale ID's LostFocus lookup.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Creates an unnamed input parameter, so values bind to the ? placeholders by position and
    ''' must be appended in that order. Size is the text length with a floor of 1, so "" gets size 1
    ''' and "000000123" gets size 9.
    ''' </summary>
    Private Function Parametro_Texto(cmd As ADODB.Command, valor As String) As ADODB.Parameter
        Return cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(valor), 1), valor)
    End Function

    ''' <summary>
    ''' Fields are checked in nesting order, so only the first empty one is reported. The client
    ''' fields are filled by the lookup rather than by the user.
    ''' </summary>
    Private Sub Rotina_Gravar()
        If txt_pedido_venda.Text <> "" Then
            If txt_id_cliente.Text <> "" Then
                If txt_razao_cliente.Text <> "" Then
                    sql = "update venda_a set data_pedido_fabrica = ?, " & _
                          "previsao_chegada_fabrica = ? where id_venda = ?"
                    Dim cmd As New ADODB.Command
                    cmd.ActiveConnection = Conexao
                    cmd.CommandText = sql
                    ' Both dates go in as text with a four-digit year, then month and day, not as
                    ' date values.
                    cmd.Parameters.Append(Parametro_Texto(cmd, Format(dt_data_pedido_fabrica.Value, "yyyy-MM-dd")))
                    cmd.Parameters.Append(Parametro_Texto(cmd, Format(dt_previsao_entrega.Value, "yyyy-MM-dd")))
                    cmd.Parameters.Append(Parametro_Texto(cmd, txt_pedido_venda.Text))
                    cmd.Execute()

                    If txt_pedido_venda.Text <> "" Then
                        ' The order date is also stored as implantacao_projeto_real, limited to
                        ' the company whose ID is shown on the main menu form.
                        sql = "update acompanhamento set implantacao_projeto_real = ? " & _
                              "where id_venda = ? and id_empresa = ?"
                        Dim cmd2 As New ADODB.Command
                        cmd2.ActiveConnection = Conexao
                        cmd2.CommandText = sql
                        cmd2.Parameters.Append(Parametro_Texto(cmd2, Format(dt_data_pedido_fabrica.Value, "yyyy-MM-dd")))
                        cmd2.Parameters.Append(Parametro_Texto(cmd2, txt_pedido_venda.Text))
                        cmd2.Parameters.Append(Parametro_Texto(cmd2, frm_menu.TXT_ID_EMPRESA.Text))
                        cmd2.Execute()
                    End If

                    ' Clearing runs only after both Execute calls return. If either one throws,
                    ' the typed values stay on the form.
                    Rotina_Limpar_Form()
                Else
                    MsgBox("Falta a razão social do cliente.", vbInformation, "Informação.")
                End If
            Else
                MsgBox("Falta o ID do cliente", vbInformation, "Informação.")
            End If
        Else
            MsgBox("Falta o ID da venda.", vbInformation, "Informação.")
            txt_pedido_venda.Focus()
        End If
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Rotina_Gravar()

    End Sub

    Private Sub txt_pedido_venda_LostFocus(sender As Object, e As EventArgs) Handles txt_pedido_venda.LostFocus
        If txt_pedido_venda.Text <> "" Then
            ' Pads with leading zeros to nine characters, so "123" becomes "000000123", both on
            ' screen and in the query.
            txt_pedido_venda.Text = txt_pedido_venda.Text.PadLeft(9, "0")
            TB = New ADODB.Recordset
            ' A client-side cursor makes RecordCount hold the actual row count for the check
            ' below.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from venda_a " & _
                              "where id_venda = ?"
            cmd.Parameters.Append(Parametro_Texto(cmd, txt_pedido_venda.Text))
            TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If TB.RecordCount > 0 Then
                TB.MoveFirst()

                ' Only the first matching row is used.
                txt_id_cliente.Text = TB.Fields("id_cliente").Value
                txt_razao_cliente.Text = TB.Fields("razao_social").Value
            Else
                txt_id_cliente.Text = ""
                txt_razao_cliente.Text = ""
                MsgBox("Registro não encontrado.", vbInformation, "Informação.")
            End If
            TB.Close()

        End If

    End Sub

    Private Sub txt_pedido_venda_TextChanged(sender As Object, e As EventArgs) Handles txt_pedido_venda.TextChanged

    End Sub
End Class
