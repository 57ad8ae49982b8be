' Lets the operator pick a user by name and loads that user's permission rows into the form. On
' load the combo is filled from the usuario table. When the combo loses focus, the name is looked
' up to get its id, and that id drives the permissao query. Every query reuses the shared TB
' recordset on the Conexao connection, opening and closing TB inside each routine, so
' Atualizar_Form and rotina_Marcar run while TB is still open on the permissao rows. F2 runs
' Rotina_Salvar, F5 runs Rotina_Limpar and Escape closes the form.
Partial Public Class frm_cad_permissao
    Inherits System.Windows.Forms.Form

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_cad_permissao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Keys.F2) Then
            Call Rotina_Salvar()

        ElseIf (e.KeyCode = Keys.F5) Then
            Call Rotina_Limpar()

        ElseIf (e.KeyCode = Keys.Escape) Then
            Me.Close()

        End If
    End Sub

    Private Sub frm_cad_permissao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Carregar_Usuario()
    End Sub

    Private Sub Carregar_Usuario()
        TB = New ADODB.Recordset
        ' A client-side cursor gives RecordCount a real count, so an empty usuario table skips the
        ' loop and leaves the combo as it was.
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from usuario order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then

            TB.MoveFirst()
            Do While Not TB.EOF = True
                ' Names go in in name order, and a repeated name is added once per row.
                cmb_nome_usuario.Items.Add(TB.Fields("nome").Value)
                TB.MoveNext()
            Loop

        End If

        TB.Close()

    End Sub

    Private Sub cmb_nome_usuario_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_nome_usuario.LostFocus
        If Not cmb_nome_usuario.Text = "" Then
            Dim cmd_usuario As New ADODB.Command
            cmd_usuario.ActiveConnection = Conexao
            cmd_usuario.CommandText = "Select * from usuario where nome = ?"
            ' The parameter size is the name's length, so "Ana" gives 3, with a floor of 1.
            cmd_usuario.Parameters.Append(cmd_usuario.CreateParameter("nome", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(cmb_nome_usuario.Text)), cmb_nome_usuario.Text))
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(cmd_usuario, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                ' If several users share the name, only the first row's id is taken.
                txt_id_usuario.Text = TB.Fields("id_usuario").Value
                tab_controle.Enabled = True
            Else
                txt_id_usuario.Text = ""
                tab_controle.Enabled = False
            End If
            TB.Close()
        End If

        ' This query runs even when the combo is empty, so it uses whatever id txt_id_usuario
        ' already holds. A name that did not match has emptied it above.
        Dim cmd_permissao As New ADODB.Command
        cmd_permissao.ActiveConnection = Conexao
        cmd_permissao.CommandText = "Select * from permissao where id_usuario = ?"
        ' An empty id still gets size 1 from Math.Max.
        cmd_permissao.Parameters.Append(cmd_permissao.CreateParameter("id_usuario", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txt_id_usuario.Text)), txt_id_usuario.Text))
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(cmd_permissao, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            Call Atualizar_Form()
        Else
            ' A user with no permissao row has every right (the menu keeps all its items), so
            ' every box is ticked rather than left with the previous selection's rights.
            Call rotina_Marcar()
        End If
        TB.Close()


    End Sub

    Private Sub bt_limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_limpar.Click
        Call Rotina_Limpar()
    End Sub

End Class
