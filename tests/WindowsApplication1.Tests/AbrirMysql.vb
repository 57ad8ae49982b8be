''' <summary>mod_abrir_mysql: the program's connection to MariaDB through the ADODB stand-in.</summary>
Public Class AbrirMysql
    Inherits Tela

    <Fact>
    Public Sub Conecta_E_Le_A_Empresa()
        Assert.True(Conectar())
        Assert.True(MyConex.bConex)
        Conexao.Execute("delete from empresa where id_empresa = '099'")
        Conexao.Execute("insert into empresa (id_empresa, razao_social) values ('099', 'EMPRESA DE TESTE')")
        TB = New ADODB.Recordset
        TB.Open("Select * from empresa where id_empresa = '099'", Conexao, 2, 3)
        Assert.Equal(1, TB.RecordCount)
        Assert.Equal("EMPRESA DE TESTE", TB.Fields("razao_social").Value)
        Conexao.Execute("delete from empresa where id_empresa = '099'")
    End Sub

    <Fact>
    Public Sub Senha_Errada_Da_A_Mensagem_De_Falha()
        Assert.False(Conectar("errada"))
        Assert.Equal("Falha Conectar ao Server: MySQL  Banco :commerce  No HOST : 127.0.0.1", MyConex.MensConex)
    End Sub
End Class
