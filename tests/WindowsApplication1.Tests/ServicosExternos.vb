''' <summary>Backup and restore, SMS, e-mail and image upload, against MariaDB and the servers of stubs/servidores.</summary>
Public Class ServicosExternos
    Inherits Tela

    ''' <summary>
    ''' Root folder where the stub servers write their output: sms.txt, mail/new and ftp.
    ''' </summary>
    Private ReadOnly Pasta As String = If(Environment.GetEnvironmentVariable("SERVIDORES"), "/tmp/servidores")

    ''' <summary>The due-notice titles and their clients go before the screens close (which fails on a message left unanswered), so that no "SXC" code stands as the highest client code.</summary>
    Public Overrides Sub Dispose()
        Conexao.Execute("delete from ct_rec where id_cliente in ('SXC1', 'SXC2')")
        Conexao.Execute("delete from cliente where id_cliente in ('SXC1', 'SXC2')")
        MyBase.Dispose()
    End Sub

    <Fact>
    Public Sub Backup_Grava_O_Banco_E_Restauracao_O_Devolve()
        Conexao.Execute("delete from empresa where id_empresa = '98'")
        Conexao.Execute("insert into empresa (id_empresa, razao_social) values ('98', 'ANTES DO BACKUP')")
        ' A temp file whose name contains a space. File.Delete does not throw when the file is
        ' absent.
        Dim arquivo As String = IO.Path.Combine(IO.Path.GetTempPath, "backup commerce.sql")
        IO.File.Delete(arquivo)
        Dim f As New frm_cad_backup
        f.Show()
        ' The same path is handed to the file dialogs of both the backup and the restore.
        Using d As New Dialogos With {.Arquivo = arquivo}
            f.bt_backup.PerformClick()
            Assert.Contains("'ANTES DO BACKUP'", IO.File.ReadAllText(arquivo))
            ' The row changes after the backup, so only a successful restore can bring the old
            ' name back.
            Conexao.Execute("update empresa set razao_social = 'DEPOIS' where id_empresa = '98'")
            f.bt_restore.PerformClick()
        End Using
        f.Close()
        TB = New ADODB.Recordset
        TB.Open("select razao_social from empresa where id_empresa = '98'", Conexao, 2, 3)
        Assert.Equal("ANTES DO BACKUP", TB.Fields("razao_social").Value)
    End Sub

    <Fact>
    Public Sub Sms_Do_Fechamento_Chega_Ao_Servico()
        vUsuarioSMS = "sms@teste.example"
        vSenhaSMS = "senha"
        vTelefoneSMS = "551100000000"
        Dim f As New frm_cad_empresa
        Using d As New Dialogos
            f.Show()
            f.TabControl1.SelectedTab = f.TabPage4
            f.txt_identificacao_origem_sms.Text = "LOJA TESTE"
            f.txt_quantidade_sms.Text = "7"
            f.bt_enviar_quantidade_sms.PerformClick()
        End Using
        f.Close()
        Dim linhas() As String = IO.File.ReadAllLines(IO.Path.Combine(Pasta, "sms.txt"))
        ' The stub appends one line per SMS. The newest line must end with tab, phone, tab, and
        ' the text built from the origin and the quantity 7.
        Assert.EndsWith(vbTab & "551100000000" & vbTab & "Cliente LOJA TESTE emitiu 7 SMS.", linhas(linhas.Length - 1))
    End Sub

    ''' <summary>The due-notice screen searched for 10/01/2030, with titles "SX" and a number (1234,50, client SXC1) and "SY" and the number (10,00, client SXC2 with the e-mail given); returns the number.</summary>
    Private Shared Function Titulos_A_Vencer(f As frm_pesq_tit_agenda, email2 As String) As String
        ' Eight digits taken from the clock make fresh title codes, so mail from earlier runs
        ' cannot match these contracts.
        Dim n As String = (Now.Ticks Mod 100000000).ToString("00000000")
        Conexao.Execute("delete from cliente where id_cliente in ('SXC1', 'SXC2')")
        Conexao.Execute("delete from ct_rec where id_cliente in ('SXC1', 'SXC2')")
        ' email2 becomes SXC2's e-mail, which lets each test choose whether the second client has
        ' an address.
        Conexao.Execute("insert into cliente (id_cliente, razao_social, e_mail) values ('SXC1', 'CLIENTE UM', 'cliente@teste.example'), ('SXC2', 'CLIENTE DOIS', '" & email2 & "')")
        Conexao.Execute("insert into ct_rec (id_titulo, id_parcela, id_cliente, razao_social, valor_principal, data_vencimento) values ('SX" & n & "', '001', 'SXC1', 'CLIENTE UM', 1234.5, '2030-01-10'), ('SY" & n & "', '001', 'SXC2', 'CLIENTE DOIS', 10, '2030-01-10')")
        f.Show()
        f.dt_data_vencimento.Value = #1/10/2030#
        f.bt_pesquisar.PerformClick()
        Return n
    End Function

    ''' <summary>The grid row that shows a title.</summary>
    Private Shared Function Linha(f As frm_pesq_tit_agenda, titulo As String) As Integer
        ' Column 1 holds the title code. First throws if no row shows it.
        Return f.dbg_pesquisa.Rows.Cast(Of Windows.Forms.DataGridViewRow).First(Function(r) CStr(r.Cells(1).Value) = titulo).Index
    End Function

    ''' <summary>The text of the mail that the SMTP server received for a contract.</summary>
    Private Function Email(contrato As String) As String
        ' Scans the stub's mail/new folder for a message naming the contract. Nothing is returned
        ' when none matches, which tests use to prove no mail was sent.
        Dim a As String = Array.Find(IO.Directory.GetFiles(IO.Path.Combine(Pasta, "mail", "new")), Function(x) IO.File.ReadAllText(x).Contains("Contrato " & contrato))
        Return If(a Is Nothing, Nothing, IO.File.ReadAllText(a))
    End Function

    <Fact>
    Public Sub Email_De_Vencimento_Chega_Ao_Servidor()
        Dim f As New frm_pesq_tit_agenda
        Dim n As String = Titulos_A_Vencer(f, "")
        Cadastros.Escolher(f.dbg_pesquisa, "SX" & n, "CellContentClick")
        f.Button1.PerformClick()
        f.Close()
        Dim texto As String = Email("SX" & n)
        Assert.Contains("X-RcptTo: cliente@teste.example", texto)
        Assert.Contains("Valor 1234,50", texto)
    End Sub

    <Fact>
    Public Sub Email_Vai_Ao_Titulo_Escolhido_Pelo_Teclado()
        Dim f As New frm_pesq_tit_agenda
        Dim n As String = Titulos_A_Vencer(f, "dois@teste.example")
        Cadastros.Escolher(f.dbg_pesquisa, "SX" & n, "CellContentClick")
        ' SX is chosen by click, then the current cell moves to the SY row. The mail must go to
        ' the current row's title, not the clicked one.
        f.dbg_pesquisa.CurrentCell = f.dbg_pesquisa(0, Linha(f, "SY" & n))
        f.Button1.PerformClick()
        f.Close()
        Assert.Null(Email("SX" & n))
        Dim texto As String = Email("SY" & n)
        Assert.Contains("X-RcptTo: dois@teste.example", texto)
        Assert.Contains("Valor 10,00", texto)
    End Sub

    <Fact>
    Public Sub Email_A_Cliente_Sem_Endereco_Avisa()
        Dim f As New frm_pesq_tit_agenda
        Dim n As String = Titulos_A_Vencer(f, "")
        ' Only the current cell is set, on SY, whose client got no address here.
        f.dbg_pesquisa.CurrentCell = f.dbg_pesquisa(0, Linha(f, "SY" & n))
        Using d As New Dialogos
            f.Button1.PerformClick()
            Assert.Equal({"Escolha um título de cliente com e-mail."}, d.Textos)
        End Using
        f.Close()
        Assert.Null(Email("SY" & n))
    End Sub

    <Fact>
    Public Sub Imagem_Do_Projeto_Chega_Ao_Ftp()
        vUsuario = "TESTE"
        ' Nine clock digits give a fresh sale code, which also names the FTP folder.
        Dim venda As String = (Now.Ticks Mod 1000000000).ToString("000000000")
        Conexao.Execute("insert into venda_a (id_venda, razao_social) values ('" & venda & "', 'CLIENTE DA IMAGEM')")
        Dim imagem As String = IO.Path.Combine(IO.Path.GetTempPath, "planta.png")
        Using b As New Drawing.Bitmap(2, 2)
            b.Save(imagem)
        End Using
        Dim f As New frm_cad_subir_imagens
        Using d As New Dialogos With {.Arquivo = imagem}
            f.Show()
            ' Focus moves off txt_id_venda after typing, so any handling tied to leaving the sale
            ' field runs before Procurar.
            f.txt_id_venda.Focus()
            f.txt_id_venda.Text = venda
            f.txt_observacao.Focus()
            f.bt_procurar.PerformClick()
            f.txt_observacao.Text = "medidas"
            f.bt_entrega.PerformClick()
        End Using
        f.Close()
        ' The uploaded file must match the local image byte for byte, under projetos and the sale
        ' code.
        Assert.Equal(IO.File.ReadAllBytes(imagem), IO.File.ReadAllBytes(IO.Path.Combine(Pasta, "ftp", "projetos", venda, "planta.png")))
        TB = New ADODB.Recordset
        TB.Open("select status, observacao from imagens_projeto where id_venda = '" & venda & "'", Conexao, 2, 3)
        ' After bt_entrega, the image row's status must be e.
        Assert.Equal("e", TB.Fields("status").Value)
    End Sub
End Class
