''' <summary>
''' Records follow-up history entries for one service record (atendimento) and lists the entries
''' already saved for it. On load, the record id is taken from vPesquisa2 and the grid is filled
''' from historico_atendimento. Saving needs a user id and a comment. Rotina_Gravar then inserts the
''' history row, copies its call-back date into atendimento, clears the inputs and closes the form.
''' Every query goes through Criar_Comando as positional parameters, and the methods share the
''' recordset variable TB, opening and closing it within each method.
''' </summary>
Public Class frm_pesq_hist_atendimento
    Private WithEvents frm_cad_atendimento As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Handles the form's own KeyDown, like the handler below, so both run on each key press; F2
    ''' goes through the same validation as the save button.
    ''' </summary>
    Private Sub frm_cad_atendimento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            Call bt_salvar_Click(sender, e)        'F2 salva o histórico
        End If
    End Sub
    Private Sub frm_pesq_hist_atendimento_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then     'Esc fecha o form
            Me.Close()
        End If
    End Sub
    Private Sub frm_pesq_hist_atendimento_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Marking the key as handled stops Enter from being processed further, and the Tab
        ' keystroke sent next moves focus to the next control.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then  'Enter passa para o proximo campo
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub bt_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_salvar.Click
        If TXT_ID_USUARIO.Text <> "" Then
            Call Rotina_Salvar()
        Else
            MsgBox("Informe o código do usuário para inclusão.", MsgBoxStyle.Information, "Informação.")
            TXT_ID_USUARIO.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Binds each value, in order, to the next ? placeholder as a Unicode text input parameter.
    ''' Appending "" turns a Nothing value into an empty string. An empty value is still given size
    ''' 1, so for "" the parameter has length 1 while holding no text.
    ''' </summary>
    Private Function Criar_Comando(ByVal texto As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            Dim valor_texto As String = valor & ""
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(valor_texto), 1), valor_texto))
        Next
        Return cmd
    End Function

    Private Sub Rotina_Salvar()
        ' Only the comment is checked here; the user id was already checked by bt_salvar_Click.
        If rtb_comentario.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from historico_atendimento where id_atendimento = ?", txt_id_atendimento.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' The Finally block closes TB even if the insert or update throws.
            Try
                Call Rotina_Gravar()
            Finally
                TB.Close()
            End Try
        Else
            MsgBox("Informe um comentário")
            rtb_comentario.Focus()
        End If

    End Sub

    Private Sub Rotina_Gravar()

        sql = "insert into historico_atendimento (id_atendimento,data_lancamento,comentario,ligar_novamente_em, hora,id_usuario)" & _
        " values (?, ?, ?, ?, ?, ?)"
        Debug.Print(sql)
        ' Dates are sent as yyyy-MM-dd text, so the database receives a fixed format whatever the
        ' machine's regional settings are.
        Criar_Comando(sql, txt_id_atendimento.Text, _
        Format(dt_data_lancamento.Value, "yyyy-MM-dd"), _
        rtb_comentario.Text, _
        Format(dt_ligar_novamente_em.Value, "yyyy-MM-dd"), _
        txt_hora.Text, _
        TXT_ID_USUARIO.Text).Execute()

        ' Runs only after the insert has succeeded, so the service record's ligar_em takes the
        ' call-back date of the entry just saved.
        sql = "update atendimento set ligar_em = ? where id_atendimento = ?"
        Criar_Comando(sql, Format(dt_ligar_novamente_em.Value, "yyyy-MM-dd"), txt_id_atendimento.Text).Execute()
        On Error GoTo 0
        MsgBox("Salvo com sucesso", MsgBoxStyle.Information)
        Call Rotina_Limpar()
        Me.Close()
        Exit Sub


    End Sub

    ''' <summary>
    ''' Clears only the date, comment and user fields; the record id, time and call-back date keep
    ''' their values.
    ''' </summary>
    Private Sub Rotina_Limpar()
        dt_data_lancamento.Text = ""
        rtb_comentario.Text = ""
        TXT_ID_USUARIO.Text = ""
        LBL_USUARIO.Text = ""

    End Sub

    Private Sub frm_pesq_hist_atendimento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        dtg_historico.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        ' Only the first three columns are sized here, but rows fill five cells, so the grid must
        ' have at least five columns.
        dtg_historico.Columns(0).Width = 100
        dtg_historico.Columns(1).Width = 450
        dtg_historico.Columns(2).Width = 130
        ' The grid query also reads vPesquisa2, so the shown id and the listed history refer to
        ' the same record.
        txt_id_atendimento.Text = vPesquisa2
        Call Carregar_Grid()

    End Sub

    Private Sub Carregar_Grid()

        ' Clearing first keeps a reload from duplicating rows.
        dtg_historico.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ' The client cursor makes RecordCount usable.
        TB.Open(Criar_Comando("Select * from historico_atendimento where id_atendimento = ?", vPesquisa2), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim LINHA_DTG As System.Windows.Forms.DataGridViewRow
        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Do While Not TB.EOF
                LINHA_DTG = New System.Windows.Forms.DataGridViewRow
                ' From here on, a failing cell assignment is skipped and the loop continues with
                ' the next statement, so a bad field leaves that cell empty instead of stopping
                ' the load.
                On Error Resume Next
                LINHA_DTG.CreateCells(dtg_historico)
                LINHA_DTG.Cells(0).Value = TB.Fields("data_lancamento").Value
                LINHA_DTG.Cells(1).Value = TB.Fields("comentario").Value
                LINHA_DTG.Cells(2).Value = Format(TB.Fields("ligar_novamente_em").Value, "dd/MM/yyyy")
                LINHA_DTG.Cells(3).Value = TB.Fields("id_usuario").Value
                LINHA_DTG.Cells(4).Value = Format(TB.Fields("hora").Value, "HH:mm")
                dtg_historico.Rows.Add(LINHA_DTG)
                TB.MoveNext()
            Loop

        End If
        TB.Close()

    End Sub

    ''' <summary>
    ''' Shows the user's name once the id field loses focus. An unknown id keeps focus in the field
    ''' and leaves the label unchanged.
    ''' </summary>
    Private Sub TXT_ID_USUARIO_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TXT_ID_USUARIO.LostFocus
        If TXT_ID_USUARIO.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from usuario where id_usuario = ?", TXT_ID_USUARIO.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TB.RecordCount > 0 Then
                LBL_USUARIO.Text = TB.Fields("nome").Value
            Else
                MsgBox("Usuário não encontrado.", MsgBoxStyle.Information, "Informação.")
                TXT_ID_USUARIO.Focus()
            End If
            TB.Close()
        End If
    End Sub

End Class
