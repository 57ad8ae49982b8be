' Searches clients by company name and returns the chosen name to frm_pesq_gerenciamento_venda.
' The search runs only when the text box loses focus with text in it, so the grid stays empty
' until the first search. The shared TB recordset is replaced on each search and closed after the
' grid is filled.
Option Strict Off
Option Explicit On

Imports ADODB

Public Class frm_pesq_gerenciamento_venda_nome

    Private Sub frm_pesq_gerenciamento_venda_nome_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Lists every client whose razao_social sorts at or after the typed text, not only names
    ''' starting with it. For example, "M" lists names from "M" through "Z".
    ''' </summary>
    Private Sub Carregar_Grid(ByVal nome As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from cliente where razao_social >= ? order by razao_social"
        ' The declared size is at least 1, so an empty value would still get a valid parameter
        ' size.
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(nome), 1), nome))
        dbg_cliente.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not TB.EOF
            dbg_cliente.Rows.Add(TB.Fields("id_cliente").Value, TB.Fields("razao_social").Value, TB.Fields("telefone_1").Value)
            TB.MoveNext()
        Loop
        TB.Close()
    End Sub

    Private Sub txt_pesquisa_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt_pesquisa.LostFocus
        ' Empty text skips the reload, so the rows from the previous search stay on screen.
        If txt_pesquisa.Text <> "" Then Call Carregar_Grid(txt_pesquisa.Text)
    End Sub

    ''' <summary>
    ''' The "Nome" filter of frm_pesq_gerenciamento_venda searches razao_social from the initial to
    ''' the final filter text; a picked client fills both.
    ''' </summary>
    Private Sub dbg_cliente_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dbg_cliente.CellDoubleClick
        ' RowIndex is -1 for the header row, which has no client to pick.
        If e.RowIndex < 0 Then Exit Sub
        ' Column 1 holds razao_social, following the order used in Rows.Add: id, name, phone.
        frm_pesq_gerenciamento_venda.txt_filtro_inicial.Text = dbg_cliente.Item(1, e.RowIndex).Value
        frm_pesq_gerenciamento_venda.txt_filtro_final.Text = dbg_cliente.Item(1, e.RowIndex).Value
        Me.Close()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
