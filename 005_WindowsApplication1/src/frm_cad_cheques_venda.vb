''' <summary>
''' Records post-dated cheques received for a sale. Typing a sale id loads its client and its
''' receivable instalments into the grid, and the cheque fields then fill in each row's account and
''' cheque number. Saving writes one cheque row per grid row, flags the sale and shows the report.
''' All lookups share the recordset TB (plus TBPesq) and the counter vContador with other code, so
''' Atualizar_Form_Cheque and Atualizar_Cheque must run while TB is still open on the row found. SQL
''' goes through Comando_Param, which fills the "?" placeholders by position.
''' </summary>
Public Class frm_cad_cheques_venda
    Private Sub bt_pesquisar_venda_Click(sender As System.Object, e As System.EventArgs) Handles bt_pesquisar_venda.Click
        ' Set before Show so the shared vNome_Formulario already names this form when the sales
        ' search opens under frm_menu.
        vNome_Formulario = "frm_cad_cheques_venda"
        frm_cad_vendas_pesq.MdiParent = frm_menu
        frm_cad_vendas_pesq.Show()
    End Sub

    Private Sub frm_cad_cheques_venda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter acts like Tab. Marking the key handled stops the Return character from reaching
        ' the control.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_cheques_venda_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        dbg_cheque.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        ' Both combos are filled before Limpar_Form_Cheque blanks their text, so their item lists
        ' stay loaded.
        Carregar_Cliente()
        Carregar_Fornecedor()
        Limpar_Form_Cheque()
    End Sub

    ''' <summary>
    ''' Each value becomes one adVarWChar input parameter, in argument order, so the count and order
    ''' must match the "?" marks in texto. Nothing becomes "", and the size is at least 1: "" is
    ''' sent with size 1, "ABC" with size 3.
    ''' </summary>
    Private Function Comando_Param(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each v As String In valores
            If v Is Nothing Then v = ""
            cmd.Parameters.Append(cmd.CreateParameter(, ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(v)), v))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' The value is reset to "0,00", the same comma form txt_valor_LostFocus writes for an empty
    ''' field. vContador and dt_pre_para are not reset, so rows appended later keep counting from
    ''' the last parcel number.
    ''' </summary>
    Private Sub Limpar_Form_Cheque()
        txt_id_venda.Text = ""
        dt_data_emissao.Value = Now()
        txt_banco.Text = ""
        txt_agencia.Text = ""
        txt_compensacao.Text = ""
        txt_valor.Text = "0,00"
        txt_conta_corrente.Text = ""
        txt_cheque_inicial.Text = ""
        txt_cheque_final.Text = ""
        txt_id_cliente.Text = ""
        cmb_nome_cliente.Text = ""
        txt_id_fornecedor.Text = ""
        cmb_nome_fornecedor.Text = ""

        dbg_cheque.Rows.Clear()
    End Sub
    ''' <summary>
    ''' A blank first entry lets the user choose no supplier, but it is only added when at least one
    ''' supplier exists. Unlike Carregar_Cliente, the list is not cleared first.
    ''' </summary>
    Private Sub Carregar_Fornecedor()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from fornecedor order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            cmb_nome_fornecedor.Items.Add("")
            Do While Not TB.EOF
                cmb_nome_fornecedor.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    ''' <summary>
    ''' Items are cleared first, so a reload does not duplicate names. No blank entry is added here.
    ''' </summary>
    Private Sub Carregar_Cliente()
        cmb_nome_cliente.Items.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_nome_cliente.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub cmb_nome_cliente_LostFocus(sender As Object, e As EventArgs) Handles cmb_nome_cliente.LostFocus
        If cmb_nome_cliente.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Finds the client by exact razao_social. If nothing matches, txt_id_cliente keeps its
            ' previous value and no message is shown.
            TB.Open(Comando_Param("Select * from cliente where razao_social = ?", cmb_nome_cliente.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' From here to the end of the handler, errors are skipped, so TB.Close still runs
                ' even if the id cannot be assigned.
                On Error Resume Next
                txt_id_cliente.Text = TB.Fields("id_cliente").Value

            End If
            TB.Close()
        End If
    End Sub

    Private Sub cmb_nome_fornecedor_LostFocus(sender As Object, e As EventArgs) Handles cmb_nome_fornecedor.LostFocus
        ' A blank supplier skips the lookup and leaves txt_id_fornecedor unchanged.
        If cmb_nome_fornecedor.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando_Param("Select * from fornecedor where razao_social = ?", cmb_nome_fornecedor.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_id_fornecedor.Text = TB.Fields("id_fornecedor").Value

            Else
                MsgBox("Registro não encontrado.", vbInformation, "Informação.")
                ' Focus goes back to the combo, so an unmatched name keeps the user there until it
                ' matches or is blanked.
                cmb_nome_fornecedor.Focus()
            End If
            TB.Close()
        End If
    End Sub

    Private Sub cmb_nome_fornecedor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_nome_fornecedor.SelectedIndexChanged
    End Sub

    Private Sub txt_id_venda_LostFocus(sender As Object, e As EventArgs) Handles txt_id_venda.LostFocus
        If txt_id_venda.Text <> "" Then
            ' Pads the id to nine digits before the query, e.g. "123" becomes "000000123". The
            ' sale is searched only within the company in frm_menu.TXT_ID_EMPRESA.
            txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando_Param("Select * from venda_a where id_venda = ? and id_empresa = ?", txt_id_venda.Text, frm_menu.TXT_ID_EMPRESA.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Call Atualizar_Form_Cheque()
            Else
                MsgBox("Venda não encontrada.", vbInformation, "Informação.")

            End If
            TB.Close()
        Else
            ' Fires every time focus leaves an empty sale field.
            MsgBox("Informe um campo para pesquisa.", vbInformation, "Informação.")
        End If
    End Sub
    ''' <summary>
    ''' Reads the client from TB, which the caller left on the sale row. It then loads the ct_rec
    ''' instalments whose id_titulo equals the sale id. Columns 3 and 4 (account and cheque number)
    ''' stay empty for txt_cheque_final_LostFocus to fill. If there are no instalments, the grid is
    ''' not cleared and old rows remain.
    ''' </summary>
    Private Sub Atualizar_Form_Cheque()
        txt_id_cliente.Text = TB.Fields("id_cliente").Value
        cmb_nome_cliente.Text = TB.Fields("razao_social").Value

        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TBPesq.Open(Comando_Param("Select * from ct_rec where id_titulo = ? and id_empresa = ?", txt_id_venda.Text, frm_menu.TXT_ID_EMPRESA.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            dbg_cheque.Rows.Clear()
            Do While Not TBPesq.EOF
                Dim LINHA_var As New DataGridViewRow()
                LINHA_var.CreateCells(dbg_cheque)
                LINHA_var.Cells(0).Value = TBPesq.Fields("id_titulo").Value
                LINHA_var.Cells(1).Value = TBPesq.Fields("id_parcela").Value
                ' Uses the current culture's decimal separator. Button22_Click turns a comma into
                ' a point before saving.
                LINHA_var.Cells(2).Value = Format(TBPesq.Fields("valor_principal").Value, "#0.00")
                LINHA_var.Cells(5).Value = Format(TBPesq.Fields("data_vencimento").Value, "dd/MM/yyyy")
                dbg_cheque.Rows.Add(LINHA_var)
                TBPesq.MoveNext()
            Loop

        End If
        TBPesq.Close()
    End Sub

    Private Sub txt_id_venda_TextChanged(sender As Object, e As EventArgs) Handles txt_id_venda.TextChanged
    End Sub

    Private Sub txt_valor_KeyPress(sender As System.Object, e As KeyPressEventArgs) Handles txt_valor.KeyPress
        Dim z As Short
        z = Asc(e.KeyChar)
        ' SoNumeros' result decides the key: only 0 rejects it.
        z = SoNumeros(z)
        If z = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_valor_LostFocus(sender As Object, e As EventArgs) Handles txt_valor.LostFocus
        If txt_valor.Text <> "" Then
            ' CDbl follows the current culture. In a comma locale, "12,5" becomes "12,50".
            Dim c_numero As Double = CDbl(txt_valor.Text)
            txt_valor.Text = c_numero.ToString("#0.00")
        Else
            txt_valor.Text = "0,00"
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_grid_Click(sender As System.Object, e As System.EventArgs) Handles bt_limpar_grid.Click
        ' Only the grid is emptied. vContador keeps its value.
        dbg_cheque.Rows.Clear()
    End Sub

    Private Sub txt_cheque_final_LostFocus(sender As Object, e As EventArgs) Handles txt_cheque_final.LostFocus
        ' PadLeft also pads an empty field: "" becomes "000000". So txt_cheque_inicial is never
        ' empty after this line.
        txt_cheque_inicial.Text = txt_cheque_inicial.Text.PadLeft(6, "0")
        If txt_conta_corrente.Text <> "" Then
            ' With no final number, one row is appended using the next vContador as its parcel,
            ' e.g. 4 gives "004".
            If txt_cheque_inicial.Text <> "" And txt_cheque_final.Text = "" Then
                vContador += 1
                Dim Linha_Var As New DataGridViewRow
                Linha_Var.CreateCells(dbg_cheque)
                Linha_Var.Cells(0).Value = txt_id_venda.Text
                Linha_Var.Cells(1).Value = vContador.ToString.PadLeft(3, "0")
                Linha_Var.Cells(2).Value = txt_valor.Text
                Linha_Var.Cells(3).Value = txt_conta_corrente.Text
                Linha_Var.Cells(4).Value = txt_cheque_inicial.Text.PadLeft(6, "0")
                Linha_Var.Cells(5).Value = Format(dt_pre_para.Value, "dd/MM/yyyy")
                dbg_cheque.Rows.Add(Linha_Var)
            Else
                ' With both numbers present, every grid row is renumbered upward from the start
                ' number. The final number is only checked for presence, not used as a limit:
                ' start "000120" with three rows gives 000120, 000121 and 000122.
                If txt_cheque_inicial.Text <> "" And txt_cheque_final.Text <> "" Then
                    ' Converts the padded text to a number, so leading zeros are dropped here and
                    ' restored by PadLeft(6) when written.
                    vContador = txt_cheque_inicial.Text
                    For t = 0 To dbg_cheque.RowCount - 1
                        ' A value of "0,00" leaves each row's own amount, such as an instalment
                        ' from ct_rec, untouched. Only the account and number change.
                        If txt_valor.Text > 0 Then
                            dbg_cheque.Rows(t).Cells(2).Value = txt_valor.Text
                            dbg_cheque.Rows(t).Cells(3).Value = txt_conta_corrente.Text
                            dbg_cheque.Rows(t).Cells(4).Value = vContador.ToString.PadLeft(6, "0")
                        Else
                            dbg_cheque.Rows(t).Cells(3).Value = txt_conta_corrente.Text
                            dbg_cheque.Rows(t).Cells(4).Value = vContador.ToString.PadLeft(6, "0")
                        End If
                        vContador += 1
                    Next
                End If
            End If
        Else
            MsgBox("Informe o numero da conta corrente.", vbInformation, "Informação")
            txt_conta_corrente.Focus()
        End If
    End Sub

    Private Sub Button22_Click(sender As System.Object, e As System.EventArgs) Handles Button22.Click
        ' Each check must pass (sale, bank, agency, account); if any field is empty, nothing is
        ' saved and no message appears.
        If txt_id_venda.Text <> "" Then
            If txt_banco.Text <> "" Then
                If txt_agencia.Text <> "" Then
                    If txt_conta_corrente.Text <> "" Then
                        ' Bank, agency, client, supplier and dates come from the form for every
                        ' row. Only value, due date and cheque number come from the row's named
                        ' cells. With an empty grid, nothing is inserted, updated or shown.
                        For pp = 0 To dbg_cheque.RowCount - 1
                            ' A failing insert or update stops the loop and shows the error
                            ' message. Rows saved before it stay saved.
                            On Error GoTo Erro_Gravar
                            sql = "insert into cheque_pre_recebido(id_banco,agencia,comp,conta_corrente,valor_cheque,id_cliente,id_fornecedor,data_emissao, " & _
                                "pre_para,cheque_numero,nome_cliente,nome_fornecedor,id_venda,id_empresa) " & _
                                "values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
                            Comando_Param(sql, _
                                txt_banco.Text, _
                                txt_agencia.Text, _
                                txt_compensacao.Text, _
                                txt_conta_corrente.Text, _
                                Replace(dbg_cheque.Rows(pp).Cells("valor").Value, ",", "."), _
                                txt_id_cliente.Text, _
                                txt_id_fornecedor.Text, _
                                Format(dt_data_emissao.Value, "yyyy-MM-dd"), _
                                Format(CDate(dbg_cheque.Rows(pp).Cells("vencimento").Value), "yyyy-MM-dd"), _
                                Replace(dbg_cheque.Rows(pp).Cells("numero_cheque").Value, ",", "."), _
                                cmb_nome_cliente.Text, _
                                cmb_nome_fornecedor.Text, _
                                txt_id_venda.Text, _
                                frm_menu.TXT_ID_EMPRESA.Text).Execute()
                            ' This update and the report Show run once per saved row, not once per
                            ' save.
                            sql = "update venda_a set rel_cheque_recebido = 'Sim' where id_venda = ? and id_empresa = ?"
                            Comando_Param(sql, txt_id_venda.Text, frm_menu.TXT_ID_EMPRESA.Text).Execute()
                            frm_rel_cheque_pre_recebido_mostra.Show()
                        Next

                    End If
                End If
            End If

        End If
        ' Keeps the normal path from falling into the error handler below.
        Exit Sub
Erro_Gravar:
        MsgBox("Erro ao gravar o cheque: " & Err.Description, vbCritical, "Erro.")
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The report only needs a sale id here. The grid and cheque fields are not checked.
        If txt_id_venda.Text <> "" Then
            frm_rel_cheque_pre_recebido_mostra.Show()
        Else
            MsgBox("Informe o código da venda.", vbInformation, "Informação.")
            txt_id_venda.Focus()
        End If

    End Sub

    Private Sub txt_cheque_inicial_LostFocus(sender As Object, e As EventArgs) Handles txt_cheque_inicial.LostFocus
        ' Padding happens before the lookup, so "45" is searched as "000045", the same form the
        ' grid and save use.
        txt_cheque_inicial.Text = txt_cheque_inicial.Text.PadLeft(6, "0")
        If txt_conta_corrente.Text <> "" And txt_cheque_inicial.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' An existing cheque is identified by account plus number. If it is found, its stored
            ' details replace the form fields. If not, the fields stay as typed.
            TB.Open(Comando_Param("select * from cheque_pre_recebido where conta_corrente = ? and cheque_numero = ?", txt_conta_corrente.Text, txt_cheque_inicial.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Call Atualizar_Cheque()
            End If
            TB.Close()
        End If
    End Sub
    ''' <summary>
    ''' TB must still be open and positioned. dt_pre_para is set from pre_para, but the sale id and
    ''' grid are left alone.
    ''' </summary>
    Private Sub Atualizar_Cheque()
        txt_banco.Text = TB.Fields("id_banco").Value
        txt_agencia.Text = TB.Fields("agencia").Value
        txt_compensacao.Text = TB.Fields("comp").Value
        txt_valor.Text = Format(TB.Fields("valor_cheque").Value, "#0.00")
        txt_id_cliente.Text = TB.Fields("id_cliente").Value
        cmb_nome_cliente.Text = TB.Fields("nome_cliente").Value
        txt_id_fornecedor.Text = TB.Fields("id_fornecedor").Value
        cmb_nome_fornecedor.Text = TB.Fields("nome_fornecedor").Value
        dt_pre_para.Value = TB.Fields("pre_para").Value
    End Sub
    Private Sub txt_cheque_inicial_TextChanged(sender As Object, e As EventArgs) Handles txt_cheque_inicial.TextChanged

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If txt_id_fornecedor.Text <> "" Then
            ' Targets the cheque by the same account plus start number key that
            ' txt_cheque_inicial_LostFocus uses. If no row matches, nothing changes, yet the form
            ' is still cleared.
            sql = "update cheque_pre_recebido set id_fornecedor = ?," & _
                "nome_fornecedor = ? " & _
                "where conta_corrente = ? and cheque_numero = ?"
            Comando_Param(sql, txt_id_fornecedor.Text, cmb_nome_fornecedor.Text, txt_conta_corrente.Text, txt_cheque_inicial.Text).Execute()
            Call Limpar_Form_Cheque()
        Else
            MsgBox("Informe o fornecedor para esta alteração.", vbInformation, "Informação.")
            cmb_nome_fornecedor.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Empty. All range handling happens in txt_cheque_final_LostFocus.
    ''' </summary>
    Private Sub txt_cheque_final_TextChanged(sender As Object, e As EventArgs) Handles txt_cheque_final.TextChanged

    End Sub
End Class
