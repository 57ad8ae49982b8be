' Lets the user set the promotional value of items of one sale stored in table venda_b. Leaving
' the sale id box pads the id and fills the grid with every item of that sale, and leaving the
' item id box warns when that item already has a value. Saving, by button or F11, checks the
' boxes, confirms that the item belongs to the sale and updates valor_promob, unless the stored
' value is above 10 and vAltera_Valor_Promob is "0". Queries use the shared Conexao connection and
' the TB and TBPesq recordsets, each opened and closed inside one method.
Imports ADODB


Public Class frm_cad_valor_promob_venda

    Private Sub BT_SAIR_Click(sender As Object, e As EventArgs) Handles BT_SAIR.Click
        Me.Close()
    End Sub

    Private Sub frm_cad_valor_promob_venda_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' KeyPreview lets the form see F11 and Esc before the focused box. F11
        ' saves without refreshing the grid.
        If e.KeyCode = Keys.F11 Then
            Salvar_Valor()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Checks run in order (sale id, item id, value) and each failure shows its own message without
    ''' touching the database.
    ''' </summary>
    Private Sub Salvar_Valor()
        If txt_id_venda.Text <> "" Then
            If txt_id_interno.Text <> "" Then
                ' The text is converted to a number for the comparison, so the "0,00" left by
                ' Limpar_Formulario fails here.
                If txt_valor_promob.Text > 0 Then
                    TB = New ADODB.Recordset
                    TB.CursorLocation = CursorLocationEnum.adUseClient
                    Dim cmd As New ADODB.Command
                    cmd.ActiveConnection = Conexao
                    cmd.CommandText = "Select * from venda_b where id_venda = ? and id_interno = '" & CDbl(txt_id_interno.Text) & "'"
                    ' Math.Max keeps the declared parameter size at least 1 even when the box is
                    ' empty.
                    cmd.Parameters.Append(cmd.CreateParameter("id_venda", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txt_id_venda.Text)), txt_id_venda.Text))
                    TB.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    ' No row for this sale and item pair means the item is not part of the sale,
                    ' so nothing is written.
                    If TB.RecordCount = 0 Then
                        MsgBox("Dados não conferem.", vbInformation, "Informação.")
                        txt_id_venda.Focus()
                        TB.Close()
                        Exit Sub
                    End If
                    Dim vValorGravado As Double = CDbl(TB.Fields("valor_promob").Value)
                    TB.Close()
                    ' A stored value above 10 counts as already entered. For example, 15.00 with
                    ' vAltera_Valor_Promob "0" is refused, while 8.00 is overwritten without
                    ' asking.
                    If vValorGravado > 10 Then
                        If vAltera_Valor_Promob = "0" Then
                            MsgBox("Lançamento já efetuado. Não permitido fazer alteração. Consulte o gerente", vbInformation, "Informaçao.")
                            txt_id_venda.Focus()
                            Exit Sub
                        Else
                            ' The comma is swapped for a dot, so "12,50" is written as '12.50'.
                            ' The update matches rows by id_interno alone.
                            sql = "update venda_b set valor_promob = '" & Replace(txt_valor_promob.Text, ",", ".") & "' where id_interno = '" & CInt(txt_id_interno.Text) & "'"
                            Conexao.Execute(sql)
                            Call Limpar_Formulario()
                        End If

                    Else
                        sql = "update venda_b set valor_promob = '" & Replace(txt_valor_promob.Text, ",", ".") & "' where id_interno = '" & CInt(txt_id_interno.Text) & "'"
                        Conexao.Execute(sql)
                        ' The form clears the item and value boxes but keeps the sale id, so the
                        ' next item of the same sale can be typed at once.
                        Call Limpar_Formulario()
                    End If
                Else
                    MsgBox("Informe um valor maior que 0 para alteração.", vbInformation, "Informação.")
                End If
            Else
                MsgBox("Informe um codigo de produto válido.", vbInformation, "Informação.")
            End If
        Else
            MsgBox("Informe o id da venda.", vbInformation, "Informação.")
        End If


    End Sub
    Private Sub frm_cad_valor_promob_venda_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
        ' Enter is turned into a TAB keystroke so it moves focus to the next control, and Handled
        ' keeps the Enter character out of the focused box.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub txt_valor_promob_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_promob.KeyPress
        Dim KeyAscii As Short = Asc(e.KeyChar)
        ' SoNumeros returns 0 for a rejected key, and marking the event handled drops that
        ' character.
        KeyAscii = SoNumeros(KeyAscii)
        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    Private Sub Limpar_Formulario()
        txt_id_interno.Text = ""
        txt_valor_promob.Text = "0,00"
        txt_id_venda.Focus()
    End Sub
    Private Sub txt_valor_promob_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_promob.LostFocus
        If txt_valor_promob.Text <> "" Then
            ' The text is read and reformatted under the current culture, so with a comma culture
            ' "7,5" becomes "7,50". An empty box becomes "0,00".
            Dim valor As Double = txt_valor_promob.Text
            txt_valor_promob.Text = valor.ToString("#0.00")
        Else
            txt_valor_promob.Text = "0,00"
        End If
    End Sub

    Private Sub frm_cad_valor_promob_venda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Limpar_Formulario()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' The grid is reloaded after the save so the new value appears in the list.
        Call Salvar_Valor()
        Call Atualizar_Grid()
    End Sub

    Private Sub txt_id_venda_LostFocus(sender As Object, e As EventArgs) Handles txt_id_venda.LostFocus
        ' The id is padded to nine digits, so "123" becomes "000000123" and an empty box becomes
        ' "000000000" before the grid query runs.
        txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0")
        Call Atualizar_Grid()
    End Sub

    ''' <summary>
    ''' Clears the grid and rebuilds it from every venda_b row of the current sale id, one row per
    ''' item with its id, description and value shown with two decimals.
    ''' </summary>
    Private Sub Atualizar_Grid()
        dbg_itens.Rows.Clear()


        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = CursorLocationEnum.adUseClient
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from venda_b where id_venda = ?"
        cmd.Parameters.Append(cmd.CreateParameter("id_venda", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txt_id_venda.Text)), txt_id_venda.Text))
        TBPesq.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()
            While TBPesq.EOF = False

                Dim row1 As New DataGridViewRow
                ' From here on, an error while filling a row skips that statement and the loop
                ' carries on to the next record.
                On Error Resume Next
                row1.CreateCells(dbg_itens)
                row1.Cells(0).Value = TBPesq.Fields("id_interno").Value
                row1.Cells(1).Value = TBPesq.Fields("descricao_produto").Value
                row1.Cells(2).Value = Format(TBPesq.Fields("valor_promob").Value, "####0.00")

                dbg_itens.Rows.Add(row1)
                TBPesq.MoveNext()
            End While

        End If
        TBPesq.Close()

    End Sub

    ''' <summary>
    ''' Only shows a notice and never blocks input. Whether a save is allowed is decided later by
    ''' Salvar_Valor.
    ''' </summary>
    Private Sub txt_id_interno_LostFocus(sender As Object, e As EventArgs) Handles txt_id_interno.LostFocus
        If txt_id_venda.Text = "" Or txt_id_interno.Text = "" Then Exit Sub
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "select * from venda_b where id_venda = ? and id_interno = ?"
        cmd.Parameters.Append(cmd.CreateParameter("id_venda", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txt_id_venda.Text)), txt_id_venda.Text))
        cmd.Parameters.Append(cmd.CreateParameter("id_interno", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txt_id_interno.Text)), txt_id_interno.Text))
        TB.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' Any stored value above 2 triggers the notice, which is a lower threshold than the 10
            ' that Salvar_Valor uses.
            If TB.Fields("valor_promob").Value > 2 Then
                MsgBox("Informado valor para esta chave.", vbInformation + vbOKOnly, "Informação.")
            End If
        End If
        TB.Close()

    End Sub
End Class
