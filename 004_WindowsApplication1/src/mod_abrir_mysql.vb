' Conexao_Mysql opens the shared ADODB connection to a MySQL server from the settings a caller has
' put in MyConex. It reports the outcome through its Boolean result, MyConex.bConex and
' MyConex.MensConex, and copies the connection string into vCaminho_CR for other code.
Imports ADODB

Module mod_abrir_mysql
    ''' <summary>
    ''' Callers set Driver, Host, Porta, Banco, User and Senha before calling Conexao_Mysql, which
    ''' then writes STRCom, bConex and MensConex.
    ''' </summary>
    Public Structure TpConex
        Dim Driver As String
        Dim Name As String
        Dim Host As String
        Dim User As String
        Dim Senha As String
        Dim Porta As String
        Dim Banco As String
        Dim bConex As Boolean
        Dim TPBanco As Short
        Dim MensConex As String
        Dim STRCom As String
    End Structure

    Public MyConex As TpConex
    Public Conexao As ADODB.Connection

    Public Function Conexao_Mysql() As Boolean

        ' Any error while building or opening jumps to Passo1, so a failure returns False with
        ' bConex False instead of raising.
        On Error GoTo Passo1

        With MyConex
            .STRCom = "DRIVER= " & MyConex.Driver & _
                     ";SERVER=" & MyConex.Host & _
                     ";PORT=" & MyConex.Porta & _
                     ";DATABASE=" & MyConex.Banco & _
                     ";UID=" & MyConex.User & _
                     ";PWD=" & MyConex.Senha & _
                     "; OPTION=35"

            vCaminho_CR = "DRIVER= " & MyConex.Driver & _
                          ";SERVER=" & MyConex.Host & _
                          ";PORT=" & MyConex.Porta & _
                          ";DATABASE=" & MyConex.Banco & _
                          ";UID=" & MyConex.User & _
                          ";PWD=" & MyConex.Senha & _
                          "; OPTION=35"

            ' The password segment is swapped for *** before printing, which works because the
            ' search text is exactly the ";PWD=" & Senha built above.
            Diagnostics.Debug.Print(Replace(.STRCom, ";PWD=" & .Senha, ";PWD=***"))

            ' Each call replaces Conexao with a new Connection object.
            Conexao = New Connection
            With Conexao
                .ConnectionString = MyConex.STRCom
                .Open(MyConex.STRCom)
            End With
            Diagnostics.Debug.Print(Replace(.STRCom, ";PWD=" & .Senha, ";PWD=***"))
            ' Success is judged from State after Open; an Open that raises never reaches this test
            ' and goes to Passo1.
            If Conexao.State = ObjectStateEnum.adStateOpen Then
                .bConex = True
                Conexao_Mysql = True
                .MensConex = "Conectado com Sucesso ao Server: MySQL " & _
                              " Banco :" & .Banco & _
                              "  No HOST : " & .Host
            Else
                .bConex = False
                Conexao_Mysql = False
                .MensConex = "Falha Conectar ao Server: MySQL " & _
                              " Banco :" & .Banco & _
                              "  No HOST : " & .Host
            End If
        End With
        Exit Function
Passo1:
        With MyConex
            .bConex = False
            Conexao_Mysql = False
            .MensConex = "Falha Conectar ao Server: MySQL " & _
                          " Banco :" & .Banco & _
                          "  No HOST : " & .Host
        End With
        Exit Function

    End Function
End Module
