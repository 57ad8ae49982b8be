' A filter form for a price-list report with product and family ranges. On load it clears the
' fields and fills both product combos from the produto table, sorted by description. Leaving a
' family box zero-pads the code and shows the matching description from the familia table. F4 or
' the generate button runs Rotina_Gerar, which opens the cost, wholesale or retail display form
' for the chosen option. Escape closes the form, and Enter moves focus like Tab.
Option Explicit On

Public Class frm_rel_lista_preco

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_rel_lista_preco_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Windows.Forms.Keys.F4 Then
            Rotina_Gerar()
        ElseIf e.KeyCode = Windows.Forms.Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_rel_lista_preco_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Marking the Enter key handled stops its default processing, and sending TAB moves focus
        ' to the next control in tab order.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_lista_preco_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The fields are cleared first. The combos are then only appended to, so each call to
        ' Carregar_Produto adds another full set of items.
        Rotina_Limpar_Form()
        Carregar_Produto()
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
        ' A client-side cursor gives RecordCount an actual row count, which the check below relies
        ' on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            ' The blank first entry, added only when products exist, lets the user leave a range
            ' bound empty. Both combos get the same descriptions in the same sorted order.
            cmb_produto_inicial.Items.Add("")
            cmb_produto_final.Items.Add("")
            Do While Not TB.EOF
                cmb_produto_inicial.Items.Add(TB.Fields("descricao").Value)
                cmb_produto_final.Items.Add(TB.Fields("descricao").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub txt_familia_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_familia_inicial.LostFocus
        If txt_familia_inicial.Text <> "" Then
            ' PadLeft turns a short code such as "12" into "000012" to match the six-character
            ' family ids. Text of six or more characters is left as typed.
            txt_familia_inicial.Text = txt_familia_inicial.Text.PadLeft(6, "0")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from familia where id_familia = ?"
            ' The code is passed as a bound parameter rather than concatenated into the SQL. Its
            ' size comes from the padded text, so "000012" gives a length of 6.
            cmd.Parameters.Append(cmd.CreateParameter("id_familia", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(txt_familia_inicial.Text), txt_familia_inicial.Text))
            TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' When no family matches, the label is cleared.
            If TB.RecordCount > 0 Then
                lbl_familia_inicial.Text = TB.Fields("descricao_familia").Value
            Else
                lbl_familia_inicial.Text = ""
            End If
            TB.Close()
        End If
    End Sub

    Private Sub txt_familia_inicial_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_familia_inicial.TextChanged

    End Sub

    Private Sub txt_familia_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_familia_final.LostFocus
        If txt_familia_final.Text <> "" Then
            ' Same lookup as the initial family box, applied to the final bound and its label.
            txt_familia_final.Text = txt_familia_final.Text.PadLeft(6, "0")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from familia where id_familia = ?"
            cmd.Parameters.Append(cmd.CreateParameter("id_familia", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(txt_familia_final.Text), txt_familia_final.Text))
            TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                lbl_familia_final.Text = TB.Fields("descricao_familia").Value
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
        ' With default form instances, Close disposes any open report form, and the following Show
        ' creates and displays a new one. If no option is checked, nothing opens.
        If opt_custo.Checked = True Then
            frm_rel_lista_preco_custo_mostra.Close()
            frm_rel_lista_preco_custo_mostra.Show()
        ElseIf opt_atacado.Checked = True Then
            frm_rel_lista_preco_atacado_mostra.Close()
            frm_rel_lista_preco_atacado_mostra.Show()
        ElseIf opt_varejo.Checked = True Then
            frm_rel_lista_preco_varejo_mostra.Close()
            frm_rel_lista_preco_varejo_mostra.Show()
        End If
    End Sub

    Private Sub opt_custo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt_custo.CheckedChanged

    End Sub
End Class
