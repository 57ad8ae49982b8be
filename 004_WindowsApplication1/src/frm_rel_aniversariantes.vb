' Builds a birthday report for a chosen month. F4 or the generate button runs Rotina_Gerar, which
' turns the month name into a two-digit code in the shared vPesquisa0. If the checkbox is ticked,
' it collects the email addresses of clients born that month into a text box through the shared
' recordset TB and connection Conexao. It then shows frm_rel_aniversariantes_mostra. Escape or the
' exit button closes the form.
Imports ADODB

Public Class frm_rel_aniversariantes

    Private Sub bt_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub frm_rel_aniversariantes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F4 skips the empty-text check in bt_gerar_Click, but Rotina_Gerar still rejects any text
        ' that is not an exact month name.
        If e.KeyCode = Keys.F4 Then
            Call Rotina_Gerar()
        ElseIf e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub frm_rel_aniversariantes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
    Private Sub Rotina_Gerar()
        ' Cleared first so that text matching none of the twelve names, compared case-sensitively,
        ' leaves it empty and stops at the check below.
        vPesquisa0 = ""
        If cmb_mes.Text = "Janeiro" Then
            vPesquisa0 = "01"
        ElseIf cmb_mes.Text = "Fevereiro" Then
            vPesquisa0 = "02"
        ElseIf cmb_mes.Text = "Março" Then
            vPesquisa0 = "03"
        ElseIf cmb_mes.Text = "Abril" Then
            vPesquisa0 = "04"
        ElseIf cmb_mes.Text = "Maio" Then
            vPesquisa0 = "05"
        ElseIf cmb_mes.Text = "Junho" Then
            vPesquisa0 = "06"
        ElseIf cmb_mes.Text = "Julho" Then
            vPesquisa0 = "07"
        ElseIf cmb_mes.Text = "Agosto" Then
            vPesquisa0 = "08"
        ElseIf cmb_mes.Text = "Setembro" Then
            vPesquisa0 = "09"
        ElseIf cmb_mes.Text = "Outubro" Then
            vPesquisa0 = "10"
        ElseIf cmb_mes.Text = "Novembro" Then
            vPesquisa0 = "11"
        ElseIf cmb_mes.Text = "Dezembro" Then
            vPesquisa0 = "12"
        End If
        If vPesquisa0 = "" Then
            MsgBox("Escolha um mês para geração do relatório.", MsgBoxStyle.Critical, "Erro.")
            cmb_mes.Focus()
            Exit Sub
        End If
        'ZERA A STIRNG DE EMAIL
        If chk_gerar_string.Checked = True Then
            txt_string_aniversario.Text = ""
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' mid(data_nascimento,6,2) takes characters 6 and 7, so a value shaped like 1985-03-14
            ' gives "03" and matches Março.
            TB.Open("Select * from cliente where mid(data_nascimento,6,2) = '" & vPesquisa0 & "'", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                TB.MoveFirst()
                Do While Not TB.EOF
                    If Not IsDBNull(TB.Fields("e_mail").Value) AndAlso TB.Fields("e_mail").Value <> "" Then
                        txt_string_aniversario.Text = txt_string_aniversario.Text & ";" & TB.Fields("e_mail").Value
                    End If
                    TB.MoveNext()
                Loop
            End If
            TB.Close()
        End If

        ' Runs whether or not the email string was built.
        frm_rel_aniversariantes_mostra.Show()


    End Sub

    Private Sub bt_gerar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_gerar.Click
        If cmb_mes.Text = "" Then
            MsgBox("Escolha um mês para geração do relatório.", MsgBoxStyle.Critical, "Erro.")
            cmb_mes.Focus()
            Exit Sub
        End If
        Call Rotina_Gerar()
    End Sub
End Class
