''' <summary>
''' Collects the filter ranges for a report (sale numbers, client names, company codes and status)
''' and then opens the viewer form inside the main window. On load, both client combo boxes are
''' filled from the cliente table. Number fields are zero-padded when they lose focus. When the
''' generate button is clicked, it fills every blank filter with a bound that covers the widest
''' range before it shows the viewer. TB and Conexao are declared outside this class and shared with
''' it.
''' </summary>
Public Class frm_rel_ordem_servico

    Private Sub frm_rel_ordem_servico_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Enter acts like Tab, so the user can move through the filter fields with the Enter key.
        ' Handled stops the Return character from also reaching the focused control.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_ordem_servico_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        carregar_cliente()

    End Sub

    Private Sub carregar_cliente()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount a real count instead of -1.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Both combo boxes get the same list in razao_social order. So the first item is the
        ' lowest name and the last item is the highest, and bt_gerar relies on this when it picks
        ' default bounds.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                cmb_cliente_inicial.Items.Add(TB.Fields("razao_social").Value)
                cmb_cliente_final.Items.Add(TB.Fields("razao_social").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub txt_venda_inicial_LostFocus(sender As Object, e As EventArgs) Handles txt_venda_inicial.LostFocus
        If txt_venda_inicial.Text <> "" Then
            ' The number is padded to nine digits, for example "42" becomes "000000042", so the
            ' bounds all have the same width. Text that is already nine characters or longer stays
            ' as it is.
            txt_venda_inicial.Text = txt_venda_inicial.Text.PadLeft(9, "0")
        Else
            txt_venda_inicial.Text = "000000001"
        End If
    End Sub

    Private Sub txt_venda_final_LostFocus(sender As Object, e As EventArgs) Handles txt_venda_final.LostFocus
        If txt_venda_final.Text <> "" Then
            txt_venda_final.Text = txt_venda_final.Text.PadLeft(9, "0")
        Else
            txt_venda_final.Text = "999999999"
        End If
    End Sub

    Private Sub bt_gerar_Click(sender As Object, e As EventArgs) Handles bt_gerar.Click

        If txt_venda_inicial.Text = "" Then
            txt_venda_inicial.Text = "000000000"
        End If

        If txt_venda_final.Text = "" Then
            txt_venda_final.Text = "999999999"
        End If

        ' A blank client bound is filled with the first name for the start and the last name for
        ' the end, which covers every client. If the table gave no names, "A" and "ZZ" are used as
        ' fallback bounds.
        If cmb_cliente_inicial.Text = "" Then
            If cmb_cliente_inicial.Items.Count > 0 Then
                cmb_cliente_inicial.Text = cmb_cliente_inicial.Items(0).ToString()
            Else
                cmb_cliente_inicial.Text = "A"
            End If
        End If

        If cmb_cliente_final.Text = "" Then
            If cmb_cliente_final.Items.Count > 0 Then
                cmb_cliente_final.Text = cmb_cliente_final.Items(cmb_cliente_final.Items.Count - 1).ToString()
            Else
                cmb_cliente_final.Text = "ZZ"
            End If
        End If

        If TXT_EMPRESA_INICIAL.Text = "" Then
            TXT_EMPRESA_INICIAL.Text = "000"
        End If

        If TXT_EMPRESA_FINAL.Text = "" Then
            TXT_EMPRESA_FINAL.Text = "999"
        End If

        If cmb_status.Text = "" Then
            cmb_status.Text = "Todos"
        End If

        ' The viewer opens inside the main window; this filter form then closes. An open viewer
        ' is disposed first, so a new one loads the current filters.
        frm_rel_ordem_servico_mostra.Dispose()
        frm_rel_ordem_servico_mostra.MdiParent = frm_menu

        frm_rel_ordem_servico_mostra.Show()

        Me.Close()

    End Sub

    Private Sub TXT_EMPRESA_INICIAL_LostFocus(sender As Object, e As EventArgs) Handles TXT_EMPRESA_INICIAL.LostFocus
        On Error Resume Next
        ' The company code is padded to three digits, for example "7" becomes "007", which matches
        ' the width of the "000" and "999" defaults.
        TXT_EMPRESA_INICIAL.Text = TXT_EMPRESA_INICIAL.Text.PadLeft(3, "0")
    End Sub

    Private Sub TXT_EMPRESA_FINAL_LostFocus(sender As Object, e As EventArgs) Handles TXT_EMPRESA_FINAL.LostFocus
        On Error Resume Next
        TXT_EMPRESA_FINAL.Text = TXT_EMPRESA_FINAL.Text.PadLeft(3, "0")
    End Sub
End Class
