''' <summary>
''' Fills a combo box with architect names from the arquiteto table when the form loads. When the
''' box loses focus, it looks up the chosen name and copies that row's id_arquiteto into
''' txt_id_externo. The generate button then opens the commission report form.
''' </summary>
Public Class frm_rel_comissoes_externas
    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub
    Private Sub Carregar_Arquitetos()
        TB = New ADODB.Recordset
        ' A client-side cursor makes RecordCount report the real number of rows instead of -1,
        ' which the count check below depends on.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("select * from arquiteto order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' alimentando o combobox
        If TB.RecordCount > 0 Then

            ' The blank first entry lets the user choose no architect. It is added only when at
            ' least one row exists, so an empty table leaves the list empty.
            cmb_externo.Items.Add("")
            Do While Not TB.EOF
                cmb_externo.Items.Add(TB.Fields("nome").Value)
                TB.MoveNext()
            Loop
        End If
        ' encerrando o recordset
        TB.Close()
    End Sub
    Private Sub frm_rel_comissoes_externas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carregar_Arquitetos()
    End Sub
    Private Sub cmb_externo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_externo.LostFocus
        If cmb_externo.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Single quotes are doubled so the name stays inside the SQL literal (a'b becomes
            ' a''b); backslashes are doubled as well.
            TB.Open("Select * from arquiteto where nome = '" & cmb_externo.Text.Replace("\", "\\").Replace("'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' With no matching name, or none chosen, txt_id_externo is cleared.
            If TB.RecordCount > 0 Then
                ' If several architects share the name, only the first returned row's id is used.
                txt_id_externo.Text = CStr(TB.Fields("id_arquiteto").Value)
            Else
                txt_id_externo.Text = ""
            End If
            TB.Close()
        Else
            txt_id_externo.Text = ""
        End If
    End Sub
    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        ' No value is passed to the report form here; the click only shows it.
        frm_rel_comissao_externa_mostra.Show()
    End Sub
End Class
