' Writes three record types as pipe-delimited lines: 1900 and 1990 in block 1, and 9001 in block
' 9. Each function builds its line in the shared Texto field, appends it to Arquivo through
' GravaArquivo, and then raises that record's counter. Registro_1990 sums the block-1 counters, so
' it must run after every other block-1 record is written. On any exception a message box is shown
' and the function returns the default False.
Partial Public Class Alsalia_SPED_PC : Inherits Alsalia_Funcao : Implements SPED_PC

#Region "Blocos A"


#End Region

#Region "Blocos E"


#End Region

#Region "Blocos I"


#End Region

#Region "Blocos K"


#End Region

#Region "Blocos 1"

#Region "Registro 1900"

    Public Function Registro_1900(Optional ByVal CNPJ As String = "", Optional ByVal COD_MOD As String = "", _
                              Optional ByVal SER As String = "", Optional ByVal SUB_SER As String = "", _
                              Optional ByVal COD_SIT As String = "", Optional ByVal VL_TOT_REC As String = "", _
                              Optional ByVal QUANT_DOC As String = "", Optional ByVal CstPIS As String = "", _
                              Optional ByVal CstCOFINS As String = "", Optional ByVal CFOP As String = "", _
                              Optional ByVal INF_COMPL As String = "", Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_PC.Registro_1900

        Try


            Texto = "|1900|"
            ' Mid$ keeps at most the first 14 characters of what LpNumero returns, so a
            ' 15-character value loses its last character.
            Texto = Texto & (Mid$(LpNumero(CNPJ), 1, 14)) & "|"
            Texto = Texto & (COD_MOD) & "|"
            Texto = Texto & (SER) & "|"
            Texto = Texto & (SUB_SER) & "|"
            Texto = Texto & (COD_SIT) & "|"
            ' When VL_TOT_REC is left at its empty default, CDbl throws, so no line is written and
            ' False is returned. "1234.5" gives "1234.50", with the decimal separator taken from
            ' the current culture.
            Texto = Texto & Format(CDbl(VL_TOT_REC), "0.00") & "|"
            Texto = Texto & (QUANT_DOC) & "|"
            Texto = Texto & (CstPIS) & "|"
            Texto = Texto & (CstCOFINS) & "|"
            Texto = Texto & (CFOP) & "|"
            Texto = Texto & (INF_COMPL) & "|"
            Texto = Texto & (COD_CTA) & "|"

            GravaArquivo(Arquivo, Texto)

            ' Counted only after the write succeeds, so the 1990 total matches the lines actually
            ' written.
            Conta1900 = Conta1900 + 1
            Return True

        Catch eErro As Exception
            MsgBox("Erro no sistema Função Registro 1900: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

#End Region


#Region "Registro 1990"

    Public Function Registro_1990() As Boolean Implements SPED_PC.Registro_1990

        Try

            Texto = "|1990|"

            ' Raised before the sum so the 1990 line counts itself. One 1001 and one 1900 record
            ' give a total of 3.
            Conta1990 = Conta1990 + 1
            Texto = Texto & CStr(Conta1001 + Conta1010 + Conta1020 + Conta1100 + Conta1101 + Conta1102 + Conta1200 + Conta1210 + Conta1220 + Conta1300 + Conta1500 + Conta1501 + Conta1502 + Conta1600 + Conta1610 + Conta1620 + Conta1700 + Conta1800 + Conta1809 + Conta1900 + Conta1990) & "|"

            GravaArquivo(Arquivo, Texto)
            Return True

        Catch eErro As Exception
            MsgBox("Erro no sistema Função Registro 1990: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

#End Region

#End Region

#Region "Blocos 9"

#Region "Registro 9001"

    Public Function Registro_9001(Optional ByVal Movimento As String = "0") As Boolean Implements SPED_PC.Registro_9001

        Try
            Texto = "|9001|"
            Texto = Texto & (Movimento) & "|"

            GravaArquivo(Arquivo, Texto)
            Conta9001 = Conta9001 + 1
            Return True

        Catch eErro As Exception
            MsgBox("Erro no sistema Função Registro 9001: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

#End Region

#End Region

End Class
