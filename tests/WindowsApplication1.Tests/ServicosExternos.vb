''' <summary>Backup and restore, SMS, e-mail and image upload, against MariaDB and the servers of stubs/servidores.</summary>
Public Class ServicosExternos
    Inherits Tela

    Private ReadOnly Pasta As String = If(Environment.GetEnvironmentVariable("SERVIDORES"), "/tmp/servidores")

    <Fact>
    Public Sub Backup_Grava_O_Banco_E_Restauracao_O_Devolve()
        Conexao.Execute("delete from empresa where id_empresa = '98'")
        Conexao.Execute("insert into empresa (id_empresa, razao_social) values ('98', 'ANTES DO BACKUP')")
        Dim arquivo As String = IO.Path.Combine(IO.Path.GetTempPath, "backup commerce.sql")
        IO.File.Delete(arquivo)
        Dim f As New frm_cad_backup
        f.Show()
        Using d As New Dialogos With {.Arquivo = arquivo}
            f.bt_backup.PerformClick()
            Assert.Contains("'ANTES DO BACKUP'", IO.File.ReadAllText(arquivo))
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
        Assert.EndsWith(vbTab & "551100000000" & vbTab & "Cliente LOJA TESTE emitiu 7 SMS.", linhas(linhas.Length - 1))
    End Sub

    <Fact>
    Public Sub Email_De_Vencimento_Chega_Ao_Servidor()
        Dim contrato As String = "CT" & Now.Ticks
        vPesquisa1 = "cliente@teste.example"
        vPesquisa2 = "10/01/2030"
        vPesquisa3 = "1234,5"
        vPesquisa4 = contrato
        Dim f As New frm_pesq_tit_agenda
        f.Show()
        f.Button1.PerformClick()
        f.Close()
        Dim email As String = Array.Find(IO.Directory.GetFiles(IO.Path.Combine(Pasta, "mail", "new")), Function(a) IO.File.ReadAllText(a).Contains(contrato))
        Dim texto As String = IO.File.ReadAllText(email)
        Assert.Contains("X-RcptTo: cliente@teste.example", texto)
        Assert.Contains("Contrato " & contrato, texto)
        Assert.Contains("Valor 1234,50", texto)
    End Sub

    <Fact>
    Public Sub Imagem_Do_Projeto_Chega_Ao_Ftp()
        vUsuario = "TESTE"
        Dim venda As String = (Now.Ticks Mod 1000000000).ToString("000000000")
        Conexao.Execute("insert into venda_a (id_venda, razao_social) values ('" & venda & "', 'CLIENTE DA IMAGEM')")
        Dim imagem As String = IO.Path.Combine(IO.Path.GetTempPath, "planta.png")
        Using b As New Drawing.Bitmap(2, 2)
            b.Save(imagem)
        End Using
        Dim f As New frm_cad_subir_imagens
        Using d As New Dialogos With {.Arquivo = imagem}
            f.Show()
            f.txt_id_venda.Focus()
            f.txt_id_venda.Text = venda
            f.txt_observacao.Focus()
            f.bt_procurar.PerformClick()
            f.txt_observacao.Text = "medidas"
            f.bt_entrega.PerformClick()
        End Using
        f.Close()
        Assert.Equal(IO.File.ReadAllBytes(imagem), IO.File.ReadAllBytes(IO.Path.Combine(Pasta, "ftp", "projetos", venda, "planta.png")))
        TB = New ADODB.Recordset
        TB.Open("select status, observacao from imagens_projeto where id_venda = '" & venda & "'", Conexao, 2, 3)
        Assert.Equal("e", TB.Fields("status").Value)
    End Sub
End Class
