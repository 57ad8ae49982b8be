''' <summary>
''' Reassigns the family (supplier) recorded on one sale row in venda_b. On load, the combo is
''' filled with familia rows flagged carregar_cc = 'Sim'. When vPesquisa0 is non-empty, the product
''' description of the sale identified by lbl_id_interno is also shown. Leaving the combo looks up
''' the chosen description and puts its id_familia in txt_fornecedor. Button1 writes that id back to
''' venda_b, closes the form and asks frm_pesq_gerenciamento_venda to search again. All queries
''' reuse the recordset TB, which is not declared in this class, so each query closes it before the
''' next opens.
''' </summary>
Public Class FrmVendaAjustarFornecedor

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub FrmVendaAjustarFornecedor_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call Carregar_Fornecedor()

        ' If vPesquisa0 is empty, lbl_produto keeps whatever text it already had.
        If vPesquisa0 <> "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmdVenda As New ADODB.Command
            cmdVenda.ActiveConnection = Conexao
            cmdVenda.CommandText = "Select * from venda_b where id_interno = ?"
            ' The parameter size is at least 1, so empty text still gets a valid size: "" gives 1,
            ' "123" gives 3.
            cmdVenda.Parameters.Append(cmdVenda.CreateParameter("id_interno", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(lbl_id_interno.Text)), lbl_id_interno.Text))
            TB.Open(cmdVenda, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' A client-side cursor makes RecordCount exact; with no match, lbl_produto is left
            ' unchanged.
            If TB.RecordCount > 0 Then

                lbl_produto.Text = TB.Fields("descricao_produto").Value

            End If

            TB.Close()

        End If

    End Sub

    Private Sub Carregar_Fornecedor()

        ' Clearing first keeps repeated loads from duplicating entries.
        cmb_fornecedor.Items.Clear()

        ' From here on, any failing statement is skipped, so a failed open leaves the list empty
        ' and still reaches TB.Close.
        On Error Resume Next

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from familia where carregar_cc = 'Sim' order by descricao_familia ", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)

        If TB.RecordCount > 0 Then

            TB.MoveFirst()
            ' The blank first entry leaves the lookup skipped and the save refused until a real
            ' family is chosen.
            cmb_fornecedor.Items.Add("")

            While TB.EOF <> True

                cmb_fornecedor.Items.Add(TB.Fields("descricao_familia").Value)

                TB.MoveNext()

            End While

        End If

        TB.Close()

    End Sub

    Private Sub cmb_fornecedor_LostFocus(sender As Object, e As EventArgs) Handles cmb_fornecedor.LostFocus

        ' Empty text skips the lookup, and txt_fornecedor keeps its previous value.
        If cmb_fornecedor.Text <> "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmdFamilia As New ADODB.Command
            cmdFamilia.ActiveConnection = Conexao
            cmdFamilia.CommandText = "Select * from familia where descricao_familia = ?"
            cmdFamilia.Parameters.Append(cmdFamilia.CreateParameter("descricao_familia", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(cmb_fornecedor.Text)), cmb_fornecedor.Text))
            TB.Open(cmdFamilia, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockBatchOptimistic)

            If TB.RecordCount > 0 Then

                TB.MoveFirst()

                ' If several families share a description, the first row's id is used.
                txt_fornecedor.Text = TB.Fields("id_familia").Value

            Else

                ' Clearing the id on a miss stops Button1 from saving a stale family.
                txt_fornecedor.Text = ""
                MsgBox("Registro não encontrado.", MsgBoxStyle.Critical, "Erro.")

            End If

            TB.Close()

        End If

    End Sub

    Private Sub cmb_fornecedor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb_fornecedor.SelectedIndexChanged

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If txt_fornecedor.Text <> "" Then

            Dim cmdAtualizar As New ADODB.Command
            cmdAtualizar.ActiveConnection = Conexao
            cmdAtualizar.CommandText = "update venda_b set id_familia = ? where id_interno = ?"
            cmdAtualizar.Parameters.Append(cmdAtualizar.CreateParameter("id_familia", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txt_fornecedor.Text)), txt_fornecedor.Text))
            ' The id is sent as an integer, so CInt throws if the label text is not numeric.
            cmdAtualizar.Parameters.Append(cmdAtualizar.CreateParameter("id_interno", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, , CInt(lbl_id_interno.Text)))
            cmdAtualizar.Execute()
            ' The form closes before the other form refreshes, so the refreshed list already shows
            ' the update.
            Me.Close()
            frm_pesq_gerenciamento_venda.Pesquisar_Venda()
        Else
            MsgBox("Informe o fornecedor", MsgBoxStyle.Information, "Informação")
            cmb_fornecedor.Focus()
        End If

    End Sub
End Class
