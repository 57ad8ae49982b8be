' Assigns a deposit to an existing sale. On load the combo is filled with deposit descriptions.
' Leaving the sale field looks the sale up in venda_a and shows its customer name, and saving
' writes the chosen combo text as id_deposito on the venda_b rows of that sale. The customer name
' box acts as the sign that a lookup succeeded, so a save does nothing until one has. Every query
' goes through the TB recordset and the Conexao connection.
Imports ADODB
Public Class frm_cad_ajuste_deposito

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub txt_id_venda_LostFocus(sender As Object, e As EventArgs) Handles txt_id_venda.LostFocus

        If txt_id_venda.Text <> "" Then
            ' The typed id is zero-padded to nine characters before the lookup, so typing 123
            ' searches for 000000123.
            txt_id_venda.Text = txt_id_venda.Text.PadLeft(9, "0"c)

            TB = New ADODB.Recordset
            TB.CursorLocation = CursorLocationEnum.adUseClient
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "Select * from venda_a where id_venda = ?"
            cmd.Parameters.Append(cmd.CreateParameter("id_venda", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, txt_id_venda.Text))
            TB.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' RecordCount can be used here because the cursor is client-side. When nothing
            ' matches, the field is cleared and focus returned so the user must try again.
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                txt_nome_cliente.Text = TB.Fields("razao_social").Value
                TB.Close()
            Else
                TB.Close()
                MsgBox("Venda não encontrada.", MsgBoxStyle.Information, "Informação.")
                txt_id_venda.Text = ""
                txt_id_venda.Focus()
                Exit Sub
            End If
        End If

    End Sub
    Private Sub Limpar_Form()
        txt_id_venda.Text = ""
        txt_nome_cliente.Text = ""
        cmb_deposito.Text = ""
        txt_id_venda.Focus()
    End Sub

    Private Sub frm_cad_ajuste_deposito_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Carregar_Deposito()
    End Sub
    Private Sub Carregar_Deposito()
        TB = New ADODB.Recordset
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open("Select * from deposito", Conexao, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                On Error Resume Next
                ' Items hold the description text, which is the value the save later writes as the
                ' deposit.
                cmb_deposito.Items.Add(TB.Fields("descricao_deposito").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        ' An empty customer name means no sale was found, so nothing is written.
        If txt_nome_cliente.Text = "" Then Exit Sub
        If cmb_deposito.Text = "" Then Exit Sub

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "update venda_b set id_deposito = ? where id_venda = ?"
        cmd.Parameters.Append(cmd.CreateParameter("id_deposito", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, cmb_deposito.Text))
        cmd.Parameters.Append(cmd.CreateParameter("id_venda", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, txt_id_venda.Text))
        cmd.Execute()
        ' Clearing also empties the customer name, which blocks a repeat save until a new lookup
        ' succeeds.
        Limpar_Form()

    End Sub

End Class
