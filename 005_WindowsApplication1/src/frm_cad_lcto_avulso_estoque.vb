' Records a one-off stock entry or exit for a product. The user types a product code, which is
' looked up to show its description and total stock, then enters a quantity, a reason and an
' optional document. Saving writes a kardex row with the stock before and after, then adds the
' signed quantity to estoque_b. Abrir_Produto leaves the shared recordset TB open on the product
' row, and each caller reads from it and then closes it.
Option Strict Off
Option Explicit On

Imports ADODB

Public Class frm_cad_lcto_avulso_estoque

    Private Sub frm_cad_lcto_avulso_estoque_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call Rotina_Salvar()
        ElseIf e.KeyCode = Keys.F5 Then
            Call limpar_form()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_cad_lcto_avulso_estoque_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles MyBase.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_cad_lcto_avulso_estoque_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Call limpar_form()
    End Sub

    Private Sub limpar_form()
        ' Quantity starts at "0,00" and entry is the default direction. The empty product label is
        ' what Rotina_Salvar takes to mean that no product was found.
        txt_id_produto.Text = "" : lbl_produto.Text = "" : lbl_estoque.Text = "" : txt_quantidade.Text = "0,00"
        txt_motivo.Text = "" : txt_documento.Text = "" : opt_entrada.Checked = True
        txt_id_produto.Focus()
    End Sub

    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(valor), 1), valor))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Returns whether the product exists. TB stays open whether or not a row was found, so the
    ''' caller must close it.
    ''' </summary>
    Private Function Abrir_Produto() As Boolean
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from produto where id_produto = ?", txt_id_produto.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Return TB.RecordCount > 0
    End Function

    Private Sub txt_id_produto_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt_id_produto.LostFocus
        If txt_id_produto.Text <> "" Then
            If Abrir_Produto() Then
                lbl_produto.Text = TB.Fields("descricao").Value
                ' The stock shown is the sum of both stock columns with two decimals: 10 plus 5.5
                ' shows as 15.50.
                lbl_estoque.Text = Format(TB.Fields("estoque_a").Value + TB.Fields("estoque_b").Value, "##0.00")
            Else
                lbl_produto.Text = "" : lbl_estoque.Text = ""
                MsgBox("Produto não encontrado.", MsgBoxStyle.Information, "Informação.")
            End If
            TB.Close()
        End If
    End Sub

    ''' <summary>
    ''' An entry adds the quantity to the product's stock and an exit takes it away (estoque_b,
    ''' the stock that sales move); the movement is written to the kardex like the other stock moves.
    ''' </summary>
    Private Sub Rotina_Salvar()
        If lbl_produto.Text = "" Then
            MsgBox("Informe o produto.", MsgBoxStyle.Critical, "Erro.")
            txt_id_produto.Focus()
        ElseIf Not IsNumeric(txt_quantidade.Text) OrElse CDbl(txt_quantidade.Text) <= 0 Then
            MsgBox("Informe a quantidade.", MsgBoxStyle.Critical, "Erro.")
            txt_quantidade.Focus()
        ElseIf txt_motivo.Text = "" Then
            MsgBox("Informe o motivo do lançamento.", MsgBoxStyle.Critical, "Erro.")
            txt_motivo.Focus()
        Else
            Dim quantidade As Double = CDbl(txt_quantidade.Text)
            If opt_saida.Checked Then quantidade = -quantidade
            ' The product is read again at save time, so the previous stock comes from the table
            ' and not from the label. For example, estoque_a 10, estoque_b 5 and an exit of 3 give
            ' estoque_anterior 15 and estoque_atual 12 in the kardex, and estoque_b becomes 2.
            Abrir_Produto()
            Dim anterior As Double = TB.Fields("estoque_a").Value + TB.Fields("estoque_b").Value
            sql = "insert into kardex (id_produto,descricao,unidade_medida,quantidade,estoque_anterior,estoque_atual,data_movimento,id_documento,tipo_movimento,descricao_movimento,valor) values (?,?,?,?,?,?,?,?,?,?,?)"
            ' CStr follows the current culture, so commas are replaced by dots before the numbers
            ' are sent: 2,5 becomes "2.5". The kardex quantity is the typed positive value, the
            ' direction goes in tipo_movimento as AVULSO-S or AVULSO-E, and the product's cost
            ' goes in valor.
            Criar_Comando(sql, txt_id_produto.Text, TB.Fields("descricao").Value, TB.Fields("unidade_medida").Value, Replace(CStr(CDbl(txt_quantidade.Text)), ",", "."), Replace(CStr(anterior), ",", "."), Replace(CStr(anterior + quantidade), ",", "."), Format(Now, "yyyy/MM/dd"), txt_documento.Text, IIf(opt_saida.Checked, "AVULSO-S", "AVULSO-E"), txt_motivo.Text, Replace(CStr(TB.Fields("valor_custo").Value), ",", ".")).Execute()
            TB.Close()
            ' Only estoque_b changes and estoque_a is left as it was. This update runs after the
            ' kardex insert and after TB is closed.
            Criar_Comando("update produto set estoque_b = estoque_b + ? where id_produto = ?", Replace(CStr(quantidade), ",", "."), txt_id_produto.Text).Execute()
            Call limpar_form()
        End If
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_salvar.Click
        Call Rotina_Salvar()
    End Sub

    Private Sub bt_limpar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_limpar.Click
        Call limpar_form()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
