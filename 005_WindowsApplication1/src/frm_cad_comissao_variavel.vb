''' <summary>
''' Keeps rows of the comissao_variavel table (a starting value, an ending value and a percentage,
''' tied to the company in frm_cad_empresa.txt_empresa) through buttons or matching function keys.
''' Rotina_Salvar inserts when txt_id is empty and updates the row with that id otherwise, and
''' Rotina_Excluir deletes by id; both then reset the fields through Rotina_LImpar.
''' Atualizar_Comissao_Variavel fills the fields from the row whose id is held in the shared
''' vPesquisa0. All database work goes through the shared Conexao, with the shared sql and TB
''' variables reused.
''' </summary>
Public Class frm_cad_comissao_variavel

    Private Sub frm_cad_comissao_variavel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' KeyPreview lets the form's KeyDown and KeyPress handlers see keys before the focused
        ' control, which the shortcuts and the Enter-to-Tab behaviour depend on.
        Me.KeyPreview = True
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_cad_comissao_variavel_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown




        ' F2 saves, F3 deletes, F4 opens the search form inside frm_menu as MDI parent (as
        ' bt_pesquisar does), F5 clears, Escape closes.
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F3 Then
            Rotina_Excluir()
        ElseIf e.KeyCode = Keys.F4 Then

            frm_pesq_comissao_variavel.MdiParent = frm_menu
            frm_pesq_comissao_variavel.Show()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_LImpar()

        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()

        End If

    End Sub


    Private Sub frm_cad_comissao_variavel_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress

        ' Enter is swallowed and a Tab is sent instead, so Enter moves focus to the next control.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If


    End Sub

    ''' <summary>
    ''' An empty id puts the form back in insert mode for the next save; amounts reset to the
    ''' comma-decimal text the LostFocus handlers produce.
    ''' </summary>
    Private Sub Rotina_LImpar()

        txt_id.Text = ""
        txt_valor_inicial.Text = "0,00"
        txt_valor_final.Text = "0,00"
        txt_percentual.Text = "0,00"

    End Sub

    Private Sub Rotina_Salvar()

        ' Only empty text is rejected; "0,00" passes, and the start and end values are not
        ' compared.
        If txt_valor_inicial.Text = "" Then
            MsgBox("Informe o valor inicial para calculo de comissão.", vbCritical, "Erro.")
            Exit Sub
        End If

        If txt_valor_final.Text = "" Then
            MsgBox("Informe o valor final para calculo de comissão.", vbCritical, "Erro.")
            Exit Sub
        End If

        If txt_percentual.Text = "" Then
            MsgBox("Informe o valor percentual para cálculo desta comissão.", vbCritical, "Erro.")
            Exit Sub
        End If

        Dim Comando As New ADODB.Command

        If txt_id.Text = "" Then  'se n tem id faz insert

            sql = "Insert into comissao_variavel (valor_inicial,valor_final,percentual,id_empresa) values (?, ?, ?, ?)"
            Comando.ActiveConnection = Conexao
            Comando.CommandText = sql
            ' Commas become dots before binding, so "12,50" is sent as "12.50"; every value is
            ' bound as text, leaving the numeric conversion to the database.
            Comando.Parameters.Append(Comando.CreateParameter("valor_inicial", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Replace(txt_valor_inicial.Text, ",", ".")))
            Comando.Parameters.Append(Comando.CreateParameter("valor_final", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Replace(txt_valor_final.Text, ",", ".")))
            Comando.Parameters.Append(Comando.CreateParameter("percentual", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Replace(txt_percentual.Text, ",", ".")))
            ' The company id is read from the text box on frm_cad_empresa's default instance.
            Comando.Parameters.Append(Comando.CreateParameter("id_empresa", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, frm_cad_empresa.txt_empresa.Text))
            Comando.Execute()

            Rotina_LImpar()

            txt_valor_inicial.Focus()
        Else

            ' CInt throws on a non-numeric id before the command runs; id_empresa is left
            ' unchanged on update.
            sql = "update comissao_variavel set valor_inicial = ?, valor_final = ?, percentual = ? where id_codigo = '" & CInt(txt_id.Text) & "'"
            Comando.ActiveConnection = Conexao
            Comando.CommandText = sql
            Comando.Parameters.Append(Comando.CreateParameter("valor_inicial", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Replace(txt_valor_inicial.Text, ",", ".")))
            Comando.Parameters.Append(Comando.CreateParameter("valor_final", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Replace(txt_valor_final.Text, ",", ".")))
            Comando.Parameters.Append(Comando.CreateParameter("percentual", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Replace(txt_percentual.Text, ",", ".")))
            Comando.Execute()

            Rotina_LImpar()
            txt_valor_inicial.Focus()


        End If
    End Sub

    Private Sub Rotina_Excluir()
        If txt_id.Text <> "" Then
            ' The row is deleted at once with no confirmation; CInt throws if the id is not
            ' numeric.
            Conexao.Execute("delete from comissao_variavel where id_codigo = '" & CInt(txt_id.Text) & "'")
            Rotina_LImpar()
        Else
            MsgBox("Escolha um registro para excluir", MsgBoxStyle.MsgBoxHelp, "Erro.")
        End If

    End Sub


    Private Sub txt_valor_inicial_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_inicial.KeyPress
        ' A result of 0 from SoNumeros marks the key as rejected, and setting Handled keeps that
        ' character out of the box.
        Dim Kascii As Short = Asc(e.KeyChar)
        Kascii = SoNumeros(Kascii)
        If Kascii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_valor_final_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_valor_final.KeyPress
        Dim Kascii As Short = Asc(e.KeyChar)
        Kascii = SoNumeros(Kascii)
        If Kascii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub txt_percentual_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txt_percentual.KeyPress
        Dim Kascii As Short = Asc(e.KeyChar)
        Kascii = SoNumeros(Kascii)
        If Kascii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Clears the form and returns focus to the first value field, ready for a new entry.
    ''' </summary>
    Private Sub bt_limpar_Click(sender As Object, e As EventArgs) Handles bt_limpar.Click
        Rotina_LImpar()
        txt_valor_inicial.Focus()

    End Sub

    Private Sub bt_excluir_Click(sender As Object, e As EventArgs) Handles bt_excluir.Click
        Rotina_Excluir()
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()

    End Sub

    Private Sub bt_pesquisar_Click(sender As Object, e As EventArgs) Handles bt_pesquisar.Click
        frm_pesq_comissao_variavel.MdiParent = frm_menu
        frm_pesq_comissao_variavel.Show()
    End Sub

    Private Sub txt_percentual_LostFocus(sender As Object, e As EventArgs) Handles txt_percentual.LostFocus
        Dim vValor As Double
        If txt_percentual.Text <> "" Then
            ' Assigning text to a Double converts it using the current culture, so with a comma
            ' separator "5" becomes 5 and is shown as "5,00"; empty text is replaced directly
            ' because converting "" would throw.
            vValor = txt_percentual.Text
            txt_percentual.Text = vValor.ToString("#0.00")
        Else
            txt_percentual.Text = "0,00"
        End If
    End Sub

    Private Sub txt_valor_inicial_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_inicial.LostFocus
        Dim vValor As Double
        If txt_valor_inicial.Text <> "" Then
            ' Same normalisation as the percentage field; text the culture cannot parse makes the
            ' assignment throw.
            vValor = txt_valor_inicial.Text
            txt_valor_inicial.Text = vValor.ToString("#0.00")
        Else
            txt_valor_inicial.Text = "0,00"
        End If
    End Sub

    Private Sub txt_valor_final_LostFocus(sender As Object, e As EventArgs) Handles txt_valor_final.LostFocus
        Dim vValor As Double
        If txt_valor_final.Text <> "" Then
            ' Same normalisation as the other two value fields.
            vValor = txt_valor_final.Text
            txt_valor_final.Text = vValor.ToString("#0.00")
        Else
            txt_valor_final.Text = "0,00"
        End If
    End Sub

    Public Sub Atualizar_Comissao_Variavel()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount return the real row count, which the check below
        ' relies on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        TB.Open("Select * from comissao_variavel where id_codigo = '" & CInt(vPesquisa0) & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then

            txt_id.Text = TB("id_codigo").Value

            ' Format with "0.00" uses the culture's decimal separator, matching what the LostFocus
            ' handlers display.
            txt_valor_inicial.Text = Format(TB("valor_inicial").Value, "0.00")

            txt_valor_final.Text = Format(TB("valor_final").Value, "0.00")

            txt_percentual.Text = Format(TB("percentual").Value, "0.00")

        End If

        ' The recordset is closed whether or not a row was found; when none matches, the fields
        ' keep their previous contents.
        TB.Close()

    End Sub

End Class
