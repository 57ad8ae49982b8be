' Button logic for an invoice entry form, using the shared ADODB connection Conexao and the shared
' recordset TB. Clearing resets the form and, when a note number and supplier are filled in,
' offers to delete the nf_compra_b rows stored under that pair. Saving first makes sure
' vCodEmpresaNF holds a company id. It takes that id automatically when the empresa table has
' exactly one row, and otherwise opens the company search form instead of saving.
Imports ADODB

Partial Public Class frm_cad_nf_entrada
    Inherits System.Windows.Forms.Form

    Private Sub Rotina_Limpar()
        Call Limpar_Form_A()
        Call Limpar_Form_B()
        cmb_cfop.Focus()
        ' The lookup and delete run only when both texts are non-empty; each is sent as an
        ' adVarChar parameter of up to 255 characters.
        If txt_n_nota_fiscal.Text <> "" And txt_fornecedor.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            Dim cmdConsulta As New ADODB.Command
            cmdConsulta.ActiveConnection = Conexao
            cmdConsulta.CommandText = "Select * from nf_compra_b where numero_nf = ? and id_fornecedor = ?"
            cmdConsulta.Parameters.Append(cmdConsulta.CreateParameter("numero_nf", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txt_n_nota_fiscal.Text))
            cmdConsulta.Parameters.Append(cmdConsulta.CreateParameter("id_fornecedor", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txt_fornecedor.Text))
            TB.Open(cmdConsulta, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' RecordCount is usable because the cursor is client-side; with zero rows nothing is
            ' asked or deleted.
            If TB.RecordCount > 0 Then
                vPergunta = MsgBox("Existem produtos lançados. Deseja excluir?", vbQuestion + vbYesNo, "Exclusão")
                If vPergunta = vbYes Then
                    Dim cmdExclusao As New ADODB.Command
                    cmdExclusao.ActiveConnection = Conexao
                    cmdExclusao.CommandText = "delete from nf_compra_b where numero_nf = ? and id_fornecedor = ?"
                    cmdExclusao.Parameters.Append(cmdExclusao.CreateParameter("numero_nf", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txt_n_nota_fiscal.Text))
                    cmdExclusao.Parameters.Append(cmdExclusao.CreateParameter("id_fornecedor", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, txt_fornecedor.Text))
                    cmdExclusao.Execute()
                End If
            End If
            TB.Close()
        End If
    End Sub

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Call Me.Close()
    End Sub

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        If vCodEmpresaNF = "" Then

            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' With zero or several companies none can be picked automatically, so the search form
            ' opens and Rotina_Salvar is not called on this click.
            If TB.RecordCount = 1 Then
                TB.MoveFirst()
                vCodEmpresaNF = TB("id_empresa").Value
                TB.Close()
                Rotina_Salvar()
            Else
                TB.Close()
                frm_pesq_empresa.MdiParent = frm_menu
                frm_pesq_empresa.Show()
            End If

        Else
            Rotina_Salvar()
        End If

        ' Runs on every path, including after the search form opens, so each click ends with the
        ' company id cleared and the item grid emptied.
        vCodEmpresaNF = ""
        vRazaoEmpresaNF = ""

        dbg_item_venda.Rows.Clear()

    End Sub

End Class
