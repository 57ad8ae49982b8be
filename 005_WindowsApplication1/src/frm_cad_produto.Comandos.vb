''' <summary>The two command helpers that the product form's 004 pieces call; the rest of those pieces is built from 004.</summary>
Partial Public Class frm_cad_produto


    ''' <summary>
    ''' Binds the value to the single ? in sql as a varchar of up to 255 characters, so sql must
    ''' hold exactly one placeholder. Callers set CursorLocation to adUseClient first, since they
    ''' rely on RecordCount.
    ''' </summary>
    Private Sub Abrir_Consulta(ByVal RS As ADODB.Recordset, ByVal sql As String, ByVal valor As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conexao
        cmd.CommandText = sql
        cmd.Parameters.Append(cmd.CreateParameter("valor", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, 255, valor))
        RS.Open(cmd, System.Type.Missing, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub

    ''' <summary>
    ''' The single "?" in the SQL is bound by position to this one parameter, so the text typed by
    ''' the user is never joined into the statement.
    ''' </summary>
    Private Function Criar_Comando(ByVal sql As String, ByVal valor As String) As ADODB.Command

        'Monta o comando com o valor como parametro
        Dim comando As New ADODB.Command
        comando.ActiveConnection = Conexao
        comando.CommandText = sql
        ' A variable-length parameter needs a size of at least 1, so an empty value still gets
        ' size 1.
        comando.Parameters.Append(comando.CreateParameter("valor", ADODB.DataTypeEnum.adVarChar, _
                ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(valor)), valor))
        Return comando

    End Function

End Class
