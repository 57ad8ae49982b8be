''' <summary>
''' Lets the user choose a first and a last architect name from two combo boxes, then either opens
''' the report form or collects e-mail addresses. On load, both boxes get a blank entry and every
''' name from the arquiteto table, sorted by name. Generating, by button or F4, needs both names
''' chosen, then closes and reopens frm_rel_arquiteto_mostra, which reads both combo texts itself.
''' The e-mail button toggles: if txt_email has text, it clears it; otherwise it appends, after a
''' semicolon, each non-empty address of architects named within the range. Enter acts as Tab and
''' Escape closes.
''' </summary>
Public Class frm_rel_arquiteto

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        Rotina_Gerar()
    End Sub
    Private Sub frm_rel_arquiteto_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub frm_rel_arquiteto_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F4 Then
            Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub Rotina_Gerar()
        If cmb_arquiteto_inicial.Text <> "" Then
            If cmb_arquiteto_final.Text <> "" Then
                frm_rel_arquiteto_mostra.Close()
                frm_rel_arquiteto_mostra.Show()
            Else
                MsgBox("Escolha uma opção de pesquisa para o Arquiteto Final.", MsgBoxStyle.Information, "Informação.")
                cmb_arquiteto_final.Focus()
            End If
        Else
            MsgBox("Escolha uma opção de pesquisa para o Arquiteto Inicial.", MsgBoxStyle.Information, "Informação.")
            cmb_arquiteto_inicial.Focus()
        End If
    End Sub

    Private Sub frm_rel_arquiteto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carregar_Arquiteto()
    End Sub

    Private Sub Carregar_Arquiteto()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("select * from arquiteto order by nome", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            cmb_arquiteto_inicial.Items.Add("")
            cmb_arquiteto_final.Items.Add("")
            Do While Not TB.EOF
                cmb_arquiteto_inicial.Items.Add(TB.Fields("nome").Value)
                cmb_arquiteto_final.Items.Add(TB.Fields("nome").Value)
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Sub bt_lista_email_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_lista_email.Click
        Rotina_Email()
    End Sub

    Private Sub Rotina_Email()
        If txt_email.Text <> "" Then
            Rotina_Limpar()
            Exit Sub
        End If
        vPesquisa0 = ""

        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from arquiteto where nome >= '" & Escapar_Sql(cmb_arquiteto_inicial.Text) & "' and nome <= '" & Escapar_Sql(cmb_arquiteto_final.Text) & "' and e_mail <> '" & Escapar_Sql(vPesquisa0) & "' ", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While Not TB.EOF
                If TB.Fields("e_mail").Value <> "" Then
                    txt_email.Text = txt_email.Text & ";" & TB.Fields("e_mail").Value
                End If
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub

    Private Function Escapar_Sql(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function

    Private Sub Rotina_Limpar()
        txt_email.Text = ""
    End Sub
End Class
