''' <summary>
''' Collects the filters for the service-order report (customer range, sale-number range and status)
''' and then opens the report display form. On load, client names are read once, ordered by
''' razao_social, into both customer combos. When the sale-number boxes lose focus, they are
''' zero-padded to nine digits. When bt_gerar is clicked, each blank filter gets a full-range
''' default, so every filter holds a value before the display form opens.
''' </summary>
Public Class frm_rel_ordem_servico
    Private Sub frm_rel_ordem_servico_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        'Pressionar ENTER da o efeito de TAB
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_ordem_servico_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        carregar_cliente()
    End Sub
    Private Sub carregar_cliente()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount give the real row count, so the check below
        ' works.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cliente order by razao_social", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                ' Both combos get the same list in the same order, which bt_gerar relies on when
                ' it takes the first and last entries.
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

    Private Sub txt_venda_inicial_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_venda_inicial.LostFocus
        If txt_venda_inicial.Text <> "" Then
            ' For example, "42" becomes "000000042". Text already nine or more characters long is
            ' left unchanged.
            txt_venda_inicial.Text = txt_venda_inicial.Text.PadLeft(9, "0"c)
        Else
            txt_venda_inicial.Text = "000000001"
        End If
    End Sub

    Private Sub txt_venda_final_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_venda_final.LostFocus
        If txt_venda_final.Text <> "" Then
            txt_venda_final.Text = txt_venda_final.Text.PadLeft(9, "0"c)
        Else
            txt_venda_final.Text = "999999999"
        End If
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        If txt_venda_inicial.Text = "" Then
            ' A blank start becomes "000000000" here, while leaving the box empty on focus loss
            ' fills "000000001".
            txt_venda_inicial.Text = "000000000"
        End If
        If txt_venda_final.Text = "" Then
            txt_venda_final.Text = "999999999"
        End If
        If cmb_cliente_inicial.Text = "" Then
            ' Blank customer bounds become the first and last loaded client.
            If cmb_cliente_inicial.Items.Count > 0 Then
                cmb_cliente_inicial.Text = cmb_cliente_inicial.Items(0).ToString()
            Else
                cmb_cliente_inicial.Text = "A"
            End If
        End If
        If cmb_cliente_final.Text = "" Then
            If cmb_cliente_final.Items.Count > 0 Then
                ' The last item is the last name in razao_social order because of the query's
                ' ORDER BY.
                cmb_cliente_final.Text = cmb_cliente_final.Items(cmb_cliente_final.Items.Count - 1).ToString()
            Else
                cmb_cliente_final.Text = "Z"
            End If
        End If
        If cmb_status.Text = "" Then
            cmb_status.Text = "Todos"
        End If
        ' Disposing the default instance first means Show opens a newly created form rather than a
        ' previously shown one.
        frm_rel_ordem_servico_mostra.Dispose()
        frm_rel_ordem_servico_mostra.Show()
    End Sub
End Class
