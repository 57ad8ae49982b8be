' Writes the M700, M800 and M810 records and the M990 closing line as pipe-delimited text. Each
' method builds its line in the shared Texto field and appends it to Arquivo through GravaArquivo.
' Only after a successful write does it increment that record's counter, which the class's other
' Registro methods share. Registro_M990 sums those counters, so it must run after every other M
' record has been written.
Imports Microsoft.VisualBasic
Partial Public Class Alsalia_SPED_PC
    Inherits Alsalia_Funcao
    Implements SPED_PC

    ''' <summary>
    ''' Code fields are left-padded with zeros to two characters, so "1" becomes "01" and "123"
    ''' stays "123". Amounts go through CDbl and Format "0.00", so "1234.5" becomes "1234.50", with
    ''' the decimal separator taken from the current culture. An empty amount, which is the default,
    ''' makes CDbl throw, so the line is not written and the method returns False.
    ''' </summary>
    Public Function Registro_M700(Optional ByVal COD_CONT As String = "", Optional ByVal VL_CONT_APUR_DIFER As String = "", Optional ByVal NAT_CRED_DESC As String = "", Optional ByVal VL_CRED_DESC_DIFER As String = "", Optional ByVal VL_CONT_DIFER_ANT As String = "", Optional ByVal PER_APUR As String = "", Optional ByVal DT_RECEB As String = "") As Boolean Implements SPED_PC.Registro_M700
        Try
            Texto = "|M700|"
            Texto = Texto + COD_CONT.ToString.PadLeft(2, "0") + "|"
            Texto = Texto + Format(CDbl(VL_CONT_APUR_DIFER), "0.00") + "|"
            Texto = Texto + NAT_CRED_DESC.ToString.PadLeft(2, "0") + "|"
            Texto = Texto + Format(CDbl(VL_CRED_DESC_DIFER), "0.00") + "|"
            Texto = Texto + Format(CDbl(VL_CONT_DIFER_ANT), "0.00") + "|"
            Texto = Texto + DataSPED(PER_APUR, "MMyyyy") + "|"
            Texto = Texto + DataSPED(DT_RECEB, "ddMMyyyy") + "|"
            GravaArquivo(Arquivo, Texto)
            ' A line that failed is never counted, which keeps the M990 total in step with the
            ' lines actually written.
            ContaM700 = ContaM700 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M700: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A failure shows the message and then reaches End Function, so the method returns the default
    ''' False.
    ''' </summary>
    Public Function Registro_M800(Optional ByVal CstCOFINS As String = "", Optional ByVal VL_TOT_REC As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal DESC_COMPL As String = "") As Boolean Implements SPED_PC.Registro_M800
        Try
            Texto = "|M800|"
            Texto = Texto + CstCOFINS.ToString.PadLeft(2, "0") + "|"
            Texto = Texto + Format(CDbl(VL_TOT_REC), "0.00") + "|"
            Texto = Texto + COD_CTA + "|"
            Texto = Texto + DESC_COMPL + "|"
            GravaArquivo(Arquivo, Texto)
            ContaM800 = ContaM800 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M880: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Registro_M810(Optional ByVal NAT_REC As String = "", Optional ByVal VL_REC As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal DESC_COMPL As String = "") As Boolean Implements SPED_PC.Registro_M810
        Try
            Texto = "|M810|"
            ' Unlike the two-character codes in M700 and M800, NAT_REC is written exactly as
            ' passed, with no padding.
            Texto = Texto + NAT_REC + "|"
            Texto = Texto + Format(CDbl(VL_REC), "0.00") + "|"
            Texto = Texto + COD_CTA + "|"
            Texto = Texto + DESC_COMPL + "|"
            GravaArquivo(Arquivo, Texto)
            ContaM810 = ContaM810 + 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M810: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

    Public Function Registro_M990() As Boolean Implements SPED_PC.Registro_M990
        Try
            Texto = "|M990|"
            ' The counter is incremented before the sum, so the total includes this M990 line: if
            ' the other counters add up to 9, the line written is |M990|10|.
            ContaM990 = ContaM990 + 1
            Texto = Texto + CStr(ContaM001 + ContaM100 + ContaM105 + ContaM110 +
            ContaM200 + ContaM210 + ContaM211 + ContaM220 + ContaM230 +
            ContaM300 + ContaM350 + ContaM400 + ContaM410 +
            ContaM500 + ContaM505 + ContaM510 + ContaM600 + ContaM610 + ContaM611 + ContaM620 + ContaM630 +
            ContaM700 + ContaM800 + ContaM810 + ContaM990) + "|"
            GravaArquivo(Arquivo, Texto)
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro M990: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function

End Class
