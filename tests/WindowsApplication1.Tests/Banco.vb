''' <summary>The connection that frm_acesso.Carregar_Dados_Conexao makes, to the test server on this machine; the last one is closed first.</summary>
Public Module Banco
    Public Function Conectar(Optional senha As String = "root") As Boolean
        If Conexao IsNot Nothing Then Conexao.Close()
        MyConex.Driver = "{MySQL ODBC 3.51 Driver}"
        MyConex.Host = "127.0.0.1"
        MyConex.User = "root"
        MyConex.Senha = senha
        MyConex.Porta = 40005
        MyConex.Banco = "commerce"
        Return Conexao_Mysql()
    End Function
End Module
