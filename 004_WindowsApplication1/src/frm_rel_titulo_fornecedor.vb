''' <summary>
''' Lets the user pick a supplier by name and opens the supplier titles report for it. On load the
''' form clears its fields and fills cmb_fornecedor with every supplier name, ordered by
''' razao_social. Whenever the combo loses focus, and again just before generating, the chosen name
''' is looked up and its id_fornecedor is copied into txt_fornecedor. An empty txt_fornecedor blocks
''' the report. Both queries reuse the TB recordset over Conexao, each opening and closing it before
''' returning.
''' </summary>
Public Class frm_rel_titulo_fornecedor

    Private Sub frm_rel_titulo_fornecedor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_rel_titulo_fornecedor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and replaced by Tab so it moves to the next control, which also fires
        ' the combo's LostFocus lookup.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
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

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF

                cmb_fornecedor.Items.Add(TB.Fields("razao_social").Value)

                TB.MoveNext()
            Loop

        End If
        TB.Close()
    End Sub

    Private Sub cmb_fornecedor_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_fornecedor.LostFocus
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from fornecedor where razao_social = ?"
        ' The size is at least 1 because an empty name would give a zero-length parameter; a
        ' four-character name gives size 4.
        cmd.Parameters.Append(cmd.CreateParameter("razao_social", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(cmb_fornecedor.Text)), cmb_fornecedor.Text))
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' When no name matches, txt_fornecedor is cleared.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            txt_fornecedor.Text = TB.Fields("id_fornecedor").Value
        Else
            txt_fornecedor.Text = ""
        End If

        TB.Close()
    End Sub

    Private Sub Rotina_Gerar()

        ' F4 can fire while the combo still has focus, so LostFocus has not run yet; repeating the
        ' lookup makes txt_fornecedor match the current text.
        cmb_fornecedor_LostFocus(cmb_fornecedor, EventArgs.Empty)
        If txt_fornecedor.Text <> "" Then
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
