' Builds the F-block lines of a pipe-delimited text file. Each Registro_F function turns its
' string arguments into one line of the form |Fxxx|field|...|field|, passes it with Arquivo to
' GravaArquivo, and then adds one to that record's own counter. All the functions share the Texto
' field as a scratch buffer and reset it at the start of each call, so one call must finish before
' the next starts. Lines appear in the file in call order, and no function here checks which
' record came before. On any exception a message box is shown, the function returns False and its
' counter is left unchanged.
Imports System.Data.OleDb
Imports System.Math
Imports System.Security.Cryptography
Imports System.Web
Imports System.Web.UI.Page
Imports System.Data.SqlClient

Partial Public Class Alsalia_SPED_PC
    Inherits Alsalia_Funcao
    Implements SPED_PC

#Region "Registro F001 (OK)"
    ''' <summary>
    ''' Accepts only the exact strings "0" or "1". Values such as "01" or " 1" are rejected, so
    ''' nothing is written and ContaF001 does not change.
    ''' </summary>
    Public Function Registro_F001(Optional ByVal Movimento As String = "0") As Boolean Implements SPED_PC.Registro_F001
        Try

            ' On an invalid Movimento this shows a warning and returns without writing the line.
            If Movimento <> "0" And Movimento <> "1" Then
                MsgBox("Erro IND. DE MOVIMENTO BLOCO 0000...!!!" & vbCr & vbCr & "Você deverá informar o campo corretamente.", vbCritical, "TalroLio")
                Return False
            End If

            ' With Movimento "1" the line written is |F001|1|.
            Texto = "|F001|"
            Texto &= Movimento & "|"
            GravaArquivo(Arquivo, Texto)
            ' The counter goes up only after GravaArquivo returns without throwing, so it counts
            ' the F001 lines actually handed to the writer.
            ContaF001 += 1
            Return True

        Catch ex As Exception
            ' The error is shown and not rethrown. The function then returns False, and a caller
            ' that does not check it goes on to its next record as if this one had been written.
            MsgBox("Erro no sistema Função Registro F001: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region "Registro F010 (OK)"
    ''' <summary>
    ''' No check is made on CNPJ. An empty argument still produces a line, with whatever LpNumero
    ''' returns for an empty string.
    ''' </summary>
    Public Function Registro_F010(Optional ByVal CNPJ As String = "") As Boolean Implements SPED_PC.Registro_F010
        Try

            Texto = "|F010|"
            ' The CNPJ is written as LpNumero returns it, not as passed in.
            Texto &= LpNumero(CNPJ) & "|"
            GravaArquivo(Arquivo, Texto)
            ContaF010 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F010: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region "Registro F100 (OK)"
    ''' <summary>
    ''' The fields are written in parameter order, each followed by a pipe. Empty amounts give empty
    ''' fields, but empty code fields are padded, so an empty CstPIS is written as 00 rather than
    ''' left blank.
    ''' </summary>
    Public Function Registro_F100(Optional ByVal IND_OPER As String = "", Optional ByVal COD_PART As String = "", Optional ByVal COD_ITEM As String = "", Optional ByVal DT_OPER As String = "", Optional ByVal VL_OPER As String = "", Optional ByVal CstPIS As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal NAT_BC_CRED As String = "", Optional ByVal IND_ORIG_CRED As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal COD_CCUS As String = "", Optional ByVal DESC_DOC_OPER As String = "") As Boolean Implements SPED_PC.Registro_F100
        Try

            Texto = "|F100|"
            Texto &= IND_OPER & "|"
            Texto &= COD_PART & "|"
            Texto &= COD_ITEM & "|"
            ' CDate parses DT_OPER using the current culture, and the result is written as day,
            ' month and four-digit year with no separators. A string CDate cannot parse throws,
            ' and the catch below then discards the whole line.
            Texto &= If(DT_OPER.Length > 0, Format(CDate(DT_OPER), "ddMMyyyy"), "") & "|"

            ' Amounts go through CDbl and then Format "0.00", both culture-dependent. For example,
            ' 1500 becomes 1500,00 under a culture whose decimal separator is a comma, with no
            ' thousands grouping. Non-numeric text throws, so no line is written.
            If VL_OPER.Length > 0 Then
                Texto &= Format(CDbl(VL_OPER), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            ' PadLeft only widens the value: "1" becomes "01", "" becomes "00", and "123" stays
            ' "123" because longer values are not cut.
            Texto &= CstPIS.ToString().PadLeft(2, "0") & "|"

            If VL_BC_PIS.Length > 0 Then
                Texto &= Format(CDbl(VL_BC_PIS), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            If AliquotaPIS.Length > 0 Then
                Texto &= Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            If VL_PIS.Length > 0 Then
                Texto &= Format(CDbl(VL_PIS), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            Texto &= CstCOFINS.ToString().PadLeft(2, "0") & "|"

            If VL_BC_COFINS.Length > 0 Then
                Texto &= Format(CDbl(VL_BC_COFINS), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            If AliquotaCOFINS.Length > 0 Then
                Texto &= Format(CDbl(AliquotaCOFINS), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            If VL_COFINS.Length > 0 Then
                Texto &= Format(CDbl(VL_COFINS), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            ' NAT_BC_CRED is padded like the CST fields, while IND_ORIG_CRED and the account,
            ' cost-centre and description fields that follow are copied as given.
            Texto &= NAT_BC_CRED.ToString().PadLeft(2, "0") & "|"
            Texto &= IND_ORIG_CRED & "|"
            Texto &= COD_CTA & "|"
            Texto &= COD_CCUS & "|"
            Texto &= DESC_DOC_OPER & "|"

            ' Texto holds the complete F100 line only at this point. A throw in any earlier step
            ' means GravaArquivo is never reached.
            GravaArquivo(Arquivo, Texto)
            ContaF100 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F100: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region "Registro F111"
    ''' <summary>
    ''' Both fields are copied as given. With NUM_PROC "123" and IND_PROC "1" the line is
    ''' |F111|123|1|, and with both empty it is |F111|||.
    ''' </summary>
    Public Function Registro_F111(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_PC.Registro_F111
        Try

            Texto = "|F111|"
            Texto &= NUM_PROC & "|"
            Texto &= IND_PROC & "|"

            GravaArquivo(Arquivo, Texto)
            ContaF111 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F111: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region "Registro F120"
    ''' <summary>
    ''' Follows the F100 layout for the PIS and COFINS part, but starts with the credit-base, asset
    ''' and origin fields and ends with COD_CTA, COD_CCUS and DESC_BEM_IMOB.
    ''' </summary>
    Public Function Registro_F120(Optional ByVal NAT_BC_CRED As String = "", Optional ByVal IDENT_BEM_IMOB As String = "", Optional ByVal IND_ORIG_CRED As String = "", Optional ByVal IND_UTIL_BEM_IMOB As String = "", Optional ByVal VL_OPER_DEP As String = "", Optional ByVal PARC_OPER_NAO_BC_CRED As String = "", Optional ByVal CstPIS As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal COD_CCUS As String = "", Optional ByVal DESC_BEM_IMOB As String = "") As Boolean Implements SPED_PC.Registro_F120
        Try

            Texto = "|F120|"
            ' NAT_BC_CRED, IDENT_BEM_IMOB and IND_ORIG_CRED are all left-padded to two characters.
            ' IND_UTIL_BEM_IMOB on the next line is not padded here, unlike in F130.
            Texto &= NAT_BC_CRED.ToString().PadLeft(2, "0") & "|"
            Texto &= IDENT_BEM_IMOB.ToString().PadLeft(2, "0") & "|"
            Texto &= IND_ORIG_CRED.ToString().PadLeft(2, "0") & "|"
            Texto &= IND_UTIL_BEM_IMOB & "|"

            ' VL_OPER_DEP and PARC_OPER_NAO_BC_CRED are optional. If present, they must be
            ' parseable by CDbl, or the whole line is dropped.
            If VL_OPER_DEP.Length > 0 Then
                Texto &= Format(CDbl(VL_OPER_DEP), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            If PARC_OPER_NAO_BC_CRED.Length > 0 Then
                Texto &= Format(CDbl(PARC_OPER_NAO_BC_CRED), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            Texto &= CstPIS.ToString().PadLeft(2, "0") & "|"
            ' VL_BC_PIS, VL_PIS, VL_BC_COFINS and VL_COFINS may be empty and then leave an empty
            ' field.
            If VL_BC_PIS.Length > 0 Then
                Texto &= Format(CDbl(VL_BC_PIS), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            If AliquotaPIS.Length > 0 Then
                Texto &= Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            If VL_PIS.Length > 0 Then
                Texto &= Format(CDbl(VL_PIS), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            Texto &= CstCOFINS.ToString().PadLeft(2, "0") & "|"

            If VL_BC_COFINS.Length > 0 Then
                Texto &= Format(CDbl(VL_BC_COFINS), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            If AliquotaCOFINS.Length > 0 Then
                Texto &= Format(CDbl(AliquotaCOFINS), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            If VL_COFINS.Length > 0 Then
                Texto &= Format(CDbl(VL_COFINS), "0.00") & "|"
            Else
                Texto &= "|"
            End If
            Texto &= COD_CTA & "|"
            Texto &= COD_CCUS & "|"
            Texto &= DESC_BEM_IMOB & "|"

            GravaArquivo(Arquivo, Texto)
            ContaF120 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F120: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region "Registro F129"
    ''' <summary>
    ''' Writes an F129 process reference. IND_PROC is written as given, like the same field in F111.
    ''' </summary>
    Public Function Registro_F129(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_PC.Registro_F129
        Try

            ' With NUM_PROC "12" and IND_PROC empty, the line is |F129|12||.
            Texto = "|F129|"
            Texto &= NUM_PROC & "|"
            Texto &= IND_PROC & "|"

            GravaArquivo(Arquivo, Texto)
            ContaF129 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F129: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region "Registro F130"
    ''' <summary>
    ''' NUM_PROC comes first and is copied as given. The asset fields are padded, and the
    ''' acquisition month, the instalment indicator and the credit base are added in front of the
    ''' PIS and COFINS part.
    ''' </summary>
    Public Function Registro_F130(Optional ByVal NUM_PROC As String = "", Optional ByVal NAT_BC_CRED As String = "", Optional ByVal IDENT_BEM_IMOB As String = "", Optional ByVal IND_ORIG_CRED As String = "", Optional ByVal IND_UTIL_BEM_IMOB As String = "", Optional ByVal MES_OPER_AQUIS As String = "", Optional ByVal VL_OPER_AQUIS As String = "", Optional ByVal PARC_OPER_NAO_BC_CRED As String = "", Optional ByVal VL_BC_CRED As String = "", Optional ByVal IND_NR_PARC As String = "", Optional ByVal CstPIS As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal COD_CTA As String = "", Optional ByVal COD_CCUS As String = "", Optional ByVal DESC_BEM_IMOB As String = "") As Boolean Implements SPED_PC.Registro_F130
        Try

            Texto = "|F130|"
            Texto &= NUM_PROC & "|"
            Texto &= NAT_BC_CRED.ToString().PadLeft(2, "0") & "|"
            Texto &= IDENT_BEM_IMOB.ToString().PadLeft(2, "0") & "|"
            Texto &= IND_ORIG_CRED.ToString().PadLeft(2, "0") & "|"
            ' Unlike F120, IND_UTIL_BEM_IMOB is padded here, so "1" is written as 01.
            Texto &= IND_UTIL_BEM_IMOB.ToString().PadLeft(2, "0") & "|"
            ' Only the month and the four-digit year of the parsed date are kept, as six digits
            ' with no separator. The day in the input is dropped.
            Texto &= If(MES_OPER_AQUIS.Length > 0, Format(CDate(MES_OPER_AQUIS), "MMyyyy"), "") & "|"
            ' Every F130 amount may be empty and then leaves an empty field.
            If VL_OPER_AQUIS.Length > 0 Then
                Texto &= Format(CDbl(VL_OPER_AQUIS), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            If PARC_OPER_NAO_BC_CRED.Length > 0 Then
                Texto &= Format(CDbl(PARC_OPER_NAO_BC_CRED), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            If VL_BC_CRED.Length > 0 Then
                Texto &= Format(CDbl(VL_BC_CRED), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            ' IND_NR_PARC is copied as given, without padding or numeric conversion.
            Texto &= IND_NR_PARC & "|"
            Texto &= CstPIS.ToString().PadLeft(2, "0") & "|"

            If VL_BC_PIS.Length > 0 Then
                Texto &= Format(CDbl(VL_BC_PIS), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            If AliquotaPIS.Length > 0 Then
                Texto &= Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            If VL_PIS.Length > 0 Then
                Texto &= Format(CDbl(VL_PIS), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            Texto &= CstCOFINS.ToString().PadLeft(2, "0") & "|"

            If VL_BC_COFINS.Length > 0 Then
                Texto &= Format(CDbl(VL_BC_COFINS), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            If AliquotaCOFINS.Length > 0 Then
                Texto &= Format(CDbl(AliquotaCOFINS), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            If VL_COFINS.Length > 0 Then
                Texto &= Format(CDbl(VL_COFINS), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            Texto &= COD_CTA & "|"
            Texto &= COD_CCUS & "|"
            Texto &= DESC_BEM_IMOB & "|"

            GravaArquivo(Arquivo, Texto)
            ContaF130 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F130: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region "Registro F139"
    ''' <summary>
    ''' Same layout as F111 and F129, with the F139 tag and counter.
    ''' </summary>
    Public Function Registro_F139(Optional ByVal NUM_PROC As String = "", Optional ByVal IND_PROC As String = "") As Boolean Implements SPED_PC.Registro_F139
        Try

            Texto = "|F139|"
            Texto &= NUM_PROC & "|"
            Texto &= IND_PROC & "|"

            GravaArquivo(Arquivo, Texto)
            ContaF139 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F139: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region "Registro F150 (OK)"
    ''' <summary>
    ''' Most amounts here are required. VL_TOT_EST, EST_IMP, VL_BC_EST, VL_BC_MEN_EST, VL_CRED_PIS
    ''' and VL_CRED_COFINS go straight to CDbl. An empty or non-numeric value throws, so the line is
    ''' not written and the function returns False.
    ''' </summary>
    Public Function Registro_F150(Optional ByVal NAT_BC_CRED As String = "", Optional ByVal VL_TOT_EST As String = "", Optional ByVal EST_IMP As String = "", Optional ByVal VL_BC_EST As String = "", Optional ByVal VL_BC_MEN_EST As String = "", Optional ByVal CstPIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_CRED_PIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_CRED_COFINS As String = "", Optional ByVal DESC_EST As String = "", Optional ByVal COD_CTA As String = "") As Boolean Implements SPED_PC.Registro_F150
        Try

            Texto = "|F150|"
            Texto &= NAT_BC_CRED.ToString().PadLeft(2, "0") & "|"
            Texto &= Format(CDbl(VL_TOT_EST), "0.00") & "|"
            Texto &= Format(CDbl(EST_IMP), "0.00") & "|"
            Texto &= Format(CDbl(VL_BC_EST), "0.00") & "|"
            Texto &= Format(CDbl(VL_BC_MEN_EST), "0.00") & "|"
            Texto &= CstPIS.ToString().PadLeft(2, "0") & "|"

            ' Only the two rates may be left empty; each is checked on its own.
            If AliquotaPIS.Length > 0 Then
                Texto &= Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            ' The PIS credit value is written right after the rate, with no separate base field as
            ' in F100.
            Texto &= Format(CDbl(VL_CRED_PIS), "0.00") & "|"
            Texto &= CstCOFINS.ToString().PadLeft(2, "0") & "|"

            If AliquotaCOFINS.Length > 0 Then
                Texto &= Format(CDbl(AliquotaCOFINS), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            ' VL_CRED_COFINS, like VL_CRED_PIS, has no empty-value branch.
            Texto &= Format(CDbl(VL_CRED_COFINS), "0.00") & "|"
            ' DESC_EST is written before COD_CTA, the reverse of the account-then-description
            ' order used in F100, F120 and F130.
            Texto &= DESC_EST & "|"
            Texto &= COD_CTA & "|"

            GravaArquivo(Arquivo, Texto)
            ContaF150 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F150: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

#Region "Registro F200 (OK)"
    ''' <summary>
    ''' Mixes required and optional fields. VL_TOT_VEND, VL_REC_ACUM and VL_TOT_REC must be numeric,
    ''' while the PIS and COFINS bases, rates and values and PERC_REC_RECEB may be empty.
    ''' </summary>
    Public Function Registro_F200(Optional ByVal IND_OPER As String = "", Optional ByVal UNID_IMOB As String = "", Optional ByVal IDENT_EMP As String = "", Optional ByVal DESC_UNID_IMOB As String = "", Optional ByVal NUM_CONT As String = "", Optional ByVal CPF_CNPJ_ADQU As String = "", Optional ByVal DT_OPER As String = "", Optional ByVal VL_TOT_VEND As String = "", Optional ByVal VL_REC_ACUM As String = "", Optional ByVal VL_TOT_REC As String = "", Optional ByVal CstPIS As String = "", Optional ByVal VL_BC_PIS As String = "", Optional ByVal AliquotaPIS As String = "", Optional ByVal VL_PIS As String = "", Optional ByVal CstCOFINS As String = "", Optional ByVal VL_BC_COFINS As String = "", Optional ByVal AliquotaCOFINS As String = "", Optional ByVal VL_COFINS As String = "", Optional ByVal PERC_REC_RECEB As String = "", Optional ByVal IND_NAT_EMP As String = "", Optional ByVal INF_COMP As String = "") As Boolean Implements SPED_PC.Registro_F200
        Try

            Texto = "|F200|"
            ' IND_OPER and UNID_IMOB are padded to two characters, so "3" is written as 03.
            ' IDENT_EMP through CPF_CNPJ_ADQU are copied unchanged.
            Texto &= IND_OPER.ToString().PadLeft(2, "0") & "|"
            Texto &= UNID_IMOB.ToString().PadLeft(2, "0") & "|"
            Texto &= IDENT_EMP & "|"
            Texto &= DESC_UNID_IMOB & "|"
            Texto &= NUM_CONT & "|"
            Texto &= CPF_CNPJ_ADQU & "|"

            ' An empty DT_OPER leaves the field blank. Otherwise it is parsed and written as in
            ' F100.
            Texto &= If(DT_OPER.Length > 0, Format(CDate(DT_OPER), "ddMMyyyy"), "") & "|"
            ' These three totals are converted without a length check, so an empty string makes
            ' CDbl throw and the line is lost.
            Texto &= Format(CDbl(VL_TOT_VEND), "0.00") & "|"
            Texto &= Format(CDbl(VL_REC_ACUM), "0.00") & "|"
            Texto &= Format(CDbl(VL_TOT_REC), "0.00") & "|"
            Texto &= CstPIS.ToString().PadLeft(2, "0") & "|"

            If VL_BC_PIS.Length > 0 Then
                Texto &= Format(CDbl(VL_BC_PIS), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            If AliquotaPIS.Length > 0 Then
                Texto &= Format(CDbl(AliquotaPIS), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            If VL_PIS.Length > 0 Then
                Texto &= Format(CDbl(VL_PIS), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            Texto &= CstCOFINS.ToString().PadLeft(2, "0") & "|"

            If VL_BC_COFINS.Length > 0 Then
                Texto &= Format(CDbl(VL_BC_COFINS), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            If AliquotaCOFINS.Length > 0 Then
                Texto &= Format(CDbl(AliquotaCOFINS), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            If VL_COFINS.Length > 0 Then
                Texto &= Format(CDbl(VL_COFINS), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            ' PERC_REC_RECEB uses the same two-decimal format as the amounts. For example, 50
            ' becomes 50 followed by the culture's decimal separator and 00.
            If PERC_REC_RECEB.Length > 0 Then
                Texto &= Format(CDbl(PERC_REC_RECEB), "0.00") & "|"
            Else
                Texto &= "|"
            End If

            ' IND_NAT_EMP is padded like the other indicator fields, and INF_COMP closes the line
            ' as given.
            Texto &= IND_NAT_EMP.ToString().PadLeft(2, "0") & "|"
            Texto &= INF_COMP & "|"

            ' The write and the count happen only after every field has been formatted, so a
            ' conversion error never leaves a partial F200 line.
            GravaArquivo(Arquivo, Texto)
            ContaF200 += 1
            Return True
        Catch ex As Exception
            MsgBox("Erro no sistema Função Registro F200: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
#End Region

End Class
