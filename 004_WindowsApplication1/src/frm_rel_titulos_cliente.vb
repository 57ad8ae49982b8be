''' <summary>
''' A form that picks a customer by company name and opens a report form for that customer. On load,
''' the combo is filled with every company name. Leaving the combo looks up that name's id and puts
''' it in txt_cliente. F4 or the generate button runs Rotina_Gerar, which fills in the company
''' range, repeats the lookup and opens the report only when an id was found. Every query reuses the
''' shared TB recordset and Conexao, each one opened and closed within a single method.
''' </summary>
Public Class frm_rel_titulos_cliente

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub


    Private Sub frm_rel_titulos_cliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Call Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_rel_titulos_cliente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is marked handled and sent on as TAB, so pressing Enter moves focus to the next
        ' control in tab order instead of beeping.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_titulos_cliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carregar_Cliente()
    End Sub

    Private Sub Carregar_Cliente()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount reliable, and the check below depends on it.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' With no customers, the loop is skipped and the combo stays empty.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                ' Only names go into the combo, in alphabetical order; the id is fetched later by
                ' name.
                cmb_cliente.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub cmb_cliente_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_cliente.LostFocus
        If cmb_cliente.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Single quotes are doubled and backslashes escaped so the typed name cannot break the
            ' SQL string. The match is exact, and if no row matches, txt_cliente is cleared.
            TB.Open("Select * from cliente where razao_social = '" & Replace(Replace(cmb_cliente.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' If several customers share the same name, the id of the first row returned is
                ' used.
                txt_cliente.Text = TB.Fields("id_cliente").Value
            Else
                txt_cliente.Text = ""
            End If
            TB.Close()
        Else
            txt_cliente.Text = ""
        End If
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        Call Rotina_Gerar()
    End Sub

    Private Sub Rotina_Gerar()
        ' A blank range is filled with 000 and 999, so the boxes are never left empty when the
        ' report opens.
        If TXT_EMPRESA_INICIAL.Text = "" Then TXT_EMPRESA_INICIAL.Text = "000"
        If TXT_EMPRESA_FINAL.Text = "" Then TXT_EMPRESA_FINAL.Text = "999"
        ' The customer code comes from the combo's lookup, run again here for a name typed just
        ' before F4; txt_cliente is disabled, so it cannot be typed.
        cmb_cliente_LostFocus(cmb_cliente, EventArgs.Empty)
        If txt_cliente.Text <> "" Then
            ' Closing before showing means each run reopens the report form rather than just
            ' bringing an open copy forward.
            frm_rel_titulos_cliente_mostra.Close()
            frm_rel_titulos_cliente_mostra.Show()
        Else
            MsgBox("Escolha o cliente para o relatório.", MsgBoxStyle.Critical, "Erro.")
            txt_cliente.Focus()
        End If
    End Sub
End Class
