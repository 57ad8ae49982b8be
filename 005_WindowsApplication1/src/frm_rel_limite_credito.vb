''' <summary>
''' Lets the user pick a starting and an ending client by name, then opens
''' frm_rel_limite_credito_mostra as a child of frm_menu. Both lists are filled once at load from
''' the client table, sorted by company name, and the report is refused until both are filled in. F4
''' or the button generate it, Escape or the exit button close the form, and Enter acts as Tab.
''' </summary>
Public Class frm_rel_limite_credito

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_rel_limite_credito_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_rel_limite_credito_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and sent on as Tab to move focus to the next control.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_limite_credito_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carregar_Cliente()
    End Sub

    Private Sub Carregar_Cliente()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The client-side cursor makes RecordCount return the real row count for the test below.
        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                ' Both boxes get the same names in the same order, so the range is picked from one
                ' sorted list.
                cmb_cliente_inicial.Items.Add(TB.Fields("razao_social").Value)
                cmb_cliente_final.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        Rotina_Gerar()
    End Sub

    Private Sub Rotina_Gerar()
        ' The two boxes are checked in order, and focus goes to the first empty one.
        If cmb_cliente_inicial.Text <> "" Then
            If cmb_cliente_final.Text <> "" Then
                frm_rel_limite_credito_mostra.MdiParent = frm_menu
                frm_rel_limite_credito_mostra.Show()
            Else
                MsgBox("Informe o cliente final.", MsgBoxStyle.Critical, "Erro.")
                cmb_cliente_final.Focus()
            End If
        Else
            MsgBox("Informe o cliente inicial.", MsgBoxStyle.Critical, "Erro")
            cmb_cliente_inicial.Focus()
        End If
    End Sub
End Class
