' Lists exchanges by razao_social and hands the picked code to frm_cad_permuta. The list is loaded
' in full when the form opens and reloaded whenever the search box loses focus. A double-click on
' a row copies its id into the shared vPesquisa0 and into the registration form's code box, then
' closes this form.
Option Strict Off
Option Explicit On

Imports ADODB

Public Class frm_pesq_permuta

    Private Sub frm_pesq_permuta_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_pesq_permuta_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Call Carregar_Grid("")
    End Sub

    ''' <summary>
    ''' Returns the exchanges whose razao_social sorts at or after the typed text, in name order.
    ''' The filter is a starting point, not a prefix match.
    ''' </summary>
    Private Sub Carregar_Grid(ByVal nome As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from permuta where razao_social >= ? order by razao_social"
        ' The size is at least 1, so the empty filter used on load still gets a valid parameter.
        cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(nome), 1), nome))
        dbg_permuta.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not TB.EOF
            dbg_permuta.Rows.Add(TB.Fields("id_permuta").Value, TB.Fields("razao_social").Value, TB.Fields("descricao").Value)
            TB.MoveNext()
        Loop
        TB.Close()
    End Sub

    Private Sub txt_pesquisa_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txt_pesquisa.LostFocus
        ' Unlike the client search, this reloads even when the text is empty, which restores the
        ' full list.
        Call Carregar_Grid(txt_pesquisa.Text)
    End Sub

    ''' <summary>
    ''' The picked code goes to frm_cad_permuta, whose code box loads the exchange on leaving.
    ''' </summary>
    Private Sub dbg_permuta_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dbg_permuta.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        ' Column 0 holds id_permuta. The code is also kept in vPesquisa0, so it is still available
        ' after this form closes.
        vPesquisa0 = dbg_permuta.Item(0, e.RowIndex).Value
        frm_cad_permuta.txt_id_permuta.Text = vPesquisa0
        frm_cad_permuta.txt_id_permuta.Focus()
        Me.Close()
    End Sub

    Private Sub bt_sair_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
End Class
