''' <summary>
''' A form that records a credit for a customer. On load it fills a combo with the customer names,
''' and leaving the combo looks up that name to fill the customer id. Editing the name clears the id
''' again, so saving only proceeds after a lookup has succeeded. Saving checks that the id is
''' present and the value is positive, then inserts one negative-amount row into ct_rec through the
''' shared connection.
''' </summary>
Public Class frm_cad_credito_cliente

    Private Sub frm_cad_credito_cliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F2 saves, F5 clears and Escape closes, matching the buttons' handlers.
        If e.KeyCode = Keys.F2 Then
            Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F5 Then
            Rotina_Limpar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_credito_cliente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and turned into a Tab, so Enter moves to the next control instead of
        ' beeping or submitting.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_credito_cliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form is cleared before the names are loaded, so the date picker starts on today.
        limpar_form()
        Carregar_Cliente()
    End Sub


    Private Sub limpar_form()
        txt_id_cliente.Text = ""
        txt_valor.Text = ""
        cmb_razao_cliente.Text = ""
        ' Format yields a date-only string that is converted back to a Date on assignment, which
        ' drops the time of day.
        dt_data.Value = Format(Now, "dd/MM/yyyy")
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub

    Private Sub Carregar_Cliente()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
        ' The blank first item is only added when at least one customer exists; the client-side
        ' cursor makes RecordCount reliable here.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            cmb_razao_cliente.Items.Add("")
            Do While Not TB.EOF
                cmb_razao_cliente.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop
        Else
            MsgBox("Não existe cliente cadastrado. Cadastre um.", MsgBoxStyle.Critical, "Aviso.")
        End If
        TB.Close()
    End Sub

    Private Sub cmb_razao_cliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_razao_cliente.LostFocus
        If cmb_razao_cliente.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Backslashes and single quotes in the name are doubled before it is embedded in the
            ' SQL. If several customers share the name, the first row's id is used.
            TB.Open("Select * from cliente where razao_social = '" & Replace(Replace(cmb_razao_cliente.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_id_cliente.Text = TB.Fields("id_cliente").Value
            Else
                MsgBox("Registro não encontrado.", MsgBoxStyle.Critical, "Erro.")
            End If
            TB.Close()

        End If
    End Sub

    Private Sub cmb_razao_cliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_razao_cliente.TextChanged
        ' Any edit invalidates the resolved id, so Rotina_Salvar rejects the entry until the
        ' lookup runs again.
        txt_id_cliente.Text = ""
    End Sub

    Private Sub txt_valor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor.KeyPress
        Dim keyascii As Short = Asc(e.KeyChar)
        keyascii = SoNumeros(keyascii)
        ' SoNumeros returning 0 means the key is rejected.
        If keyascii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()
    End Sub

    Private Sub Rotina_Salvar()
        If txt_id_cliente.Text <> "" Then
            ' AndAlso keeps the comparison with 0 from running on non-numeric text.
            If IsNumeric(txt_valor.Text) AndAlso txt_valor.Text > 0 Then
                Gravar_BD()
                limpar_form()
                txt_id_cliente.Focus()
            Else
                MsgBox("Informe o valor do crédito", MsgBoxStyle.Critical, "Erro.")
                txt_valor.Focus()
            End If
        Else
            MsgBox("Informe um nome de cliente válido.", MsgBoxStyle.Critical, "Erro")
            cmb_razao_cliente.Focus()
        End If
    End Sub

    Private Sub Gravar_BD()
        vPesquisa0 = ""
        ' The title id is "C" followed by today's day, month and year digits, so all credits saved
        ' on the same day share it.
        vPesquisa0 = "C" & Format(Now, "ddMMyyyy")

        sql = "insert into ct_rec(id_titulo,id_parcela,id_cliente,razao_social,valor_principal,valor_juros,valor_multa,valor_desconto, valor_total,data_vencimento,id_fp,id_banco,id_ccusto,observacao,data_lancamento,boleto_emitido,duplicata_emitida,status) values ('" & _
                vPesquisa0 & "','" & _
                "CRE" & "','" & _
                txt_id_cliente.Text & "','" & _
                Replace(Replace(cmb_razao_cliente.Text, "\", "\\"), "'", "''") & "','" & _
                Replace(txt_valor.Text * -1, ",", ".") & "', '0.00','0.00','0.00','" & _
                Replace(txt_valor.Text * -1, ",", ".") & "','" & _
                Format(Now, "yyyy-MM-dd") & "', '000000','000000', '000000','" & _
                "Lançado crédito cliente." & "','" & _
                Format(dt_data.Value, "yyyy-MM-dd") & "','CRE', 'CRE', 'Aberto')"

        vPesquisa0 = ""
        Conexao.Execute(sql)
        ' Rotina_Salvar clears the form again after this returns and then moves focus to the id
        ' field, overriding the focus set here.
        limpar_form()
        cmb_razao_cliente.Focus()
        On Error GoTo 0
    End Sub

    Private Sub Rotina_Limpar()
        limpar_form()
        cmb_razao_cliente.Focus()
    End Sub

    Private Sub txt_valor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_valor.TextChanged

    End Sub
End Class
