' Shows one post-sale survey record read-only. On load, the key in vPesquisa1 is copied into the
' code box and used to query pos_venda through the shared Conexao. Each answer box is filled with
' a choice column joined by a space to its free-text column. The query result is held in the
' shared TB recordset and closed once read. The exit button clears the boxes and then closes the
' form, while Escape pressed on that button closes it without clearing.
Imports ADODB
Public Class frm_pesq_pos
    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Call Rotina_Limpar()
        Me.Close()
    End Sub

    Private Sub Rotina_Limpar()
        txt_codigo.Text = ""
        txt_atendimento.Text = ""
        txt_satisfacao_proj.Text = ""
        txt_montagem.Text = ""
        txt_prazo_entrega.Text = ""
        txt_entregadores.Text = ""
        txt_montadores.Text = ""
        txt_ambiente.Text = ""
        txt_pendencia.Text = ""
        txt_satisfacao.Text = ""
        txt_nova_compra.Text = ""
    End Sub

    Private Sub frm_pesq_pos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The box only displays the key; the query reads vPesquisa1 itself, not this text.
        txt_codigo.Text = vPesquisa1
        Call Carregar_Informacoes()
    End Sub

    Private Sub Carregar_Informacoes()
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = "Select * from pos_venda where id_pos = ?"
        ' Appending "" gives the parameter a string even when vPesquisa1 is Nothing, so an empty
        ' key matches no record instead of failing.
        cmd.Parameters.Append(cmd.CreateParameter("id_pos", DataTypeEnum.adVarChar, ParameterDirectionEnum.adParamInput, 255, vPesquisa1 & ""))
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount return the real row count rather than -1, which
        ' the check below depends on.
        TB.CursorLocation = CursorLocationEnum.adUseClient
        TB.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' If several rows share the key, each row overwrites the boxes, so the last row read
            ' is the one shown.
            While Not TB.EOF
                txt_atendimento.Text = TB.Fields("cmb_como_foi_atendimento").Value & " " & TB.Fields("txt_como_foi_atendimento").Value
                txt_satisfacao_proj.Text = TB.Fields("cmb_qual_foi_satisfacao_projeto").Value & " " & TB.Fields("txt_qual_foi_satisfacao_projeto").Value
                txt_montagem.Text = TB.Fields("cmb_montagem_acordo_projeto").Value & " " & TB.Fields("txt_montagem_acordo_projeto").Value

                txt_prazo_entrega.Text = TB.Fields("cmb_cumprimento_prazo_entrega").Value & " " & TB.Fields("txt_cumprimento_prazo_entrega").Value

                txt_entregadores.Text = TB.Fields("cmb_comportamento_entregador").Value & " " & TB.Fields("txt_comportamento_entregador").Value

                txt_montadores.Text = TB.Fields("cmb_comportamento_montador").Value & " " & TB.Fields("txt_comportamento_montador").Value

                txt_ambiente.Text = TB.Fields("cmb_deixaram_ambiente_organizado").Value & " " & TB.Fields("txt_deixaram_ambiente_organizado").Value

                txt_pendencia.Text = TB.Fields("cmb_ficou_pendencia").Value & " " & TB.Fields("txt_ficou_pendencia").Value

                txt_satisfacao.Text = TB.Fields("cmb_ficou_satisfeito").Value & " " & TB.Fields("txt_ficou_satisfeito").Value

                txt_nova_compra.Text = TB.Fields("cmb_intencao_nova_compra").Value & " " & TB.Fields("txt_intencao_nova_compra").Value

                TB.MoveNext()
            End While
        End If
        ' Reached on both paths; with no match, the boxes keep the values they had before the
        ' query.
        TB.Close()
    End Sub

    Private Sub bt_sair_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles bt_sair.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
End Class
