' Handles the IPI total field and the clear, save and exit buttons of the purchase-invoice entry
' form. The IPI field filters keystrokes and, when it loses focus, reformats its value and
' recalculates the invoice total. Clearing resets the form. If an invoice number and supplier are
' still filled in, it offers to delete their item rows from nf_compra_b. Both that lookup and the
' delete go through Comando_Nota, which binds those two text boxes as query parameters.
Imports ADODB
Partial Public Class frm_cad_nf_entrada
    Inherits System.Windows.Forms.Form

    Private Sub txt_valor_total_ipi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_valor_total_ipi.KeyPress
        Dim Keyascii As Short = Asc(e.KeyChar)
        Keyascii = mod_diversas_rotinas.SoNumeros(Keyascii)
        ' A zero from SoNumeros marks the key as rejected, and setting Handled keeps it out of the
        ' text box.
        If Keyascii = 0 Then
            e.Handled = True
        End If

    End Sub

    Private Sub txt_valor_total_ipi_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_valor_total_ipi.LostFocus
        If Me.txt_valor_total_ipi.Text <> "" Then
            Dim vValor As Double
            vValor = CDbl(txt_valor_total_ipi.Text)
            ' Uses the current culture's decimal mark, so 12,5 becomes 12,500 where comma is the
            ' decimal separator.
            txt_valor_total_ipi.Text = vValor.ToString("#0.000")
        Else
            txt_valor_total_ipi.Text = "0,000"
        End If

        ' Runs in both branches, so the note total follows every IPI edit.
        Calcular_Total_Nota()

    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Rotina_Limpar()
    End Sub
    Private Sub Rotina_Limpar()
        Limpar_Form_A()
        Limpar_Form_B()

        cmb_cfop.Focus()

        If Me.txt_n_nota_fiscal.Text <> "" And Me.txt_fornecedor.Text <> "" Then

            TB = New ADODB.Recordset
            ' A client-side cursor gives a real RecordCount for the test below.
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Comando_Nota("Select * from nf_compra_b where numero_nf = ? and id_fornecedor = ?"), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                vPergunta = MsgBox("Existem produtos lançados. Deseja excluir?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Exclusão")

                If vPergunta = vbYes Then
                    Comando_Nota("delete from nf_compra_b where numero_nf = ? and id_fornecedor = ?").Execute()

                End If

            End If
            TB.Close()

        End If


    End Sub

    Private Function Comando_Nota(ByVal vSql As String) As ADODB.Command
        Dim vComando As New ADODB.Command
        vComando.ActiveConnection = Conexao
        vComando.CommandText = vSql
        ' ADO binds "?" placeholders by position, so every SQL passed in needs exactly two,
        ' invoice number first and supplier second.
        vComando.Parameters.Append(vComando.CreateParameter("numero_nf", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Me.txt_n_nota_fiscal.Text))
        vComando.Parameters.Append(vComando.CreateParameter("id_fornecedor", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Me.txt_fornecedor.Text))
        Return vComando
    End Function

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        Rotina_Salvar()

    End Sub
End Class
