' A login form that connects to the MySQL server picked in the combo and checks the typed user and
' password against the usuario table before opening the main menu. The server list comes from a
' comma-separated text file, and the connection is built from that choice. The result is passed on
' through shared variables such as vID_EMPRESA, vUsuario and vNome_Usuario, and through the shared
' Conexao connection and TB recordset. Carregar_Dados_Conexao must run before any query, because
' it opens Conexao. A failed connection, or a user without access, ends the whole process.
Option Strict Off
Option Explicit On

Public Class frm_acesso

	Private Sub frm_acesso_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
		' Enter acts like Tab, so the user can move through the fields with Enter. Handled stops
		' the key from being processed any further.
		If e.KeyChar = Convert.ToChar(Keys.Enter) Then
			e.Handled = True
			SendKeys.Send("{TAB}")
		End If
	End Sub

	Private Sub frm_acesso_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		vNomeDoComputador = System.Environment.MachineName
		' Today's date as day/month/year text, for other forms to use as a search value.
		vPesquisa0 = Format(Now, "dd/MM/yyyy")

		Carregar_Empresa()
		' This is a default only. Carregar_Dados_Conexao replaces it with the id_empresa of the
		' first empresa row once a connection is made.
		vID_EMPRESA = "001"

	End Sub
	Private Sub Carregar_Empresa()

		' Each entry read from the file becomes a choice in the combo. Its text is later used as
		' the database host name.
		cmb_empresa.DataSource = class_ler_arquivo.lerArquivo("c:\WinNet\empresa.txt", ",")

	End Sub

	''' <summary>
	''' Builds the connection settings from the chosen host and the stored settings, opens Conexao,
	''' and reads the issuing company. If the empresa table is empty, vID_EMPRESA and
	''' vRazao_Social_Emitente keep their earlier values.
	''' </summary>
	Public Sub Carregar_Dados_Conexao()
		vLocal_Acesso = cmb_empresa.Text
		MyConex.Driver = "{MySQL ODBC 3.51 Driver}"
		MyConex.Name = "Conexão com Mysql"
		MyConex.Host = vLocal_Acesso
		MyConex.User = My.Settings.Usuario_Banco
		MyConex.Senha = My.Settings.Senha_Banco
		MyConex.Porta = 40005
		MyConex.Banco = "commerce"

		Call Conexao_Mysql()
		' Shows the result message from the connection attempt, whether it succeeded or failed.
		Label1.Text = MyConex.MensConex

		Try
			TB = New ADODB.Recordset
			TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
			TB.Open("Select * from empresa", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			If TB.RecordCount > 0 Then
				TB.MoveFirst()
				vID_EMPRESA = TB.Fields("id_empresa").Value
				vRazao_Social_Emitente = TB.Fields("razao_social").Value
			End If
		Catch ex As Exception
			MessageBox.Show(ex.Message)
			' End stops the whole application, not just this form, so nothing after a failed query
			' ever runs.
			MsgBox("Banco de dados não encontrado. Verifique sua conexão de rede.", MsgBoxStyle.Critical, "Acesso à rede.")
			End
		End Try


	End Sub

    Private Sub bt_sair_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_sair.Click
		Close()
	End Sub
	Private Sub bt_ok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_ok.Click
		If Not txt_usuario.Text = "" Then
			If Not txt_senha.Text = "" Then
				' The connection is rebuilt on each OK click, so picking a different server and
				' retrying works without restarting.
				Call Carregar_Dados_Conexao()
				vSenha_Geral = "MASTER"
				vUsuario = txt_usuario.Text

				vUsuarioSMS = "sms@servico-sms.example"
				vSenhaSMS = "SENHA_SMS"
				vTelefoneSMS = "550000000000"
				vVersao = Lbl_Versao.Text
				' vServidor is set only for a local server. For any other choice it keeps its
				' earlier value.
				If cmb_empresa.Text = "localhost" Then
					vServidor = cmb_empresa.Text
				End If

				Dim cmdUsuario As New ADODB.Command
				cmdUsuario.ActiveConnection = Conexao
				cmdUsuario.CommandText = "Select * from usuario where id_usuario = ?"
				' The user ID comes in upper case, because txt_usuario_LostFocus changes it before
				' the button is clicked.
				Adicionar_Parametro_Texto(cmdUsuario, vUsuario)

				TB = New ADODB.Recordset
				TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
				TB.Open(cmdUsuario, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

				If TB.RecordCount > 0 Then
					TB.MoveFirst()
					' From here to the end of the method, any runtime error is skipped, including
					' reads of missing or null fields. If reading atend_venda fails, vAtend_Venda
					' stays empty and becomes "Unico".
					On Error Resume Next
					vAtend_Venda = ""
					If Not TB.Fields("nome").Value = "" Then
						vNome_Usuario = TB.Fields("nome").Value
					End If
					vCargo_Funcionario = TB.Fields("cargo_ocupacao").Value

					vId_Empresa_Menu = TB.Fields("id_empresa_acesso").Value
					vRazao_Empresa_Menu = TB.Fields("nome_empresa_acesso").Value
					vAtend_Venda = TB.Fields("atend_venda").Value
					vTipo_Agenda = TB.Fields("carregar_gerenciamento").Value
					If vAtend_Venda = "" Then
						vAtend_Venda = "Unico"
					End If
					' Senha_Confere gets the stored value with & "" appended, so a null password
					' column becomes an empty string instead of raising an error.
					If Senha_Confere(txt_senha.Text, CStr(TB.Fields("senha").Value & "")) Then
						'Senha gravada em texto, antes da cifra: passa a ser gravada cifrada
						If CStr(TB.Fields("senha").Value & "") = txt_senha.Text Then
							Dim cmdSenha As New ADODB.Command
							cmdSenha.ActiveConnection = Conexao
							cmdSenha.CommandText = "update usuario set senha = ? where id_usuario = ?"
							Adicionar_Parametro_Texto(cmdSenha, Senha_Cifrada(txt_senha.Text))
							Adicionar_Parametro_Texto(cmdSenha, vUsuario)
							' The parameters are positional: the new password fills the first ?
							' and the user ID fills the second, so the order of the two Append
							' calls matters.
							cmdSenha.Execute()
						End If
						' Only the exact text "Sim" grants access. Any other value, including
						' null, ends the application.
						If TB.Fields("acesso_sistema").Value & "" = "Sim" Then
							' The schema is brought up to date before the menu opens, so the
							' menu's forms can rely on the added tables and columns.
							Call Atualizar_Tabelas()
							' The login form is hidden rather than closed, so it stays alive while
							' the menu runs.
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
				' Closes whichever recordset the user lookup opened, whether or not the login
				' succeeded.
				TB.Close()

			Else
				MsgBox("Informe a senha.", MsgBoxStyle.Information, "Informação.")
				txt_senha.Focus()
			End If
		Else
			MsgBox("Informe o usuário.", MsgBoxStyle.Information, "Informação.")
			txt_usuario.Focus()
		End If

	End Sub

	Private Sub Adicionar_Parametro_Texto(ByVal cmd As ADODB.Command, ByVal valor As String)
		' Appends one positional input parameter for the next ? in the command text. The size is
		' the string length, but never less than 1. For example, "ADMIN" gets size 5 and an empty
		' string gets size 1, so an empty value still makes a valid varchar parameter.
		cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
	End Sub

	Private Sub cmb_empresa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb_empresa.LostFocus
		vAcesso_A_empresa = cmb_empresa.Text
	End Sub

	Private Sub txt_usuario_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt_usuario.LostFocus
		' User IDs are always stored and searched in upper case.
		txt_usuario.Text = txt_usuario.Text.ToUpper
	End Sub

	Private Sub Label8_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		' If the program is missing, the error is ignored and nothing happens.
		On Error Resume Next
		Shell("c:\Winnet\acesso.exe", AppWinStyle.MaximizedFocus)
	End Sub
	Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
		' Opens the download address with the system's default handler for it.
		System.Diagnostics.Process.Start("www.fornecedor.example/downloads/estruturar.exe")
	End Sub

    ''' <summary>
    ''' Applies schema additions in place each time someone logs in. The tables are created with "if
    ''' not exists". Each new column is added and then its nulls are filled with a default.
    ''' </summary>
    Sub Atualizar_Tabelas()
        ' Every "alter table ... add" fails once the column already exists. Resume Next skips that
        ' error, and the fill-in update that follows still runs, so the whole sequence can be
        ' repeated safely.
        On Error Resume Next
        Conexao.Execute("create table if not exists simulador_financiamento (id_simulacao int not null primary key auto_increment, id_atendimento varchar(6), data_simulacao date, valor_promob double(8,2),valor_financiar double(8,2),valor_entrada double(8,2),valor_total double(8,2),valor_parcela double(8,2),forma_pagamento varchar(30),qtde_parcela varchar(2),prazo_primeira varchar(2))")
        Conexao.Execute("create table if not exists imagens_projeto (id_imagem int not null primary key auto_increment,id_venda varchar(9),nome_cliente varchar(50),imagem varchar(250),status varchar(1),id_usuario varchar(20),data date,observacao varchar(200))")
		Conexao.Execute("create table if not exists arquiteto_acompanha (id_interno int not null primary key auto_increment, id_arquiteto varchar(6), data_contato date,observacao varchar(250))")
		Conexao.Execute("alter table atendimento add idvenda_indicador varchar(9)")
		Conexao.Execute("update atendimento set idvenda_indicador = '' where(idvenda_indicador is null)")
        Conexao.Execute("alter table venda_a add emitir_boleto varchar(3)")
        Conexao.Execute("update venda_a set emitir_boleto = 'Nao' where (emitir_boleto is null)")
        Conexao.Execute("alter table venda_a add boleto_emitido varchar(3)")
        Conexao.Execute("update venda_a set boleto_emitido = 'Nao' where (boleto_emitido is null)")
        Conexao.Execute("alter table venda_a add cidade varchar(50)")
        Conexao.Execute("update venda_a set cidade = 'Nao' where (cidade is null)")
        Conexao.Execute("alter table venda_a add cep varchar(8)")
        Conexao.Execute("update venda_a set cep = 'Nao' where (cep is null)")
        Conexao.Execute("alter table venda_a add data_nascimento varchar(20)")
        Conexao.Execute("update venda_a set data_nascimento = 'Nao' where (data_nascimento is null)")
        Conexao.Execute("alter table ct_rec add emitir_boleto varchar(3)")
        Conexao.Execute("update ct_rec set emitir_boleto = 'Nao' where (emitir_boleto is null)")
		Conexao.Execute("alter table venda_a add nome_do_computador varchar(50)")
		Conexao.Execute("update venda_a set nome_do_computador = '' where (nome_do_computador is null)")
        Conexao.Execute("alter table empresa add agenda_vendas varchar(10)")
		Conexao.Execute("update empresa set agenda_vendas = 'Individual' where (agenda_vendas is null)")
		Conexao.Execute("alter table venda_b add tipo_madeira varchar(10)")
		Conexao.Execute("update venda_b set tipo_madeira = '' where (tipo_madeira is null)")
		Conexao.Execute("alter table forma_pagamento add taxa_mensal double(8,2)")
		Conexao.Execute("update forma_pagamento set taxa_mensal = '0' where (taxa_mensal is null)")
        Conexao.Execute("alter table empresa add taxa_promob_30 double(8,2)")
        Conexao.Execute("update empresa set taxa_promob_30 = '0' where (taxa_promob_30 is null)")
        Conexao.Execute("alter table empresa add taxa_promob_60 double(8,2)")
        Conexao.Execute("update empresa set taxa_promob_60 = '0' where (taxa_promob_60 is null)")
        Conexao.Execute("alter table empresa add taxa_promob_90 double(8,2)")
        Conexao.Execute("update empresa set taxa_promob_90 = '0' where (taxa_promob_90 is null)")
		Conexao.Execute("alter table venda_b add data_valor_revisado date")
		Conexao.Execute("alter table venda_b add usuario_valor_revisado varchar(15)")
        Conexao.Execute("update venda_b set usuario_valor_revisado = '' where (usuario_valor_revisado is null)")
		Conexao.Execute("alter table venda_b add valor_deflacionado_montagem double(8,2)")
        ' Existing rows get the new montagem value copied from valor_deflacionado in the same row.
        Conexao.Execute("update venda_b set valor_deflacionado_montagem = valor_deflacionado where (valor_deflacionado_montagem is null)")
        Conexao.Execute("update ordem_servico set mercadoria_entregue = 'N' where (mercadoria_entregue is null)")

    End Sub
    Private Sub Lbl_Versao_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Lbl_Versao.Click
        ' A maintenance action behind a click on the version label. It copies cidade, cep and
        ' data_nascimento from each cliente row into every venda_a row with the same id_cliente.
        ' These venda_a columns come from Atualizar_Tabelas.
        Call Carregar_Dados_Conexao()
        TB = New ADODB.Recordset
        TB.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        TB.Open("Select * from cliente", Conexao, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If TB.RecordCount > 0 Then
            TB.MoveFirst()

            Dim cmdCliente As ADODB.Command
            Do Until TB.EOF = True
                sql = "update venda_a set cidade = ?, cep = ?, data_nascimento = ? where id_cliente = ?"
                cmdCliente = New ADODB.Command
                cmdCliente.ActiveConnection = Conexao
                cmdCliente.CommandText = sql
                ' Null client fields are sent as empty strings, because & "" is appended before
                ' CStr.
                Adicionar_Parametro_Texto(cmdCliente, CStr(TB.Fields("cidade").Value & ""))
                Adicionar_Parametro_Texto(cmdCliente, CStr(TB.Fields("cep").Value & ""))
                Adicionar_Parametro_Texto(cmdCliente, CStr(TB.Fields("data_nascimento").Value & ""))
                Adicionar_Parametro_Texto(cmdCliente, CStr(TB.Fields("id_cliente").Value & ""))
                cmdCliente.Execute()
                TB.MoveNext()
            Loop
        End If
    End Sub
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

	End Sub

	Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

	End Sub

	Private Sub Panel1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

	End Sub
End Class
