' Fills the initial and final supplier combo boxes with supplier names, in name order, when the
' form opens, reading through the shared TB recordset and Conexao connection. The generate button
' and F4 both show the purchase-order listing form, while Esc and the exit button close this one.
Imports ADODB
Public Class frm_rel_ordem_compra

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_rel_ordem_compra_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then 'f4 para pesquisa
            frm_rel_lst_ordem_compra_mostra.Show()
        ElseIf e.KeyCode = Keys.Escape Then 'Esc para sair da pesquisa
            Me.Close()
        End If

    End Sub

    Private Sub frm_rel_ordem_compra_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = System.Convert.ToChar(Keys.Enter) Then
            ' Marking Enter as handled keeps it from reaching the focused control, and the Tab
            ' that is sent moves focus to the next field.
            e.Handled = True
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_ordem_compra_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carregar_Fornecedor()
    End Sub

    Private Sub Carregar_Fornecedor()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount report the real row count, which the check below
        ' depends on.
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from fornecedor order by razao_social", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' Both lists get a leading blank entry only when suppliers exist; with no rows they
            ' stay empty.
            cmb_fornecedor_inicial.Items.Add("")
            cmb_fornecedor_final.Items.Add("")
            While Not TB.EOF
                cmb_fornecedor_inicial.Items.Add(TB.Fields("razao_social").Value)
                cmb_fornecedor_final.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        frm_rel_lst_ordem_compra_mostra.Show()
    End Sub
End Class
