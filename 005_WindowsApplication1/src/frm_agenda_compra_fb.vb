' Shows and edits the feedback of one venda_a sale through ADODB commands on the shared Conexao
' connection. Loading reads the row whose id_venda equals vPesquisa0 into the shared TB recordset
' and shows any stored feedback. Saving updates that column for the id in txt_id_venda, then
' closes the form.
Imports ADODB

Public Class frm_agenda_compra_fb

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        ' Empty feedback skips the update and leaves the form open.
        If txt_feedback.Text <> "" Then
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = Conexao
            cmd.CommandText = "update venda_a set feedback = ? where id_venda = ?"
            ' Parameter size is the text length, at least 1, so an empty id still gets size 1.
            cmd.Parameters.Append(cmd.CreateParameter("feedback", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txt_feedback.Text)), txt_feedback.Text))
            cmd.Parameters.Append(cmd.CreateParameter("id_venda", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txt_id_venda.Text)), txt_id_venda.Text))
            cmd.Execute()
            Me.Close()
        End If
    End Sub

    Private Sub frm_agenda_compra_fb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TB = New ADODB.Recordset
        ' A client cursor lets RecordCount give a real row count.
        TB.CursorLocation = CursorLocationEnum.adUseClient
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from venda_a where id_venda = ?"
        cmd.Parameters.Append(cmd.CreateParameter("id_venda", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(vPesquisa0)), vPesquisa0))
        TB.Open(cmd, Type.Missing, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' AndAlso skips the text comparison when the column is null.
            If Not IsDBNull(TB.Fields("feedback").Value) AndAlso TB.Fields("feedback").Value <> "" Then
                txt_feedback.Text = TB.Fields("feedback").Value
            End If
        End If
    End Sub
End Class
