''' <summary>
''' Deletes a supplier's entry invoice together with its payables, header and item rows, reverses
''' each item's quantity out of product stock and logs the reversal in the kardex. On load, the
''' supplier combo is filled from fornecedor. Leaving the combo turns the chosen name into
''' txt_id_fornecedor, which the delete routine requires along with the invoice number. Every query
''' goes through Sql_Comando, which binds values as positional text parameters on Conexao. F3 or the
''' delete button runs the deletion, F5 or the clear button resets the fields, and Escape or the
''' exit button closes the form.
''' </summary>
Public Class frm_cad_excluir_nf_entrada

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click

        Me.Close()

    End Sub

    Private Sub frm_cad_excluir_nf_entrada_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.F3 Then

            Call Rotina_Excluir()

        ElseIf e.KeyCode = Keys.F5 Then

            Call Rotina_Limpar()

        ElseIf e.KeyCode = Keys.Escape Then

            Me.Close()

        End If

    End Sub

    Private Sub frm_cad_excluir_nf_entrada_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Call Carregar_Fornecedor()

    End Sub

    Private Sub Carregar_Fornecedor()

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from fornecedor order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The blank first item lets the user clear the choice, and it is added only when at least
        ' one supplier exists.
        If TB.RecordCount > 0 Then
            Call cmb_fornecedor.Items.Add("")

            Do While Not TB.EOF
                cmb_fornecedor.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()

    End Sub

    ''' <summary>
    ''' Fills the command's ? placeholders in argument order, so callers must pass values in the
    ''' same order the placeholders appear in the SQL.
    ''' </summary>
    Private Function Sql_Comando(ByVal texto As String, ByVal ParamArray valores() As Object) As ADODB.Command

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
        ' Every value is sent as adVarChar text, and a Nothing value becomes an empty string. The
        ' size is kept at least 1, so an empty value still gets a positive length.
        For Each valor As Object In valores
            Dim texto_valor As String = valor & ""
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(texto_valor.Length, 1), texto_valor))
        Next
        Return cmd

    End Function

    Private Sub Rotina_Excluir()

        Dim qauntidade_atual, quantidade As Double

        ' Only cmb_fornecedor_LostFocus fills txt_id_fornecedor, so a supplier name that was never
        ' resolved stops the deletion here.
        If txt_id_fornecedor.Text = "" Then

            Call MsgBox("Escolha o fornecedor.", MsgBoxStyle.Information, "Informação.")
            Call cmb_fornecedor.Focus()
            Exit Sub

        End If

        If txt_n_nota.Text = "" Then

            Call MsgBox("Escolha o numero da Nota Fiscal de Entrada.", MsgBoxStyle.Information, "informação.")
            Call txt_n_nota.Focus()
            Exit Sub

        End If
        ' Pads the number the same way LostFocus does, e.g. "123" becomes "000000123", so every
        ' delete and lookup below compares against the nine-digit form.
        txt_n_nota.Text = txt_n_nota.Text.PadLeft(9, "0"c)

        ' This query takes the invoice number first and the supplier second, the reverse of the
        ' queries that follow.
        sql = "delete from ct_pag where id_titulo = ? and id_fornecedor = ?"
        Call Sql_Comando(sql, txt_n_nota.Text, txt_id_fornecedor.Text).Execute()

        sql = "delete from nf_compra_a where id_fornecedor = ? and numero_nf = ?"
        Call Sql_Comando(sql, txt_id_fornecedor.Text, txt_n_nota.Text).Execute()

        ' The items are read before nf_compra_b is deleted at the end, because deleting them first
        ' would leave nothing to reverse.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Sql_Comando("Select * from nf_compra_b where id_fornecedor = ? and numero_nf = ?", txt_id_fornecedor.Text, txt_n_nota.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF

                qauntidade_atual = 0
                ' When unchecked, the quantity comes off estoque_b, and when checked, off
                ' estoque_a. Replacing the comma with a dot sends a decimal-comma quantity in dot
                ' notation as text.
                If chk_com_sem_nota.Checked = False Then

                    sql = "update produto set estoque_b = estoque_b - ? where id_produto = ?"
                    Call Sql_Comando(sql, Replace(TB.Fields("quantidade").Value, ",", "."), TB.Fields("id_produto").Value).Execute()

                Else
                    If chk_com_sem_nota.Checked = True Then

                        sql = "update produto set estoque_a = estoque_a - ? where id_produto = ?"
                        Call Sql_Comando(sql, Replace(TB.Fields("quantidade").Value, ",", "."), TB.Fields("id_produto").Value).Execute()

                    End If
                End If

                ' Only while opening the product lookup is a failing statement skipped; later
                ' steps raise their errors.
                On Error Resume Next

                ' The product is read after the stock update, so the stock values it returns are
                ' already reduced.
                TBPesq = New ADODB.Recordset
                TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                TBPesq.Open(Sql_Comando("Select * from produto where id_produto = ?", TB.Fields("id_produto").Value), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                On Error GoTo 0
                If TBPesq.RecordCount > 0 Then

                    TBPesq.MoveFirst()
                    ' estoque_atual is the post-update total a+b, and estoque_anterior adds the
                    ' item quantity back onto it. For example, with a=10 and b=5, taking 3 from b
                    ' leaves b=2, so atual is 12 and anterior is 15.
                    sql = "insert into kardex (id_produto,descricao,unidade_medida,quantidade,estoque_anterior,estoque_atual,data_movimento,id_documento,tipo_movimento, descricao_movimento,valor) " _
                        & "values (?,?,?,?,?,?,?,?,'EXNFENTR','Exclusão NF entrada',?)"

                    Call Sql_Comando(sql, _
                        TB.Fields("id_produto").Value, _
                        TB.Fields("descricao_produto").Value, _
                        TB.Fields("unidade_medida").Value, _
                        Replace(TB.Fields("quantidade").Value, ",", "."), _
                        Replace((TBPesq.Fields("estoque_a").Value + TBPesq.Fields("estoque_b").Value) + CDbl(TB.Fields("quantidade").Value), ",", "."), _
                        Replace(TBPesq.Fields("estoque_a").Value + TBPesq.Fields("estoque_b").Value, ",", "."), _
                        Format(Now, "yyyy/MM/dd"), _
                        TB.Fields("numero_nf").Value, _
                        Replace(TB.Fields("valor_unitario").Value, ",", ".")).Execute()

                End If
                ' TBPesq is closed on every item so the next iteration can open it again.
                TBPesq.Close()

                TB.MoveNext()

            Loop

        End If
        TB.Close()

        ' The item rows are deleted last, once the loop above has finished reading them.
        sql = "delete from nf_compra_b where id_fornecedor = ? and numero_nf = ?"
        Call Sql_Comando(sql, txt_id_fornecedor.Text, txt_n_nota.Text).Execute()

        Call Rotina_Limpar()
        Call cmb_fornecedor.Focus()

    End Sub

    Private Sub Rotina_Limpar()

        txt_id_fornecedor.Text = ""
        cmb_fornecedor.Text = ""
        txt_n_nota.Text = ""
        Call cmb_fornecedor.Focus()

    End Sub

    Private Sub cmb_fornecedor_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_fornecedor.LostFocus

        ' An empty combo clears the id, so Rotina_Excluir refuses to run until a supplier is
        ' chosen.
        If cmb_fornecedor.Text = "" Then

            txt_id_fornecedor.Text = ""
            Exit Sub

        End If

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Sql_Comando("Select * from fornecedor where razao_social = ?", cmb_fornecedor.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' If several suppliers share the name, the id of the first row returned is used.
        If TB.RecordCount > 0 Then

            txt_id_fornecedor.Text = TB.Fields("id_fornecedor").Value

        Else

            ' Clearing the id on a miss keeps an earlier supplier's id from being used in a
            ' deletion.
            txt_id_fornecedor.Text = ""
            Call MsgBox("Registro não encontrado.", MsgBoxStyle.Information, "Informação.")
            Call cmb_fornecedor.Focus()

        End If
        TB.Close()

    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click

        Call Rotina_Limpar()

    End Sub

    Private Sub txt_n_nota_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_n_nota.KeyPress

        Dim KeyAscii As Short
        ' When SoNumeros returns 0, the keystroke is marked handled and never reaches the text
        ' box.
        KeyAscii = Asc(e.KeyChar)
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then e.Handled = True

    End Sub

    Private Sub txt_n_nota_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_n_nota.LostFocus
        ' Empty text stays empty instead of being padded to nine zeros, which keeps the
        ' empty-number check in Rotina_Excluir working.
        If txt_n_nota.Text = "" Then

            Exit Sub

        End If

        txt_n_nota.Text = txt_n_nota.Text.PadLeft(9, "0"c)

    End Sub

    Private Sub txt_n_nota_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_n_nota.TextChanged

    End Sub

    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click

        Call Rotina_Excluir()

    End Sub

End Class
