''' <summary>
''' Gathers a product range from two combo boxes filled from the produto table and a family range
''' from two text boxes, then opens one of two stock report forms. Each family code is zero-padded
''' when its box loses focus and is looked up to show its description in the matching label. F4 or
''' the Gerar button runs Rotina_Gerar, and the option buttons choose which report form opens. Every
''' lookup reassigns TB to a new recordset on Conexao and closes it before returning.
''' </summary>
Public Class frm_rel_estoque

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_rel_estoque_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
        MyBase.KeyDown
        ' F4 runs the same routine as the Gerar button, and Escape closes the form like the Sair
        ' button.
        If e.KeyCode = Keys.F4 Then
            Call Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_rel_estoque_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles _
        MyBase.KeyPress
        ' Enter is swallowed and sent as a Tab instead, so it moves focus to the next field, which
        ' also fires that field's LostFocus lookup.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_lista_preco_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Rotina_Limpar_Form()
        Call Carregar_Produto()
    End Sub

    Private Sub Rotina_Limpar_Form()
        cmb_produto_inicial.Text = ""
        cmb_produto_final.Text = ""
        txt_familia_inicial.Text = ""
        txt_familia_final.Text = ""
        lbl_familia_inicial.Text = ""
        lbl_familia_final.Text = ""
    End Sub

    Private Sub Carregar_Produto()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount return the real number of rows, which the check
        ' below relies on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The blank first entry in both lists lets either end of the range be left empty; with no
        ' products, both lists stay empty.
        If TB.RecordCount > 0 Then
            cmb_produto_inicial.Items.Add("")
            cmb_produto_final.Items.Add("")

            While TB.EOF = False
                cmb_produto_inicial.Items.Add(TB.Fields("descricao").Value)
                cmb_produto_final.Items.Add(TB.Fields("descricao").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    Private Sub txt_familia_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles _
        txt_familia_inicial.LostFocus
        If txt_familia_inicial.Text <> "" Then
            ' Codes are left-padded with zeros to six characters before the lookup, so "42"
            ' becomes "000042"; input of six or more characters is unchanged.
            txt_familia_inicial.Text = txt_familia_inicial.Text.PadLeft(6, "0"c)
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Backslashes and single quotes are doubled before the typed text is placed inside the
            ' SQL string literal.
            TB.Open("Select * from familia where id_familia = '" & Replace(Replace(txt_familia_inicial.Text, "\", "\\"), "'", "''") & "'", Conexao, _
                    ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' When no family matches, the label is cleared.
            If TB.RecordCount > 0 Then
                ' Only the first matching row's description is shown.
                lbl_familia_inicial.Text = CStr(TB.Fields("descricao_familia").Value)
            Else
                lbl_familia_inicial.Text = ""
            End If
            TB.Close()
        End If
    End Sub

    Private Sub txt_familia_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        txt_familia_final.LostFocus
        If txt_familia_final.Text <> "" Then
            ' Uses the same padding and lookup as the initial family field, but fills
            ' lbl_familia_final.
            txt_familia_final.Text = txt_familia_final.Text.PadLeft(6, "0"c)
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from familia where id_familia = '" & Replace(Replace(txt_familia_final.Text, "\", "\\"), "'", "''") & "'", Conexao, _
                    ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                lbl_familia_final.Text = CStr(TB.Fields("descricao_familia").Value)
            Else
                lbl_familia_final.Text = ""
            End If
            TB.Close()
        End If

    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        Rotina_Gerar()
    End Sub

    Private Sub Rotina_Gerar()
        ' If neither option is checked, nothing opens.
        If opt_contabil.Checked = True Then
            ' Closing the default instance before Show makes the report form open fresh each time,
            ' so its Load runs again.
            frm_rel_estoque_contabil.Close()
            frm_rel_estoque_contabil.Show()
        ElseIf opt_nao_contabil.Checked = True Then
            frm_rel_estoque_faturar.Close()
            frm_rel_estoque_faturar.Show()
        End If
    End Sub
End Class
