''' <summary>
''' Shows the history entries of the atendimento whose id is in vPesquisa2 and adds a new one. On
''' load the grid is filled from historico_atendimento, and the user fields are set from vUsuario
''' and vNome_Usuario. Saving, by the button or F2, needs a follow-up date after today, a user id
''' and a comment. Rotina_Gravar then inserts the entry, copies the follow-up date to
''' atendimento.ligar_em, clears the inputs and closes the form. Every query goes through
''' Criar_Comando, and the shared recordset TB is opened and closed within each routine.
''' </summary>
Public Class frm_pesq_hist_atendimento
    Private _frm_cad_atendimento As TextBox

    ''' <summary>
    ''' This handler and the Escape handler below both handle the form's KeyDown, so every key goes
    ''' through both.
    ''' </summary>
    Private Sub frm_cad_atendimento_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F2 Then
            ' F2 runs the save button's date and user checks too.
            Call bt_salvar_Click(sender, e)
        End If
    End Sub
    Private Sub frm_pesq_hist_atendimento_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub
    Private Sub frm_pesq_hist_atendimento_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter is swallowed and replayed as Tab, so it moves focus to the next control.
        If e.KeyChar = Convert.ToChar(Keys.Return) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
        End If
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' The p1 argument is ignored, and both accessors use the one backing field.
    ''' </summary>
    Private Property frm_cad_atendimento(p1 As String) As TextBox
        Get
            Return _frm_cad_atendimento
        End Get
        Set(value As TextBox)
            _frm_cad_atendimento = value
        End Set
    End Property

    Private Sub bt_salvar_Click(sender As Object, e As EventArgs) Handles bt_salvar.Click
        ' Both dates become yyyy/MM/dd strings, so the string comparison orders them by calendar
        ' day and ignores the time; a follow-up date of today gives equal strings and is rejected.
        If Format(dt_ligar_novamente_em.Value, "yyyy/MM/dd") <= Format(Now, "yyyy/MM/dd") Then
            MsgBox("Informe uma data posterior a de hoje para incluir", MsgBoxStyle.Information, "Informação.")
            Exit Sub
        End If
        If TXT_ID_USUARIO.Text = "" Then
            MsgBox("Informe o código do usuário para inclusão.", vbInformation, "Informação.")
            TXT_ID_USUARIO.Focus()
            Exit Sub
        End If
        Call Rotina_Salvar()
    End Sub
    ''' <summary>
    ''' Values are appended in order as input varchar parameters, one for each ? placeholder.
    ''' Nothing becomes an empty string, and the size is Len+1, so "abc" gets 4 and an empty value
    ''' gets 1.
    ''' </summary>
    Private Function Criar_Comando(texto As String, ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = texto
        For Each valor As String In valores
            valor = If(valor, "")
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(valor) + 1, valor))
        Next
        Return cmd
    End Function
    Private Sub Rotina_Salvar()
        If rtb_comentario.Text <> "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(Criar_Comando("Select * from historico_atendimento where id_atendimento = ?", txt_id_atendimento.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Finally closes TB even if an insert or update in Rotina_Gravar throws.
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
        sql = "insert into historico_atendimento (id_atendimento,data_lancamento,comentario,ligar_novamente_em, hora,id_usuario) values (?, ?, ?, ?, ?, ?)"
        Debug.Print(sql)
        ' Both dates are sent as yyyy-MM-dd text, and the hour is sent as typed.
        Criar_Comando(sql, txt_id_atendimento.Text, Format(dt_data_lancamento.Value, "yyyy-MM-dd"), rtb_comentario.Text, Format(dt_ligar_novamente_em.Value, "yyyy-MM-dd"), txt_hora.Text, TXT_ID_USUARIO.Text).Execute()
        sql = "update atendimento set ligar_em = ? where id_atendimento = ?"
        ' Stores the same follow-up date on the parent atendimento row.
        Criar_Comando(sql, Format(dt_ligar_novamente_em.Value, "yyyy-MM-dd"), txt_id_atendimento.Text).Execute()
        On Error GoTo 0
        ' The form closes straight after clearing, so the grid is not reloaded.
        Rotina_Limpar()
        Me.Close()
    End Sub
    Private Sub Rotina_Limpar()
        dt_data_lancamento.Text = ""
        rtb_comentario.Text = ""
        TXT_ID_USUARIO.Text = ""
        LBL_USUARIO.Text = ""
    End Sub
    Private Sub frm_pesq_hist_atendimento_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.dtg_historico.AlternatingRowsDefaultCellStyle.BackColor = Color.LightYellow
        ' Widths are set by column index; Carregar_Grid fills cells 0 to 4, so the grid needs five
        ' columns.
        Me.dtg_historico.Columns(0).Width = 90
        Me.dtg_historico.Columns(1).Width = 380
        Me.dtg_historico.Columns(2).Width = 130
        ' vPesquisa2 must be set before the form loads, because it drives both the id box and the
        ' grid query.
        txt_id_atendimento.Text = vPesquisa2
        Call Carregar_Grid()
        Pesquisar_Vendedor()
    End Sub
    Private Sub Carregar_Grid()
        dtg_historico.Rows.Clear()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open(Criar_Comando("Select * from historico_atendimento where id_atendimento = ?", vPesquisa2), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' RecordCount is usable because the cursor is client-side; with zero rows the grid stays
        ' empty.
        If TB.RecordCount > 0 Then
            TB.MoveFirst()
            Do While TB.EOF = False
                Dim Row As New DataGridViewRow
                ' From here on, a failing statement is skipped and execution goes on with the next
                ' one, so a row may be added with cells left empty.
                On Error Resume Next
                Row.CreateCells(dtg_historico)
                Row.Cells(0).Value = Format(TB.Fields("data_lancamento").Value, "dd/MM/yyyy")
                Row.Cells(1).Value = TB.Fields("comentario").Value
                Row.Cells(2).Value = Format(TB.Fields("ligar_novamente_em").Value, "dd/MM/yyyy")
                Row.Cells(3).Value = TB.Fields("id_usuario").Value
                Row.Cells(4).Value = Format(TB.Fields("hora").Value, "HH:mm")
                dtg_historico.Rows.Add(Row) 'add row
                TB.MoveNext()
            Loop
        End If
        TB.Close()
    End Sub
    ''' <summary>
    ''' Leaving the box always resets it to vUsuario, replacing any id typed by hand.
    ''' </summary>
    Private Sub TXT_ID_USUARIO_LostFocus(sender As Object, e As EventArgs) Handles TXT_ID_USUARIO.LostFocus
        Pesquisar_Vendedor()
    End Sub
    Public Sub Pesquisar_Vendedor()
        TXT_ID_USUARIO.Text = vUsuario
        LBL_USUARIO.Text = vNome_Usuario
    End Sub
    Private Sub TXT_ID_USUARIO_TextChanged(sender As Object, e As EventArgs) Handles TXT_ID_USUARIO.TextChanged

    End Sub
End Class
