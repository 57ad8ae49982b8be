' Parameterised ADODB commands serve the visit form's lookups and the daily turn rotation.
' criar_comando binds any number of text values to the "?" placeholders and is used by the
' lead-finder lookup, the duplicate-reference search on the CPF box, and the skip-turn button. The
' search and rotation share the form-wide recordsets TB, TBPesq and TBPesq1 and the sql and
' vPesquisa3 fields, so each routine opens and closes its own recordset before another one reuses
' it. The checklist and design-program buttons pick one target from the form's options or the
' vBandeira value and open it.
Imports System.Data.SqlClient
Imports System.Data.Odbc
Imports System.Data.OleDb
Partial Public Class frm_cad_atendimento
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Values bind to the "?" placeholders by position, in the order they are passed, so the
    ''' argument count must match the placeholders in the SQL text. The parameters are unnamed, and
    ''' each size is at least 1, the same as in Comando_Sql.
    ''' </summary>
    Private Function criar_comando(ByVal comando_sql As String, ByVal ParamArray valores() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = comando_sql
        For Each valor As String In valores
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Len(valor), 1), valor))
        Next
        Return cmd
    End Function

    Private Sub cmb_captador_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb_captador.LostFocus
        If Not cmb_captador.Text = "" Then
            TB = New ADODB.Recordset
            TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TB.Open(criar_comando("Select * from usuario where nome = ?", cmb_captador.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' When several users share the name, the first row's id is taken. When none match, the
            ' message is shown and txt_id_captador keeps its previous value.
            If TB.RecordCount > 0 Then
                txt_id_captador.Text = TB.Fields("id_usuario").Value
            Else
                MsgBox("Captador não encontrado.", MsgBoxStyle.Critical, "Erro.")
            End If
            TB.Close()
        End If
    End Sub

    Private Sub bt_icl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_icl.Click
        ' The options are tested in this order and the first checked one opens its checklist. If
        ' none is checked, nothing opens.
        If opt_banheiro.Checked = True Then
            Call frm_cad_atendimento_checklist.Show()
           Exit Sub
        End If

        If opt_home.Checked = True Then
            Call frm_cad_atendimento_checklist_home.Show()
            Exit Sub
        End If

        If opt_dormitorio.Checked = True Then
            Call frm_cad_atendimento_checklist_dormitorio.Show()
            Exit Sub
        End If


        If opt_cozinha.Checked = True Then
            Call frm_cad_atendimento_checklist_cozinha.Show()
            Exit Sub
        End If
    End Sub

    Private Sub bt_promob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_promob.Click
        On Error Resume Next

        ' These five fields are required in this order. Only the first empty one gets a message
        ' and focus, and the program is not started.
        If txt_id_atendimento.Text = "" Then
            MsgBox("Informe o id do atendimento para abrir o PROMOB.", MsgBoxStyle.Information, "Falta de dados.")
            txt_id_atendimento.Focus()
            Exit Sub
        End If

        If cmb_nome_cliente.Text = "" Then
            MsgBox("Informe o nome do cliente para abrir o PROMOB.", MsgBoxStyle.Information, "Falta de dados.")
            cmb_nome_cliente.Focus()
            Exit Sub
        End If

        If txt_endereco.Text = "" Then
            MsgBox("Informe o endereco do cliente para abrir o PROMOB.", MsgBoxStyle.Information, "Falta de dados.")
            txt_endereco.Focus()
            Exit Sub
        End If

        If txt_numero_cliente.Text = "" Then
            MsgBox("Informe o numero da casa/apartamento do cliente para abrir o PROMOB.", MsgBoxStyle.Information, "Falta de dados.")
            txt_numero_cliente.Focus()
            Exit Sub
        End If

        If txt_telefone_01.Text = "" Then
            MsgBox("Informe o telefone do cliente para abrir o PROMOB.", MsgBoxStyle.Information, "Falta de dados.")
            txt_telefone_01.Focus()
            Exit Sub
        End If

        ' For each vBandeira value both install folders are tried. Under On Error Resume Next a
        ' failing Shell is skipped, so a missing executable does not stop the other path. A
        ' vBandeira value not listed here starts nothing.
        If vBandeira = "Romanzza" Then
            Shell("C:\Program Files (x86)\Procad\Promob Studio Romanzza\Program\bin\Promob.exe", AppWinStyle.MaximizedFocus)
            Shell("C:\Program Files\Procad\Promob Studio Romanzza\Program\bin\Promob.exe", AppWinStyle.MaximizedFocus)
           Exit Sub
        End If

        If vBandeira = "Inusitta" Then
            Shell("C:\Program Files (x86)\Promob\Promob Studio Inusitta\Program\bin\Promob.exe", AppWinStyle.MaximizedFocus)
            Shell("C:\Program Files\Promob\Promob Studio Inusitta\Program\bin\Promob.exe", AppWinStyle.MaximizedFocus)
            Exit Sub
        End If
        If vBandeira = "Favorita" Then
            Shell("C:\Program Files (x86)\Promob\Promob Studio Favorita\Program\bin\Promob.exe", AppWinStyle.MaximizedFocus)
            Shell("C:\Program Files\Promob\Promob Studio Favorita\Program\bin\Promob.exe", AppWinStyle.MaximizedFocus)
            Exit Sub
        End If

        If vBandeira = "Evo" Then
            Shell("C:\Program Files (x86)\Promob\Promob Studio Evo Ambientes\Program\bin\Promob.exe", AppWinStyle.MaximizedFocus)
            Shell("C:\Program Files\Promob\Promob Studio Evo Ambientes\Program\bin\Promob.exe", AppWinStyle.MaximizedFocus)
            Exit Sub
        End If
        If vBandeira = "Telasul" Then
            Shell("C:\Program Files (x86)\Promob\Promob Studio Telasul\Program\bin\Promob.exe", AppWinStyle.MaximizedFocus)
            Shell("C:\Program Files\Promob\Promob Studio Telasul\Program\bin\Promob.exe", AppWinStyle.MaximizedFocus)
            Exit Sub
        End If
        If vBandeira = "New" Then
            Shell("C:\Program Files (x86)\Promob\Promob Studio New\Program\bin\Promob.exe", AppWinStyle.MaximizedFocus)
            Shell("C:\Program Files\Promob\Promob Studio New\Program\bin\Promob.exe", AppWinStyle.MaximizedFocus)
            Exit Sub
        End If


    End Sub

    Private Sub txt_cpf_cliente_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_cpf_cliente.LostFocus
        Call procurar_referencia()
    End Sub

    Private Sub txt_telefone_01_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_telefone_01.LostFocus

    End Sub

    Private Sub procurar_referencia()

        ' The search runs only when the CPF box has text.
        If Not txt_cpf_cliente.Text = "" Then
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            ' The same typed text is bound to all ten placeholders, so it is compared against the
            ' CPF, phone, mobile and e-mail columns.
            TBPesq.Open(criar_comando("Select * from atendimento where cpf_cliente = ? or telefone_01 = ? or telefone_02 = ? or celular_01 = ? or celular_02 = ? or telefone_01 = ? or telefone_02 = ? or celular_02 = ? or e_mail = ? or celular_01 = ? and status = '" & "Aberto" & "'", txt_cpf_cliente.Text, txt_cpf_cliente.Text, txt_cpf_cliente.Text, txt_cpf_cliente.Text, txt_cpf_cliente.Text, txt_cpf_cliente.Text, txt_cpf_cliente.Text, txt_cpf_cliente.Text, txt_cpf_cliente.Text, txt_cpf_cliente.Text), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                TBPesq.MoveFirst()
                Do Until TBPesq.EOF

                    ' Each row's status is checked again here, and a seller lookup runs only for
                    ' an 'Aberto' row. Every open match produces its own message.
                    If TBPesq.Fields("status").Value = "Aberto" Then
                        TBPesq1 = New ADODB.Recordset
                        TBPesq1.CursorLocation = ADODB.CursorLocationEnum.adUseClient
                        ' A separate recordset is used because TBPesq is still being walked.
                        ' Appending "" turns a Null id into an empty string before it is bound.
                        TBPesq1.Open(criar_comando("Select * from usuario where id_usuario = ?", CStr(TBPesq.Fields("id_usuario").Value & "")), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                        If TBPesq1.RecordCount > 0 Then
                            MsgBox("Esta referência já possui atendimento em aberto com o vendedor de código: " & TBPesq1.Fields("nome").Value, MsgBoxStyle.Information, "Informação.")
                        End If
                        TBPesq1.Close()
                    End If

                    TBPesq.MoveNext()
                Loop
            End If
            TBPesq.Close()

        End If
    End Sub

    Private Sub bt_pular_vez_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_pular_vez.Click
        ' An empty password box does nothing. The scan covers only active users with cargo
        ' 'Vendedor', in id order.
        If Not txt_senha.Text = "" Then
            TBPesq = New ADODB.Recordset
            TBPesq.CursorLocation = ADODB.CursorLocationEnum.adUseClient
            TBPesq.Open("Select * from usuario where cargo = 'Vendedor' and funcionario_ativo = 'Sim' order by id_usuario", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If TBPesq.RecordCount > 0 Then
                TBPesq.MoveFirst()
                Do Until TBPesq.EOF
                    If TBPesq.Fields("na_vez").Value = "Sim" Then
                        ' Only the first user flagged na_vez is checked. A failed password check
                        ' clears the box, closes the recordset and stops without rotating.
                        If Senha_Confere(txt_senha.Text, TBPesq.Fields("senha").Value) Then

                            sql = "update usuario set na_vez = 'Nao' where id_usuario = ?"
                            ' The flag is cleared on the id shown in lbl_id_usuario, which
                            ' Carregar_Na_Vez fills, not on the row that was matched.
                            criar_comando(sql, lbl_id_usuario.Text).Execute()

                            TBPesq.MoveNext()
                            ' The turn passes to the next row and wraps to the first when the end
                            ' is reached. For example, with ids 3, 5 and 8 and 8 on turn, 8
                            ' becomes 'Nao' and 3 becomes 'Sim'.
                            If TBPesq.EOF Then TBPesq.MoveFirst()
                            vPesquisa3 = TBPesq.Fields("id_usuario").Value
                            sql = "update usuario set na_vez = 'Sim' where id_usuario = ?"
                            criar_comando(sql, vPesquisa3).Execute()
                            ' The recordset is closed here because Exit Sub skips the Close after
                            ' the loop.
                            TBPesq.Close()
                            Exit Sub

                        Else
                            MsgBox("Senha inválida", MsgBoxStyle.Critical, "Erro")
                            txt_senha.Text = ""
                            TBPesq.Close()
                            Exit Sub
                        End If
                    End If
                    TBPesq.MoveNext()
                Loop
            End If
            ' This Close is reached only when no user is flagged na_vez or the query returns no
            ' rows, and then no flag changes.
            TBPesq.Close()
        End If
    End Sub

    Private Sub txt_id_usuario_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_id_usuario.TextChanged

    End Sub
End Class
