''' <summary>
''' Lets the user pick a supplier by name and opens a report window for that supplier. Loading
''' clears the fields and fills the combo with every supplier's razao_social in alphabetical order.
''' Leaving the combo resolves the chosen name to its id_fornecedor in txt_fornecedor. F4 or the
''' generate button run Rotina_Gerar, which sets a default company range, resolves the id again and
''' opens the report only when an id was found. The TB recordset and Conexao are not declared here,
''' so each routine creates its own TB and closes it before returning.
''' </summary>
Public Class frm_rel_titulos_fornecedor
    Private Sub frm_rel_titulo_fornecedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub frm_rel_titulos_fornecedor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and replaced by a Tab, so it moves focus to the next field instead of
        ' acting on the current one.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub frm_rel_titulo_fornecedor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        limpar_form()
        Carregar_Fornecedor()
    End Sub
    Private Sub limpar_form()
        txt_fornecedor.Text = ""
        cmb_fornecedor.Text = ""
        cmb_status.Text = ""
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
    Private Sub Carregar_Fornecedor()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from fornecedor order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The client-side cursor gives a real RecordCount, so an empty table skips the loop and
        ' leaves the list empty.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                Me.cmb_fornecedor.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
   
    ''' <summary>
    ''' txt_fornecedor gets the supplier id only here; Rotina_Gerar runs it again for a name typed
    ''' just before F4. If no row matches, the id is cleared.
    ''' </summary>
    Private Sub cmb_fornecedor_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_fornecedor.LostFocus
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from fornecedor where razao_social = ?"
        ' The parameter size is the text length plus one, so a 10-character name gives a size of
        ' 11.
        cmd.Parameters.Append(cmd.CreateParameter("razao_social", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(Me.cmb_fornecedor.Text) + 1, Me.cmb_fornecedor.Text))
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Me.txt_fornecedor.Text = TB.Fields("id_fornecedor").Value
        Else
            Me.txt_fornecedor.Text = ""
        End If
        TB.Close()
    End Sub
    Private Sub Rotina_Gerar()
        ' Blank bounds of the company range are written back as 000 and 999 before the report
        ' opens.
        If TXT_EMPRESA_INICIAL.Text = "" Then TXT_EMPRESA_INICIAL.Text = "000"
        If TXT_EMPRESA_FINAL.Text = "" Then TXT_EMPRESA_FINAL.Text = "999"
        cmb_fornecedor_LostFocus(cmb_fornecedor, EventArgs.Empty)
        If (txt_fornecedor.Text <> "") Then
            ' Closing the default instance first makes Show open a fresh window, so the report
            ' loads the current values.
            frm_rel_titulos_fornecedor_mostra.Close()
            frm_rel_titulos_fornecedor_mostra.Show()
        Else
            MsgBox("Escolha um fornecedor para o relatório.", MsgBoxStyle.Critical, "Erro.")
            txt_fornecedor.Focus()
        End If
    End Sub
    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        Rotina_Gerar()
    End Sub
End Class
