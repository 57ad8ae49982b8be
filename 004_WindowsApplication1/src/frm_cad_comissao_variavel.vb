' A Windows Forms screen that creates, updates and deletes rows of the comissao_variavel table,
' each holding a starting value, an ending value and a percentage. Buttons and the F2 to F5 and
' Escape keys call the same routines, and Enter is turned into Tab. Whether Rotina_Salvar inserts
' or updates depends on txt_id. Atualizar_Comissao_Variavel fills txt_id and the other fields from
' the row whose id is in the shared vPesquisa0. All commands run on the shared Conexao connection,
' with decimal commas replaced by dots before values are bound.
Imports ADODB
Public Class frm_cad_comissao_variavel

    Private Sub frm_cad_comissao_variavel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' With KeyPreview on, the form's KeyDown and KeyPress handlers see keys before the focused
        ' text box does, so the shortcuts work from any field.
        Me.KeyPreview = True
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_cad_comissao_variavel_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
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

    Private Sub frm_cad_comissao_variavel_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Marking Enter as handled stops its default effect, and the queued Tab moves focus to the
        ' next control in tab order.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub Rotina_LImpar()
        ' Emptying txt_id switches the next save back to insert mode.
        txt_id.Text = ""
        txt_valor_inicial.Text = "0,00"
        txt_valor_final.Text = "0,00"
        txt_percentual.Text = "0,00"
    End Sub

    ''' <summary>
    ''' Only empty text is rejected here; the field contents are not checked as numbers before they
    ''' are sent.
    ''' </summary>
    Private Sub Rotina_Salvar()
        If txt_valor_inicial.Text = "" Then
            MsgBox("Informe o valor inicial para calculo de comissão.", MsgBoxStyle.Critical, "Erro.")
            Exit Sub
        End If

        If txt_valor_final.Text = "" Then
            MsgBox("Informe o valor final para calculo de comissão.", MsgBoxStyle.Critical, "Erro.")
            Exit Sub
        End If


        If txt_percentual.Text = "" Then
            MsgBox("Informe o valor percentual para cálculo desta comissão.", MsgBoxStyle.Critical, "Erro.")
            Exit Sub
        End If

        ' An empty id means a new row, which also stores the company id read from frm_cad_empresa.
        ' Otherwise the update targets the row whose id is in txt_id.
        If txt_id.Text = "" Then

            sql = "Insert into comissao_variavel (valor_inicial,valor_final,percentual,id_empresa) values (?, ?, ?, ?)"

            ' Only commas are replaced, so "12,50" is bound as "12.50". The four values fill the
            ' four ? markers in order.
            Executar_Comando(sql, Replace(txt_valor_inicial.Text, ",", "."), Replace(txt_valor_final.Text, ",", "."), Replace(txt_percentual.Text, ",", "."), frm_cad_empresa.txt_empresa.Text)
            Rotina_LImpar()
            txt_valor_inicial.Focus()

        Else

            sql = "update comissao_variavel set valor_inicial = ?, valor_final = ?, " & _
            "percentual = ? where id_codigo = '" & CInt(txt_id.Text) & "'"

            Executar_Comando(sql, Replace(txt_valor_inicial.Text, ",", "."), Replace(txt_valor_final.Text, ",", "."), Replace(txt_percentual.Text, ",", "."))
            Rotina_LImpar()
            txt_valor_inicial.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Each value becomes an unnamed adVarChar input parameter of up to 255 characters, appended in
    ''' argument order. Binding is therefore by position, left to right across the ? markers.
    ''' </summary>
    Private Sub Executar_Comando(ByVal comando As String, ByVal ParamArray valores() As String)
        Dim cmd As New Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = comando
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, valor))
        Next
        ' An error from Execute leaves this method, so the caller's clear and focus steps do not
        ' run and the typed values stay on screen.
        cmd.Execute()
    End Sub

    Private Sub Rotina_Excluir()

        If txt_id.Text <> "" Then
            ' The form is cleared only after the delete has run.
            Conexao.Execute("delete from comissao_variavel where id_codigo = '" & CInt(txt_id.Text) & "'")
            Rotina_LImpar()
        Else
            MsgBox("Escolha um registro para excluir", MsgBoxStyle.MsgBoxHelp, "Erro.")
        End If

    End Sub

    Private Sub txt_valor_inicial_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_inicial.KeyPress
        Dim NumASCII As Short
        NumASCII = Asc(e.KeyChar)
        ' A return of zero from SoNumeros rejects the key, and setting Handled keeps it out of the
        ' text box.
        NumASCII = SoNumeros(NumASCII)
        If NumASCII = 0 Then e.Handled = True
    End Sub

    Private Sub txt_valor_final_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_final.KeyPress
        Dim NumASCII As Short
        NumASCII = Asc(e.KeyChar)
        NumASCII = SoNumeros(NumASCII)
        If NumASCII = 0 Then e.Handled = True
    End Sub

    Private Sub txt_percentual_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_percentual.KeyPress
        Dim NumASCII As Short
        NumASCII = Asc(e.KeyChar)
        NumASCII = SoNumeros(NumASCII)
        If NumASCII = 0 Then e.Handled = True
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_LImpar()
        txt_valor_inicial.Focus()
    End Sub

    Private Sub bt_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_excluir.Click
        Rotina_Excluir()
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub

    Private Sub bt_pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar.Click
        frm_pesq_comissao_variavel.MdiParent = frm_menu
        frm_pesq_comissao_variavel.Show()
    End Sub

    Private Sub txt_percentual_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_percentual.LostFocus
        Dim valor As Double
        If txt_percentual.Text <> "" Then
            ' CDbl and ToString use the current culture. Under a comma-decimal culture, "7"
            ' becomes "7,00" and "3,5" becomes "3,50".
            valor = CDbl(txt_percentual.Text)
            txt_percentual.Text = valor.ToString("#0.00")
        Else
            txt_percentual.Text = "0,00"
        End If
    End Sub

    Private Sub txt_valor_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor_inicial.LostFocus
        Dim valor As Double
        If txt_valor_inicial.Text <> "" Then
            valor = CDbl(txt_valor_inicial.Text)
            txt_valor_inicial.Text = valor.ToString("#0.00")
        Else
            txt_valor_inicial.Text = "0,00"
        End If
    End Sub

    Private Sub txt_valor_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor_final.LostFocus
        Dim valor As Double
        If txt_valor_final.Text <> "" Then
            valor = CDbl(txt_valor_final.Text)
            txt_valor_final.Text = valor.ToString("#0.00")
        Else
            txt_valor_final.Text = "0,00"
        End If
    End Sub

    ''' <summary>
    ''' The id comes from vPesquisa0, which must hold an integer or CInt throws. If no row matches,
    ''' the form is left unchanged. A match fills txt_id, so the next save updates that row.
    ''' </summary>
    Public Sub Atualizar_Comissao_Variavel()
        TB = New Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient 'usado para setar nr reg
        TB.Open("Select * from comissao_variavel where id_codigo = '" & CInt(vPesquisa0) & "'", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then

            txt_id.Text = TB.Fields("id_codigo").Value
            ' Format with "0.00" gives two decimals, e.g. 1250 becomes 1250 with two zero
            ' decimals, using the culture's separator.
            txt_valor_inicial.Text = Format(TB.Fields("valor_inicial").Value, "0.00")
            txt_valor_final.Text = Format(TB.Fields("valor_final").Value, "0.00")
            txt_percentual.Text = Format(TB.Fields("percentual").Value, "0.00")

        End If

        ' TB is a shared recordset variable that is replaced on each call, so it is closed here
        ' once the fields have been copied.
        TB.Close()

    End Sub
End Class
