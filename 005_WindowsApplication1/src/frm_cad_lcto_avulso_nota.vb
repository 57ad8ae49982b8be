' Records a manual balance-adjustment invoice: the user picks entry or exit, a date and an amount,
' and one row is inserted into the purchase or the sales invoice table. Both inserts write fixed
' placeholder codes for the CFOP and the partner, build the invoice number from the date, and take
' the store id from another form's text box. The form resets after each insert.
Imports System.Data.OleDb
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Windows
Imports System.Windows.Forms
Imports ADODB


Public Class frm_cad_lcto_avulso_nota

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Close()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If opt_entrada.Checked = True Then
            ' The invoice number is "0" followed by characters 1–2, 4–5 and 7–10 of the date's
            ' string form, so a dd/MM/yyyy string gives 0ddMMyyyy. Replacing the comma turns
            ' "12,50" into "12.50". The first ? receives id_empresa.
            Executar("insert into nf_compra_a(id_cfop,id_empresa,data_lancamento,id_fornecedor,numero_nf,data_emissao,valor_total_produtos,valor_total_nota,razao_social) values ('9999', ?,'" & Format(dt_data.Value, "yyyy-MM-dd") & "', '999999', '0" & Mid(dt_data.Value, 1, 2) & Mid(dt_data.Value, 4, 2) & Mid(dt_data.Value, 7, 4) & "', '" & Format(dt_data.Value, "yyyy-MM-dd") & "',?, ?,'ACERTO DE SALDO')", frm_pesq_gerenciamento_venda.txt_id_loja_nf.Text, Replace(txt_valor.Text, ",", "."), Replace(txt_valor.Text, ",", "."))
            Limpar_Form()
        ElseIf opt_saida.Checked = True Then
            ' Here the two amount placeholders come before the company id, so the arguments are
            ' ordered to match.
            Executar("insert into nf_saida_a(data_lancamento,cfop,codigo_cliente,razao_social,data_emissao,numero_nf,valor_total_produtos,valor_total_nota,ID_EMPRESA) values ('" & Format(dt_data.Value, "yyyy-MM-dd") & "', '9999','999999','ACERTO DE SALDO','" & Format(dt_data.Value, "yyyy-MM-dd") & "','0" & Mid(dt_data.Value, 1, 2) & Mid(dt_data.Value, 4, 2) & Mid(dt_data.Value, 7, 4) & "', ?,?,?)", Replace(txt_valor.Text, ",", "."), Replace(txt_valor.Text, ",", "."), frm_pesq_gerenciamento_venda.txt_id_loja_nf.Text)
            Limpar_Form()
        Else
            MsgBox("Escolha uma opção de inclusão", MsgBoxStyle.Information, "Informação.")
        End If
    End Sub

    Private Sub Executar(sql As String, ParamArray valores() As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        ' Parameters bind by position, so the order of valores must match the order of the ?
        ' marks. The size is at least 1 so that an empty value still gets a valid varchar length.
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Next
        cmd.Execute()
    End Sub

    Private Sub Limpar_Form()
        dt_data.Value = Now
        txt_valor.Text = "0,00"
    End Sub

    Private Sub frm_cad_lcto_avulso_nota_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
