' Builds an ODBC connection string from the shared MyConex settings, opens a module-level ADODB
' connection with it, and records the outcome back into MyConex. Callers must fill MyConex's
' driver, host, port, database, user and password before calling Conexao_Mysql, then read bConex
' and MensConex to learn the result.
Imports System.Data.SqlClient
Imports ADODB
Imports System.Data.Odbc


Module mod_abrir_mysql
    Structure TpConex
        Dim Driver As String
        Dim Name As String
        Dim Host As String
        Dim User As String
        Dim Senha As String
        Dim Porta As String
        Dim Banco As String
        Dim bConex As Boolean
        Dim TPBanco As Int16 '1 mysql ==== 2 SQL SERVER
        Dim MensConex As String
        Dim STRCom As String


    End Structure

    Public MyConex As TpConex

    Public Conexao As Connection

    Public Function Conexao_Mysql() As Boolean
        ' Any runtime error, such as Open failing, jumps to Aqui, so the function returns False
        ' instead of raising.
        On Error GoTo Aqui
        ' Cleared first so it stays empty if building the string fails.
        mod_declara_variavel.vCaminho_CR = ""
        MyConex.STRCom = "DRIVER= " & MyConex.Driver & ";SERVER=" & MyConex.Host & ";PORT=" & MyConex.Porta & ";DATABASE=" & MyConex.Banco & ";UID=" & MyConex.User & ";PWD=" & MyConex.Senha & "; OPTION=35"

        mod_declara_variavel.vCaminho_CR = "DRIVER= " & MyConex.Driver & ";SERVER=" & MyConex.Host & ";PORT=" & MyConex.Porta & ";DATABASE=" & MyConex.Banco & ";UID=" & MyConex.User & ";PWD=" & MyConex.Senha & "; OPTION=35"

        ' The password is followed by "; OPTION=35", so the pattern ";PWD=<password>;" matches and
        ' prints as ";PWD=***;".
        Debug.Print(Replace(MyConex.STRCom, ";PWD=" & MyConex.Senha & ";", ";PWD=***;"))
        Conexao = New ADODB.Connection
        With Conexao
            .ConnectionString = MyConex.STRCom
            .Open(MyConex.STRCom)
            Debug.Print(Replace(MyConex.STRCom, ";PWD=" & MyConex.Senha & ";", ";PWD=***;"))
        End With

        ' Success is judged by the connection's state after Open, not by Open returning.
        If Conexao.State = ObjectStateEnum.adStateOpen Then
            MyConex.bConex = True
            Conexao_Mysql = True
            MyConex.MensConex = "Conectado com Sucesso ao Server: MySQL  Banco :" & MyConex.Banco & "  No HOST : " & MyConex.Host
        Else
            MyConex.bConex = False
            Conexao_Mysql = False
            MyConex.MensConex = "Falha Conectar ao Server: MySQL  Banco :" & MyConex.Banco & "  No HOST : " & MyConex.Host
        End If

        Exit Function

Aqui:
        MyConex.bConex = False
        Conexao_Mysql = False
        MyConex.MensConex = "Falha Conectar ao Server: MySQL  Banco :" & MyConex.Banco & "  No HOST : " & MyConex.Host
        Exit Function
    End Function

End Module
