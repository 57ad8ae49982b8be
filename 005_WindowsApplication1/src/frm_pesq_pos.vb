''' <summary>
''' Shows the post-sale survey answers for the id held in vPesquisa1, so that variable must be set
''' before the form loads. On load the id goes into the code box and Carregar_Informacoes reads the
''' matching pos_venda row through the shared TB recordset and Conexao connection into the text
''' boxes. The exit button clears the boxes and then closes, while Escape on that button closes
''' without clearing.
''' </summary>
Public Class frm_pesq_pos

    Private Sub bt_sair_Click(sender As Object, e As EventArgs) Handles bt_sair.Click
        Rotina_Limpar()
        Close()
    End Sub

    ''' <summary>
    ''' Empties every text box, including the code box.
    ''' </summary>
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

    Private Sub frm_pesq_pos_Load(sender As Object, e As EventArgs) Handles Me.Load
        txt_codigo.Text = vPesquisa1
        Carregar_Informacoes()
    End Sub

    Private Sub Carregar_Informacoes()
        TB = New ADODB.Recordset
        ' A client-side cursor lets RecordCount give the real row count, which the check below
        ' depends on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' Backslashes are doubled and single quotes doubled so the id stays inside the quoted SQL
        ' literal, e.g. O'Neil becomes O''Neil.
        TB.Open("Select * from pos_venda where id_pos = '" & Replace(Replace(vPesquisa1, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            ' Each row overwrites the same boxes, so if several rows match, the last one read is
            ' what stays shown.
            While Not TB.EOF
                ' Each box joins the chosen option and its free-text note with one space.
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
        ' Closed even when no row matched, since TB is reused elsewhere.
        TB.Close()
    End Sub

    Private Sub bt_sair_KeyDown(sender As Object, e As KeyEventArgs) Handles bt_sair.KeyDown
        If e.KeyCode = Keys.Escape Then
            Close()
        End If
    End Sub
End Class
