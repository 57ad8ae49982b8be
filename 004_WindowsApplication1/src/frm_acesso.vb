' Runs the login window. On load, the current date is checked against a fixed cutoff: if it
' passes, the company combo is filled from a comma-separated file; if not, the form closes. OK
' requires a user and a password, connects to the MySQL host named in the combo, reads the
' issuer's corporate name and looks up the user with a parameterized command. Results go into
' variables declared outside this class, and the user's access flag decides whether to show
' frm_menu or end the program.
Imports ADODB


Public Class frm_acesso



    ''' <summary>
    ''' Enter is swallowed and replaced by a Tab keystroke, so Enter moves focus to the next
    ''' control.
    ''' </summary>
    Private Sub frm_acesso_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            e.Handled = True
            SendKeys.Send("{TAB}")
            Return
        End If
    End Sub

    Private Sub frm_acesso_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The date is formatted day-first and parsed back by CDate. Only on or before the cutoff
        ' are companies loaded and vID_EMPRESA set to 001; otherwise a message is shown and the
        ' form closes.
        vPesquisa0 = Format(Now, "dd/MM/yyyy")
        If CDate(vPesquisa0) <= CDate("31/12/2014") Then
            Carregar_Empresa()
            vID_EMPRESA = "001"
        Else
            MsgBox("Sistema desatualizado. Acesse o site www.suporte-erp.example e atualize. Solicite a senha com o administrador.", MsgBoxStyle.Information, "Informe data ao suporte.")
            Me.Close()
        End If
    End Sub

    Private Sub Carregar_Empresa()
        ' Each entry read from the file becomes a combo item, and the chosen text is later used as
        ' the database host.
        cmb_empresa.DataSource = class_ler_arquivo.lerArquivo("c:\WinNet\empresa.txt", ",")
    End Sub


    Private Sub Carregar_Dados_Conexao()

        ' The database host comes from the combo text. Driver, port and database name are fixed,
        ' while the database user and password come from application settings.
        vLocal_Acesso = cmb_empresa.Text

        MyConex.Driver = "{MySQL ODBC 3.51 Driver}"
        MyConex.Name = "Conexão com Mysql"
        MyConex.Host = vLocal_Acesso
        MyConex.User = My.Settings.Usuario_Banco
        MyConex.Senha = My.Settings.Senha_Banco
        MyConex.Porta = 3374
        MyConex.Banco = "commerce"
        ' Conexao_Mysql opens Conexao from the MyConex values, and its status message is then
        ' shown in Label1.
        Conexao_Mysql()
        Label1.Text = MyConex.MensConex

        Try
            TB = New ADODB.Recordset
            With TB
                .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                .Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' Only the first empresa row is read, and an empty table leaves
                ' vRazao_Social_Emitente unchanged.
                If .RecordCount > 0 Then
                    .MoveFirst()
                    vRazao_Social_Emitente = .Fields("razao_social").Value
                End If
                .Close()
            End With
        Catch err As Exception
            ' Any failure while opening or reading shows the error, then End terminates the whole
            ' application instead of returning to the form.
            MessageBox.Show(err.Message)
            MsgBox("Banco de dados não encontrado. Verifique sua conexão de rede.", MsgBoxStyle.Critical, "Acesso à rede.")
            End
        End Try


    End Sub


    Private Sub bt_sair_Click(sender As System.Object, e As System.EventArgs) Handles bt_sair.Click
        Me.Close()
    End Sub

    Private Sub bt_ok_Click(sender As System.Object, e As System.EventArgs) Handles bt_ok.Click

        If txt_usuario.Text <> "" Then
            If txt_senha.Text <> "" Then

                ' The connection is rebuilt on every OK click, so a changed combo choice takes
                ' effect before the user lookup.
                Carregar_Dados_Conexao()

                vSenha_Geral = "MASTER_PASSWORD"
                vUsuario = txt_usuario.Text
                vUsuarioSMS = "contato@suporte-erp.example"
                vSenhaSMS = "SMS_PASSWORD"
                vTelefoneSMS = "551955550100"
                vVersao = Label6.Text

                ' vServidor is assigned only for localhost; for other hosts it keeps its previous
                ' value.
                If cmb_empresa.Text = "localhost" Then
                    vServidor = cmb_empresa.Text
                End If

                Dim cmdUsuario As New ADODB.Command
                cmdUsuario.ActiveConnection = Conexao
                cmdUsuario.CommandText = "Select * from usuario where id_usuario = ?"
                ' txt_usuario_LostFocus uppercases the text, so the lookup normally uses the
                ' uppercase id.
                cmdUsuario.Parameters.Append(cmdUsuario.CreateParameter("id_usuario", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(vUsuario) + 1, vUsuario))

                TB = New ADODB.Recordset
                With TB
                    .CursorLocation = ADODB.CursorLocationEnum.adUseClient
                    .Open(cmdUsuario, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If .RecordCount > 0 Then
                        .MoveFirst()

                        vAtend_Venda = ""
                        vCargo_Funcionario = .Fields("cargo_ocupacao").Value
                        ' Errors while reading atend_venda, such as a missing column or a null
                        ' value, are skipped. This leaves the empty string, so the default Unico
                        ' applies.
                        On Error Resume Next
                        vAtend_Venda = .Fields("atend_venda").Value
                        If vAtend_Venda = "" Then
                            vAtend_Venda = "Unico"
                        End If
                        On Error GoTo 0
                        ' Senha_Confere compares the typed password with the stored value. A
                        ' mismatch keeps the form open and refocuses the password box.
                        If Senha_Confere(txt_senha.Text, Convert.ToString(.Fields("senha").Value)) Then
                            'Senha gravada em texto, antes da cifra: passa a ser gravada cifrada
                            If Convert.ToString(.Fields("senha").Value) = txt_senha.Text Then
                                Dim cmdSenha As New ADODB.Command
                                cmdSenha.ActiveConnection = Conexao
                                cmdSenha.CommandText = "update usuario set senha = ? where id_usuario = ?"
                                Dim cifrada As String = Senha_Cifrada(txt_senha.Text)
                                cmdSenha.Parameters.Append(cmdSenha.CreateParameter("senha", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(cifrada), cifrada))
                                cmdSenha.Parameters.Append(cmdSenha.CreateParameter("id_usuario", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Len(vUsuario) + 1, vUsuario))
                                cmdSenha.Execute()
                            End If
                            ' Only an acesso_sistema value of exactly Sim opens frm_menu, with
                            ' this form hidden rather than closed. Any other value ends the
                            ' program.
                            If Convert.ToString(.Fields("acesso_sistema").Value) = "Sim" Then
                                Me.Visible = False
                                frm_menu.Show()
                            Else
                                MsgBox("Sem direito a acessar o sistema", MsgBoxStyle.Information, "Informação.")
                                End
                            End If

                        Else
                            MsgBox("Senha inválida.", MsgBoxStyle.Information, "Informação.")
                            txt_senha.Focus()
                        End If
                    Else
                        MsgBox("Usuário não encontrado", MsgBoxStyle.Information, "Informação")
                    End If
                    .Close()
                End With
            Else
                MsgBox("Informe a senha.", MsgBoxStyle.Information, "Informação.")
                txt_senha.Focus()
            End If
        Else
            MsgBox("Informe o usuário.", MsgBoxStyle.Information, "Informação.")
            txt_usuario.Focus()
        End If

    End Sub


    Private Sub cmb_empresa_LostFocus(sender As Object, e As System.EventArgs) Handles cmb_empresa.LostFocus
        ' Whatever text the combo holds when it loses focus, typed or selected, is kept in
        ' vAcesso_A_empresa.
        vAcesso_A_empresa = cmb_empresa.Text
    End Sub

 
    Private Sub txt_usuario_LostFocus(sender As Object, e As System.EventArgs) Handles txt_usuario.LostFocus
        txt_usuario.Text = txt_usuario.Text.ToUpper
    End Sub
End Class
