''' <summary>mod_abrir_mysql: the program's connection to MariaDB through the ADODB stand-in.</summary>
Public Class AbrirMysql
    Private Sub Dados_Da_Conexao(senha As String)
        MyConex.Driver = "{MySQL ODBC 3.51 Driver}"
        MyConex.Host = "127.0.0.1"
        MyConex.User = "root"
        MyConex.Senha = senha
        MyConex.Porta = 40005
        MyConex.Banco = "commerce"
    End Sub

    <Fact>
    Public Sub Conecta_E_Le_A_Empresa()
        Dados_Da_Conexao("root")
        Assert.True(Conexao_Mysql())
        Assert.True(MyConex.bConex)
        Conexao.Execute("delete from empresa where id_empresa = 99")
        Conexao.Execute("insert into empresa (id_empresa, razao_social) values (99, 'EMPRESA DE TESTE')")
        TB = New ADODB.Recordset
        TB.Open("Select * from empresa where id_empresa = 99", Conexao, 2, 3)
        Assert.Equal(1, TB.RecordCount)
        Assert.Equal("EMPRESA DE TESTE", TB.Fields("razao_social").Value)
    End Sub

    <Fact>
    Public Sub Senha_Errada_Da_A_Mensagem_De_Falha()
        Dados_Da_Conexao("errada")
        Assert.False(Conexao_Mysql())
        Assert.Equal("Falha Conectar ao Server: MySQL  Banco :commerce  No HOST : 127.0.0.1", MyConex.MensConex)
    End Sub
End Class
