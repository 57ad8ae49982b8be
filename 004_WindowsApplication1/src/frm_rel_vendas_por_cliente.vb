''' <summary>
''' Lets the user pick a client by company name and opens the per-client sales report form. On load,
''' the combo is filled with every razao_social from cliente, sorted by name. Leaving the combo
''' looks the chosen name up again and writes its id_cliente into txt_cliente. Form-level key
''' handlers make Enter act like Tab, Escape close the form, and F4 open the report, as the generate
''' button does.
''' </summary>
Public Class frm_rel_vendas_por_cliente

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_rel_vendas_por_cliente_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            ' Marking the key handled suppresses the Enter character, and the sent Tab moves focus
            ' to the next control.
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_vendas_por_cliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        ElseIf e.KeyCode = Keys.F4 Then
            frm_rel_vendas_por_cliente_mostra.Show()
        End If
    End Sub

    Private Sub frm_rel_vendas_por_cliente_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Carregar_Cliente()
    End Sub
    Private Sub Carregar_Cliente()

        ' TB and Conexao are declared outside this class, and the shared recordset is reopened
        ' here. The client-side cursor makes RecordCount return a real count.
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            Do While Not TB.EOF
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
            ' Backslashes and single quotes are doubled before the name is embedded in the SQL
            ' literal. If no row matches, txt_cliente keeps its previous value.
            TB.Open("Select * from cliente where razao_social = '" & Replace(Replace(cmb_cliente.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                txt_cliente.Text = TB.Fields("id_cliente").Value
            End If
            TB.Close()
        End If
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        frm_rel_vendas_por_cliente_mostra.Show()
    End Sub
End Class
