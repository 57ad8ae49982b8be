''' <summary>
''' Moves sales rows in venda_b to a different deposito chosen from a list. On load, the combo is
''' filled with each descricao_deposito in deposito. pesquisar_id_interno is called from outside
''' with vPesquisa0 already set, and it loads the sale id and product description for one
''' id_interno. Saving writes the combo text as id_deposito, either for every row of the sale or
''' only for the row matching the internal id, using parameterized commands built by
''' Criar_Parametro.
''' </summary>
Public Class frm_cad_alterar_deposito

    Private Sub frm_cad_alterar_deposito_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call Carregar_Deposito()
    End Sub
    Private Sub Carregar_Deposito()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from deposito", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            While Not TB.EOF
                ' Placed inside the loop, so a row whose description cannot be added is skipped
                ' and the loop goes on to MoveNext.
                On Error Resume Next
                cmb_deposito.Items.Add(TB.Fields("descricao_deposito").Value)
                TB.MoveNext()
            End While
        End If
    End Sub

    Private Function Criar_Parametro(cmd As ADODB.Command, valor As Object) As ADODB.Parameter
        ' Concatenating with an empty string turns Nothing into "" and any other value into its
        ' text.
        Dim texto As String = "" & valor
        ' Size is the text length with a floor of 1: "abc" gives 3, and an empty value gives 1.
        Return cmd.CreateParameter(, ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, texto.Length), texto)
    End Function

    Public Sub pesquisar_id_interno()
        TBPesq = New ADODB.Recordset
        TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient

        Dim cmdPesq As New ADODB.Command
        cmdPesq.ActiveConnection = Conexao
        cmdPesq.CommandText = "Select * from venda_b where id_interno = ?"
        cmdPesq.Parameters.Append(Criar_Parametro(cmdPesq, vPesquisa0))
        TBPesq.Open(cmdPesq, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TBPesq.RecordCount > 0 Then
            TBPesq.MoveFirst()

            ' Only the first matching row is used; with no match, the text boxes keep their
            ' previous values.
            txt_id_venda.Text = TBPesq.Fields("id_venda").Value
            txt_descricao_produto.Text = TBPesq.Fields("descricao_produto").Value

        End If
    End Sub

    Private Sub bt_sair_Click(sender As System.Object, e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_salvar_Click(sender As System.Object, e As System.EventArgs) Handles bt_salvar.Click
        If cmb_deposito.Text <> "" Then
            If opt_total.Checked = True Then
                Dim cmdTotal As New ADODB.Command
                cmdTotal.ActiveConnection = Conexao
                cmdTotal.CommandText = "update venda_b set id_deposito = ? where id_venda = ?"
                cmdTotal.Parameters.Append(Criar_Parametro(cmdTotal, cmb_deposito.Text))
                cmdTotal.Parameters.Append(Criar_Parametro(cmdTotal, txt_id_venda.Text))
                cmdTotal.Execute()
            ElseIf opt_parcial.Checked = True Then
                Dim cmdParcial As New ADODB.Command
                cmdParcial.ActiveConnection = Conexao
                cmdParcial.CommandText = "update venda_b set id_deposito = ? where id_interno = ?"
                cmdParcial.Parameters.Append(Criar_Parametro(cmdParcial, cmb_deposito.Text))
                cmdParcial.Parameters.Append(Criar_Parametro(cmdParcial, txt_id_interno.Text))
                cmdParcial.Execute()
            End If

        Else
            MsgBox("Registro de depósito não encontrado.", MsgBoxStyle.Information, "Informação.")
            cmb_deposito.Focus()
            ' Returning here keeps the form open so the user can pick a deposit.
            Exit Sub
        End If

        Me.Close()
    End Sub
End Class
