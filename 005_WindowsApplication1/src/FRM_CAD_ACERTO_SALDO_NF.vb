''' <summary>
''' Posts a balance-adjustment invoice as a single row in the purchase table (entry) or the sales
''' table (exit). bt_lancar_Click derives the invoice number from the chosen date, checks the
''' company and value, and passes the SQL and its values to ExecutarComParametros, which runs them
''' on the shared Conexao connection.
''' </summary>
Public Class FRM_CAD_ACERTO_SALDO_NF

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub txt_empresa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_empresa.LostFocus
        If txt_empresa.Text <> "" Then
            ' Left-pads the company code with zeros to three characters, so "7" becomes "007".
            txt_empresa.Text = txt_empresa.Text.PadLeft(3, "0"c)
        End If
    End Sub

    Private Sub txt_empresa_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_empresa.TextChanged

    End Sub

    Private Sub dt_data_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dt_data.ValueChanged

    End Sub

    Private Sub bt_lancar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_lancar.Click

        If opt_entrada.Checked = True Or opt_saida.Checked = True Then
            ' Relies on the date's string form being day/month/year; "05/03/2024" yields
            ' "050320240".
            txt_numero_nf.Text = Mid(dt_data.Value, 1, 2) & Mid(dt_data.Value, 4, 2) & Mid(dt_data.Value, 7, 4) & "0"

            If txt_empresa.Text = "" Then
                Exit Sub
            End If

            ' AndAlso keeps the numeric comparison from running on text IsNumeric rejected.
            If IsNumeric(txt_valor.Text) AndAlso txt_valor.Text > 0 Then
                If opt_entrada.Checked Then
                    ' Values follow the ? placeholders in order: date, number, date, value,
                    ' company. Commas become dots so a decimal comma passes as a decimal point.
                    ExecutarComParametros("insert into nf_compra_a(data_lancamento,id_fornecedor,razao_social,numero_nf,data_emissao,valor_total_nota,id_empresa,id_cfop) " & _
"value (?, '000000','ACERTO DE N.F.',?,?,?,?,'9999')", Format(dt_data.Value, "yyyy/MM/dd"), txt_numero_nf.Text, Format(dt_data.Value, "yyyy/MM/dd"), Replace(txt_valor.Text, ",", "."), txt_empresa.Text)
                Else
                    ExecutarComParametros("insert into nf_saida_a(data_lancamento,codigo_cliente,razao_social,numero_nf,data_emissao,valor_total_nota,id_empresa,cfop)" & _
"value (?, '000000','ACERTO DE N.F.',?,?,?,?,'9999')", Format(dt_data.Value, "yyyy/MM/dd"), txt_numero_nf.Text, Format(dt_data.Value, "yyyy/MM/dd"), Replace(txt_valor.Text, ",", "."), txt_empresa.Text)
                End If
                txt_empresa.Text = ""
                txt_numero_nf.Text = ""
                txt_valor.Text = "0,00"
            End If
        End If

    End Sub

    Private Sub ExecutarComParametros(ByVal sql As String, ByVal ParamArray valores() As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        For Each valor As String In valores
            ' Each value is appended as an unnamed 255-character varchar, so binding depends on
            ' argument order alone.
            cmd.Parameters.Append(cmd.CreateParameter(, ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, valor))
        Next
        cmd.Execute()
    End Sub

    Private Sub frm_cad_nf_acerto_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click

    End Sub

End Class
