''' <summary>
''' Fills a combo box with the names in the arquiteto table, turns the typed name into an id in
''' txt_id_externo when the combo loses focus, and opens the report form as a child of frm_menu.
''' Every query reuses the shared TB recordset and the Conexao connection, and closes TB when done.
''' </summary>
Public Class frm_rel_comissoes_externas
    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub Carregar_Arquitetos()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' A client-side cursor makes RecordCount return the real row count, which the check below
        ' depends on.
        TB.Open("select * from arquiteto order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            ' The empty first entry is added only when at least one architect exists, and it lets
            ' the user pick none.
            cmb_externo.Items.Add("")
            While TB.EOF = False
                cmb_externo.Items.Add(TB.Fields("nome").Value)
                TB.MoveNext()
            End While
        End If
        TB.Close()
    End Sub

    Private Sub frm_rel_comissoes_externas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carregar_Arquitetos()
    End Sub

    ''' <summary>
    ''' When the text is empty or matches no name, txt_id_externo is cleared, so the report lists
    ''' every partner rather than the one chosen before.
    ''' </summary>
    Private Sub cmb_externo_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_externo.LostFocus
        If cmb_externo.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' Backslashes and single quotes are doubled before the name goes into the SQL literal,
            ' so a'b is sent as 'a''b'.
            TB.Open("Select * from arquiteto where nome = '" & Replace(Replace(cmb_externo.Text, "\", "\\"), "'", "''") & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                ' If several rows share the name, the id from the first row is used.
                txt_id_externo.Text = TB.Fields("id_arquiteto").Value
            Else
                txt_id_externo.Text = ""
            End If
            TB.Close()
        Else
            txt_id_externo.Text = ""
        End If
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        ' MdiParent is set before Show so the report form opens inside the menu window.
        frm_rel_comissao_externa_mostra.MdiParent = frm_menu
        frm_rel_comissao_externa_mostra.Show()
    End Sub
End Class
