''' <summary>
''' Records a collection contact for a customer. The customer is picked by company name from a combo
''' that is filled at load. Leaving that combo looks up the customer's id and phones, totals the
''' open receivables, and fills two grids with open titles and earlier collection notes. Saving
''' inserts a row into cobranca_cliente with today's date, the call-back date and the note, then
''' clears the form. Every query goes through the shared Conexao and reuses the shared TB recordset
''' and sql string, so each query opens a new TB and closes it before the next one.
''' </summary>
Public Class frm_cad_cobranca_cliente

    Private Sub frm_cad_cobranca_cliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' KeyPreview is set on the form, so these keys arrive here before the focused control gets
        ' them. F2 and F5 match the "Salvar [F2]" and
        ' "Limpar [F5]" captions.
        If e.KeyCode = Keys.F2 Then

            Rotina_Salvar()

        ElseIf e.KeyCode = Keys.F5 Then

            Rotina_Limpar()

        ElseIf e.KeyCode = Keys.Escape Then

            Me.Close()

        End If

    End Sub

    Sub Rotina_Salvar()

        ' txt_codigo is checked rather than the combo because the only non-empty value this class
        ' puts there comes from the combo lookup, so an unmatched name leaves it blank and blocks
        ' the save.
        If txt_codigo.Text <> "" Then

            If txt_observacao.Text <> "" Then
                ' Gravar_Bd traps its own errors and returns normally, so the form is cleared here
                ' only when the insert succeeded.
                If Gravar_Bd() Then Call limpar_form()
            Else

                MsgBox("Informe observacao da cobrança.", MsgBoxStyle.Critical, "Erro.")
                txt_observacao.Focus()
                Exit Sub

            End If


        Else
            MsgBox("Informe o código do cliente.", MsgBoxStyle.Critical, "Erro.")
            cmb_id_cliente.Focus()
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so a value can sit inside a quoted SQL literal. For
    ''' example, O'Neil\x becomes O''Neil\\x.
    ''' </summary>
    Private Function Texto_Sql(ByVal valor As String) As String

        Return Replace(Replace(valor, "\", "\\"), "'", "''")

    End Function

    ''' <summary>
    ''' Returns True only after Execute completes. On any error it jumps to the handler and returns
    ''' the Boolean default, False, so Rotina_Salvar keeps the form filled.
    ''' </summary>
    Private Function Gravar_Bd() As Boolean

        ' Covers everything to the end of the function, including building the string, so a
        ' formatting failure also lands in Erro_Gravacao.
        On Error GoTo Erro_Gravacao

        ' Dates are written as yyyy-MM-dd text, whatever the culture. data_cobranca is always
        ' today, and ligar_em comes from the picker.
        sql = "insert into cobranca_cliente (id_cliente,data_cobranca,ligar_em,observacao) values ('" & Texto_Sql(txt_codigo.Text) & "', '" & Format(Now.Date, "yyyy-MM-dd") & "','" & Format(dt_voltar_ligar.Value, "yyyy-MM-dd") & "','" & Texto_Sql(txt_observacao.Text) & "')"
        Debug.Print(sql)
        Conexao.Execute(sql)
        ' Assigning to the function name sets the return value without leaving the function, so
        ' Exit Function is still needed to skip the error block.
        Gravar_Bd = True

        Exit Function

' Shows the failed statement, which is still in the shared sql field, so the user can copy it.
Erro_Gravacao:
        MsgBox("Houve um problema na gravação do registro.Copie a próxima tela e envie para galteno@galteno.com", MsgBoxStyle.Critical, "Erro.")

        MsgBox(sql)

        Exit Function


    End Function

    Private Sub frm_cad_cobranca_cliente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

        ' Keys.Enter converts to the carriage-return character. Marking it handled drops the
        ' keystroke, and sending TAB moves focus to the next control in tab order.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If

    End Sub

    ''' <summary>
    ''' The form is cleared before the combo list is loaded, so the list starts from what
    ''' Carregar_Cliente adds.
    ''' </summary>
    Private Sub cad_cobranca_cliente_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call limpar_form()
        Call Carregar_Cliente()

    End Sub

    Sub Rotina_Limpar()

        limpar_form()
        cmb_id_cliente.Focus()

    End Sub

    Private Sub limpar_form()

        txt_codigo.Text = ""

        cmb_id_cliente.Text = ""
        txt_telefones.Text = ""
        txt_valor_divida.Text = ""
        txt_observacao.Text = ""

        dbg_cobrancas.Rows.Clear()
        dbg_titulos.Rows.Clear()
        cmb_id_cliente.Focus()

    End Sub


    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Fills the combo with company names only, sorted by razao_social. The id is not kept here and
    ''' is found again by name on LostFocus.
    ''' </summary>
    Private Sub Carregar_Cliente()


        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        ' A client-side cursor is opened so that RecordCount gives a real count before looping.
        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While TB.EOF = False

                cmb_id_cliente.Items.Add(TB.Fields("razao_social").Value)

                TB.MoveNext()
            End While

        End If
        TB.Close()


    End Sub


    ''' <summary>
    ''' Runs each time the combo loses focus, even with no change, and reloads every dependent field
    ''' and both grids from the database.
    ''' </summary>
    Private Sub cmb_id_cliente_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_id_cliente.LostFocus


        ' With several customers sharing the same name, the fields come from whichever row the
        ' recordset is positioned on first.
        If cmb_id_cliente.Text <> "" Then


            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

            TB.Open("Select * from cliente where razao_social = '" & Texto_Sql(cmb_id_cliente.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' When the name is not found, the code and phones are blanked. The queries below then
            ' search for id_cliente = '' and fill the grids with whatever matches that.
            If TB.RecordCount > 0 Then

                txt_codigo.Text = TB.Fields("id_cliente").Value


                txt_telefones.Text = TB.Fields("telefone_1").Value & " - " & TB.Fields("telefone_2").Value


            Else

                txt_codigo.Text = ""
                txt_telefones.Text = ""

            End If

            TB.Close()

        End If

        ' These queries run even when the combo is empty, in which case they use the current
        ' txt_codigo, possibly blank.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open("select sum(valor_total) as saldo from ct_rec where id_cliente = '" & Texto_Sql(txt_codigo.Text) & "' and status = 'Aberto'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' The 0,00 placeholder is set only when the box is empty. It stays if the Format line
        ' below fails and is skipped.
        If txt_valor_divida.Text = "" Then
            txt_valor_divida.Text = "0,00"
        End If

        ' From here to the end of the Sub, any failing statement is skipped and execution
        ' continues. This lets the grids still load if the total cannot be formatted.
        On Error Resume Next

        txt_valor_divida.Text = Format(TB.Fields("saldo").Value, "####0.00")

        TB.Close()

        dbg_titulos.Rows.Clear()


        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        ' Lists the open titles. Each row's amount uses the same mask, so 1234.5 shows as 1234.50
        ' with the culture's decimal separator, and due dates show as dd/MM/yyyy text.
        TB.Open("Select * from ct_rec where id_cliente = '" & Texto_Sql(txt_codigo.Text) & "' and status = 'Aberto'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            While TB.EOF = False

                Dim row As New DataGridViewRow

                row.CreateCells(dbg_titulos)

                row.Cells(0).Value = TB.Fields("id_titulo").Value
                row.Cells(1).Value = TB.Fields("id_parcela").Value
                row.Cells(2).Value = Format(TB.Fields("valor_total").Value, "####0.00")
                row.Cells(3).Value = Format(TB.Fields("data_vencimento").Value, "dd/MM/yyyy")

                dbg_titulos.Rows.Add(row)

                TB.MoveNext()

            End While
        End If

        TB.Close()

        dbg_cobrancas.Rows.Clear()
        ' The note column is widened to 350 on each lookup, before rows are added.
        dbg_cobrancas.Columns(1).Width = 350

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        ' Loads every past collection entry for the customer, open or not, in the order the
        ' database returns them.
        TB.Open("Select * from cobranca_cliente where id_cliente = '" & Texto_Sql(txt_codigo.Text) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            While TB.EOF = False

                Dim novaLinha As New DataGridViewRow

                novaLinha.CreateCells(dbg_cobrancas)

                novaLinha.Cells(0).Value = TB.Fields("data_cobranca").Value
                novaLinha.Cells(1).Value = TB.Fields("observacao").Value


                dbg_cobrancas.Rows.Add(novaLinha)

                TB.MoveNext()

            End While
        End If

        TB.Close()

    End Sub


    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click

        Call Rotina_Limpar()

    End Sub

    ''' <summary>
    ''' A zero result from SoNumeros discards the key. Any other result lets the original character
    ''' through unchanged, because the returned code is never written back to e.
    ''' </summary>
    Private Sub txt_valor_divida_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_divida.KeyPress

        Dim retornoKeyAscii As Short = Asc(e.KeyChar)

        retornoKeyAscii = SoNumeros(retornoKeyAscii)

        If retornoKeyAscii = 0 Then e.Handled = True

    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click

        Call Rotina_Salvar()

    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to dbg_titulos. It acts only on the column named
    ''' vencimento.
    ''' </summary>
    Private Sub dbg_cobrancas_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dbg_titulos.CellFormatting

        Dim coluna As String = dbg_titulos.Columns(e.ColumnIndex).Name

        If coluna = "vencimento" Then


            ' The cell holds dd/MM/yyyy text, so IsDate and CDate parse it with the current
            ' culture. A due date before today, not including today, is drawn in red.
            If IsDate(e.Value) AndAlso CDate(e.Value) < Now.Date Then

                e.CellStyle.ForeColor = Color.Red

            End If

        End If


    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label6.Click

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub dt_hoje_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dt_hoje.ValueChanged

    End Sub

    Private Sub txt_codigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_codigo.TextChanged

    End Sub

    Private Sub cmb_id_cliente_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_id_cliente.SelectedIndexChanged

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub txt_telefones_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_telefones.TextChanged

    End Sub

    Private Sub txt_valor_divida_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_valor_divida.TextChanged

    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub Label5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.Click

    End Sub

    Private Sub txt_observacao_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_observacao.TextChanged

    End Sub

    Private Sub dt_voltar_ligar_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dt_voltar_ligar.ValueChanged

    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
