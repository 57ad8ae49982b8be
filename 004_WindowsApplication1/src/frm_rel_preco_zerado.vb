''' <summary>
''' Collects the bounds for a report (initial and final product descriptions chosen in combo boxes,
''' initial and final family codes typed in text boxes) and opens frm_rel_preco_zerado_mostra to
''' display it. On load the fields are cleared and both combos are filled from the produto table in
''' description order. Leaving a family box zero-pads its code and shows the matching family
''' description in the label beside it. Every query reuses the shared TB recordset over Conexao,
''' opening and closing it within the same routine.
''' </summary>
Public Class frm_rel_preco_zerado

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_rel_preco_zerado_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            ' Closing the default instance before showing it makes the report form load afresh
            ' with the current bounds instead of just surfacing a copy that is already open.
            frm_rel_preco_zerado_mostra.Close()
            frm_rel_preco_zerado_mostra.Show()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_rel_preco_zerado_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' Marking the key handled swallows the Enter character, and the sent Tab moves focus
            ' to the next control, so Enter steps through the fields.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_lista_preco_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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
    ''' <summary>
    ''' Items are appended without clearing, so this relies on running once, from Load.
    ''' </summary>
    Private Sub Carregar_Produto()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            ' The blank first entry lets the user leave a product bound empty; if produto has no
            ' rows, neither combo gets any item.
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

    Private Sub txt_familia_inicial_LostFocus(sender As Object, e As EventArgs) Handles txt_familia_inicial.LostFocus
        If txt_familia_inicial.Text <> "" Then
            ' Codes are stored six characters wide, so "42" becomes "000042"; text already six or
            ' more characters long is left unchanged.
            txt_familia_inicial.Text = txt_familia_inicial.Text.PadLeft(6, "0"c)
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from familia where id_familia = ?"
            ' The parameter size is the padded text length, six for a typed code like "42".
            cmd.Parameters.Append(cmd.CreateParameter("id_familia", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(txt_familia_inicial.Text), txt_familia_inicial.Text))
            TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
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

    Private Sub txt_familia_final_LostFocus(sender As Object, e As EventArgs) Handles txt_familia_final.LostFocus
        If txt_familia_final.Text <> "" Then
            ' Same lookup as the initial family box, writing to the final label.
            txt_familia_final.Text = txt_familia_final.Text.PadLeft(6, "0"c)
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from familia where id_familia = ?"
            cmd.Parameters.Append(cmd.CreateParameter("id_familia", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(txt_familia_final.Text), txt_familia_final.Text))
            TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                lbl_familia_final.Text = CStr(TB.Fields("descricao_familia").Value)
            Else
                lbl_familia_final.Text = ""
            End If
            TB.Close()
        End If
    End Sub

    Private Sub bt_gerar_Click(sender As Object, e As EventArgs) Handles bt_gerar.Click
        ' Does the same as pressing F4.
        frm_rel_preco_zerado_mostra.Close()
        frm_rel_preco_zerado_mostra.Show()
    End Sub
End Class
