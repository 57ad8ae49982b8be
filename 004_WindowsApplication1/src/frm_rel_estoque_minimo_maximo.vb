''' <summary>
''' Collects the filters for a minimum or maximum stock report and opens the matching display form.
''' On load, the fields are cleared and both product combos are filled from the produto table.
''' Leaving a family box zero-pads the code and puts its description in the matching label.
''' Generating, by button or F4, reopens whichever display form matches the selected option, and the
''' filters stay on this form's controls. Every query uses the shared recordset TB and connection
''' Conexao, and each method opens and closes TB itself.
''' </summary>
Public Class frm_rel_estoque_minimo_maximo

    Private Sub bt_sair_Click(sender As System.Object, e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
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
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from produto order by descricao", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The blank first entry is added only when products exist, so with an empty table both
        ' combos stay empty.
        If TB.RecordCount > 0 Then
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
    Private Sub txt_familia_inicial_LostFocus(sender As Object, e As System.EventArgs) Handles txt_familia_inicial.LostFocus
        ' An empty box skips the lookup and leaves the label's previous text in place.
        If Not txt_familia_inicial.Text = "" Then
            ' A code such as "42" becomes "000042", and a code of six or more characters is left
            ' unchanged.
            txt_familia_inicial.Text = txt_familia_inicial.Text.PadLeft(6, "0")
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from familia where id_familia = ?"
            ' The parameter size is the padded length, for example 6 for "000042".
            cmd.Parameters.Append(cmd.CreateParameter("id_familia", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(txt_familia_inicial.Text), txt_familia_inicial.Text))
            TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' When there is no match, the label is cleared so that a description from an earlier
            ' code does not remain.
            If TB.RecordCount > 0 Then
                lbl_familia_inicial.Text = TB.Fields("descricao_familia").Value
            Else
                lbl_familia_inicial.Text = ""
            End If
            TB.Close()
        End If
    End Sub
    Private Sub txt_familia_final_LostFocus(sender As Object, e As System.EventArgs) Handles txt_familia_final.LostFocus
        ' This is the same lookup as for the initial family, applied to the final family box and
        ' label.
        If Not txt_familia_final.Text = "" Then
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

    Private Sub bt_gerar_Click(sender As System.Object, e As System.EventArgs) Handles bt_gerar.Click
        Rotina_Gerar()
    End Sub

    Private Sub Rotina_Gerar()
        If opt_maximo.Checked = True Then
            ' Close followed by Show on the default instance reopens the form instead of only
            ' bringing an open copy forward. If neither option is checked, nothing opens.
            frm_rel_estoque_maximo_mostra.Close()
            frm_rel_estoque_maximo_mostra.Show()
        ElseIf opt_minimo.Checked = True Then
            frm_rel_estoque_minimo_mostra.Close()
            frm_rel_estoque_minimo_mostra.Show()
        End If
    End Sub

    Private Sub frm_rel_estoque_minimo_maximo_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F4 Then
            Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_rel_estoque_minimo_maximo_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter acts like Tab to move to the next control. Setting Handled stops the Enter
        ' character itself from being processed.
        If e.KeyChar = Convert.ToChar(System.Windows.Forms.Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_estoque_minimo_maximo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The fields are cleared before the product combos are filled.
        Rotina_Limpar_Form()
        Carregar_Produto()
    End Sub
End Class
