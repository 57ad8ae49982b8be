' Product lookup for the sale form, showing code, description, unit, retail price and total stock.
' The full list is loaded on open and reloaded from the typed description when the search box
' loses focus. A double-click sends the chosen description to frm_cad_vendas and closes this form.
' The shared TB recordset is opened and closed on each load.
Option Strict Off
Option Explicit On

Imports ADODB

Public Class frm_pesq_produto_venda

    Private Sub frm_pesq_produto_venda_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_produto_venda_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Call Carregar_Grid("")
    End Sub

    ''' <summary>
    ''' Lists products from the typed description on, like frm_pesq_produto.
    ''' </summary>
    Private Sub Carregar_Grid(ByVal descricao As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        ' The filter is a lower bound on the description in sort order, so typing "CAD" also lists
        ' everything alphabetically after it.
        cmd.CommandText = "Select * from produto where descricao >= ? order by descricao"
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(descricao), 1), descricao))
        dbg_produto.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not TB.EOF
            ' The stock column adds estoque_a and estoque_b. For example, 2.5 + 1 is shown as
            ' "3.500". The price uses two decimals, so 12.5 is shown as "12.50".
            dbg_produto.Rows.Add(TB.Fields("id_produto").Value, TB.Fields("descricao").Value, TB.Fields("unidade_medida").Value, Format(TB.Fields("valor_varejo").Value, "###0.00"), Format(TB.Fields("estoque_a").Value + TB.Fields("estoque_b").Value, "###0.000"))
            TB.MoveNext()
        Loop
        TB.Close()
    End Sub

    Private Sub txt_pesquisa_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt_pesquisa.LostFocus
        Call Carregar_Grid(txt_pesquisa.Text)
    End Sub

    ''' <summary>
    ''' The picked description goes into the sale's product box; leaving that box loads the product.
    ''' </summary>
    Private Sub dbg_produto_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dbg_produto.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        ' Column 1 holds the description. The product code in column 0 is not passed.
        frm_cad_vendas.cmb_produto.Text = dbg_produto.Item(1, e.RowIndex).Value
        ' Focus goes to the product box before this form closes, so the user continues in the sale
        ' form.
        frm_cad_vendas.cmb_produto.Focus()
        Me.Close()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
