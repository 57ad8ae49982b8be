' Writes the closing records of block 1 and the opening record of block 9 of a pipe-delimited
' file, one line per call. Each method builds its line in the shared Texto field, passes it to
' GravaArquivo with the shared Arquivo target, and raises a per-record counter. Registro_1990 sums
' the block-1 counters kept by this class, so it must run after every other block-1 record is
' written. On any exception a message box is shown and the method returns False, because the Catch
' returns nothing.
Partial Public Class Alsalia_SPED_FI
    Inherits Alsalia_Funcao
    Implements SPED_FI

#Region "Declaração dos Métodos"
#Region "Registro 1809"

    Public Function Registro_1809(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_FI.Registro_1809
        Try
            ' Fields are joined in order, each followed by a pipe, so an empty optional argument
            ' still keeps its slot; with no arguments the line is "|1809|||".
            Texto = "|" & "1809" & "|"
            Texto = Texto & NUM_PROC & "|"
            Texto = Texto & IND_PROC & "|"
            GravaArquivo(Arquivo, Texto)
            ' The counter rises only after the write returns, so a line whose write throws is left
            ' out of the 1990 total.
            Conta1809 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 1809: " & Err.Number & " - " & Err.Description, vbCritical + vbOKOnly, "TalroLio")
        End Try
    End Function
#End Region

#Region "Registro 1900"

    Public Function Registro_1900(Optional ByVal CNPJ As String = "", Optional ByVal COD_MOD As String = "",
                                  Optional ByVal SER As String = "", Optional ByVal SUB_SER As String = "",
                                  Optional ByVal COD_SIT As String = "", Optional ByVal VL_TOT_REC As String = "",
                                  Optional ByVal QUANT_DOC As String = "", Optional ByVal CstPIS As String = "",
                                  Optional ByVal CstCOFINS As String = "", Optional ByVal CFOP As String = "",
                                  Optional ByVal INF_COMPL As String = "", Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_FI.Registro_1900
        Try
            Texto = "|" & "1900" & "|"
            Texto = Texto & CNPJ & "|"
            Texto = Texto & COD_MOD & "|"
            Texto = Texto & SER & "|"
            Texto = Texto & SUB_SER & "|"
            Texto = Texto & COD_SIT & "|"
            ' CDbl throws on the empty default, so VL_TOT_REC must be given or the Catch runs and
            ' no line is written; under a culture that uses a period as decimal separator, "12.5"
            ' becomes "12.50".
            Texto = Texto & Format(CDbl(VL_TOT_REC), "0.00") & "|"
            Texto = Texto & QUANT_DOC & "|"
            Texto = Texto & CstPIS & "|"
            Texto = Texto & CstCOFINS & "|"
            Texto = Texto & CFOP & "|"
            Texto = Texto & INF_COMPL & "|"
            Texto = Texto & COD_CTA & "|"
            GravaArquivo(Arquivo, Texto)
            Conta1900 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 1900: " & Err.Number & " - " & Err.Description, vbCritical + vbOKOnly, "TalroLio")
        End Try
    End Function
#End Region


#Region "Registro 1990"

    Public Function Registro_1990() As Boolean Implements SPED_FI.Registro_1990
        Try

            Texto = "|" & "1990" & "|"
            ' This counter is raised before the sum so that the 1990 line counts itself.
            Conta1990 += 1
            ' Because + binds tighter than &, the counters are added first; with one 1001 line,
            ' two 1900 lines and this 1990 line, the result is "|1990|4|".
            Texto = Texto & Conta1001 + Conta1010 + Conta1020 + Conta1100 + Conta1101 + Conta1102 + Conta1200 + Conta1210 + Conta1220 + Conta1300 + Conta1500 + Conta1501 + Conta1502 + Conta1600 + Conta1610 + Conta1620 + Conta1700 + Conta1800 + Conta1809 + Conta1900 + Conta1990 & "|"

            GravaArquivo(Arquivo, Texto)
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 1990: " & Err.Number & " - " & Err.Description, vbCritical + vbOKOnly, "TalroLio")
        End Try
    End Function
#End Region

#Region "Registro 9001"
    'Indicador de Movimento:
    '0 – Bloco com dados informados;
    '1 – Bloco sem dados informados.

    Public Function Registro_9001(Optional ByVal Movimento As String = "0") As Boolean Implements SPED_FI.Registro_9001
        Try

            Texto = "|" & "9001" & "|"
            ' Movimento is written exactly as passed, with no check that it is 0 or 1.
            Texto = Texto & Movimento & "|"
            ' Unlike 1809 and 1900, this counter rises before the write, and it is not part of the
            ' block-1 sum in Registro_1990.
            Conta9001 += 1
            GravaArquivo(Arquivo, Texto)
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro 9001: " & Err.Number & " - " & Err.Description, vbCritical + vbOKOnly, "TalroLio")
        End Try
    End Function
#End Region

#End Region
End Class
