' Lists recorded product losses, ordered by product description and then by posting date. The list
' is filled once when the form loads and again each time the search box loses focus. The shared TB
' recordset is reopened on each load and closed after the grid is filled. The form only displays
' results and passes nothing back.
Option Strict Off
Option Explicit On

Imports ADODB

Public Class frm_pesq_perca_produto

    Private Sub frm_pesq_perca_produto_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_perca_produto_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' An empty filter compares at or below every non-null description, so all losses with a
        ' description are listed on open.
        Call Carregar_Grid("")
    End Sub

    ''' <summary>
    ''' Lists the recorded losses from the typed product description on.
    ''' </summary>
    Private Sub Carregar_Grid(ByVal descricao As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from perca_produto where descricao_produto >= ? order by descricao_produto, data_lancamento"
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(descricao), 1), descricao))
        dbg_perca.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not TB.EOF
            ' The posting date is shown as day/month/year. The cells follow the grid's column
            ' order: date, product id, description, quantity, sale id, reason.
            dbg_perca.Rows.Add(Format(TB.Fields("data_lancamento").Value, "dd/MM/yyyy"), TB.Fields("id_produto").Value, TB.Fields("descricao_produto").Value, TB.Fields("quantidade").Value, TB.Fields("id_venda").Value, TB.Fields("motivo").Value)
            TB.MoveNext()
        Loop
        TB.Close()
    End Sub

    Private Sub txt_pesquisa_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt_pesquisa.LostFocus
        ' An empty search text is passed through too, which brings back the full list.
        Call Carregar_Grid(txt_pesquisa.Text)
    End Sub

    Private Sub bt_sair_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
