''' <summary>
''' Lets the user pick a sale and opens a report of its additional costs. Leaving the sale-id box
''' zero-pads the id and looks the sale up in venda_a with a parameterized ADODB query. The found
''' values fill client, date and cost-centre boxes that Load disables. F4 or the generate button
''' reopens frm_rel_custo_adicional_mostra, which reads txt_id_venda from this form. The search
''' button sets vNome_Formulario before showing frm_cad_vendas_pesq inside frm_menu.
''' </summary>
Public Class frm_rel_custo_adicional
    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
    Private Sub txt_id_venda_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_id_venda.LostFocus
        If txt_id_venda.Text <> "" Then
            ' Ids are stored as nine-character zero-padded text, so "123" becomes "000000123".
            ' Longer input is left unchanged, not truncated.
            txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0")
            ' A client-side cursor lets RecordCount give a real count. When no row matches, the
            ' boxes keep their previous values.
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from venda_a where id_venda = ?"
            ' The parameter size is the padded text length, so it always fits the value sent.
            cmd.Parameters.Append(cmd.CreateParameter("id_venda", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, txt_id_venda.Text.Length, txt_id_venda.Text))
            TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_id_cliente.Text = TB.Fields("id_cliente").Value
                txt_nome_cliente.Text = TB.Fields("razao_social").Value
                dt_data_venda.Value = TB.Fields("data_venda").Value
                txt_id_ccusto.Text = TB.Fields("id_ccusto").Value
                txt_descricao_ccusto.Text = TB.Fields("descricao_ccusto").Value
            End If
            TB.Close()
        End If

    End Sub

    Private Sub frm_rel_custo_adicional_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            ' Closing first makes Show run Load again, so the report filters on the id currently
            ' typed.
            frm_rel_custo_adicional_mostra.Close()
            frm_rel_custo_adicional_mostra.Show()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        frm_rel_custo_adicional_mostra.Close()
        frm_rel_custo_adicional_mostra.Show()
    End Sub

    Private Sub frm_rel_custo_adicional_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.txt_id_cliente.Enabled = False
        Me.txt_nome_cliente.Enabled = False
        Me.dt_data_venda.Enabled = False
        Me.txt_id_ccusto.Enabled = False
        Me.txt_descricao_ccusto.Enabled = False
    End Sub

    Private Sub bt_pesquisar_venda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pesquisar_venda.Click
        vNome_Formulario = "rel_custo_adicional"
        frm_cad_vendas_pesq.MdiParent = frm_menu
        frm_cad_vendas_pesq.Show()
    End Sub
End Class
