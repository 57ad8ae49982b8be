' Holds the ECF state properties shared by the partial class and the setup commands: opening the
' port, opening the day, and registering payment forms and tax rates. Each command branches on the
' Impressora string to one maker's driver call and stores the result in iRetorno, or in
' CanalSerial for the DATAREGIS port. It then maps that result to a Boolean: EPSON and DATAREGIS
' succeed on 0, the others on 1, and a failure calls RetornoErro. An unmatched Impressora value
' returns False with no driver call. DATAREGIS commands pass the CanalSerial that Abrir_Porta
' sets.
Partial Public Class Alsalia_ECF
    Inherits Alsalia_Funcao
    Implements TalroLioECF

    Public Property COO As String Implements TalroLioECF.COO
    Public Property CRO As String Implements TalroLioECF.CRO
    Public Property CRZ As String Implements TalroLioECF.CRZ
    Public Property CCF As String Implements TalroLioECF.CCF
    Public Property GNF As String Implements TalroLioECF.GNF
    Public Property GRG As String Implements TalroLioECF.GRG
    Public Property CDC As String Implements TalroLioECF.CDC
    Public Property GDT As String Implements TalroLioECF.GDT
    Public Property VBD As String Implements TalroLioECF.VBD
    Public Property VLD As String Implements TalroLioECF.VLD
    Public Property Placa As String Implements TalroLioECF.Placa
    Public Property Kilometro As String Implements TalroLioECF.Kilometro
    Public Property Motorista As String Implements TalroLioECF.Motorista
    Public Property Item As String Implements TalroLioECF.Item
    Public Property SubTotal As String Implements TalroLioECF.SubTotal
    Public Property DataSW As String Implements TalroLioECF.DataSW
    Public Property HoraSW As String Implements TalroLioECF.HoraSW
    Public Property TipoECF As String Implements TalroLioECF.TipoECF
    Public Property DtHrECF As String Implements TalroLioECF.DtHrECF
    Public Property LojaECF As String Implements TalroLioECF.LojaECF
    Public Property SerieECF As String Implements TalroLioECF.SerieECF
    Public Property MarcaECF As String Implements TalroLioECF.MarcaECF
    Public Property VersaoSB As String Implements TalroLioECF.VersaoSB
    Public Property NumeroECF As String Implements TalroLioECF.NumeroECF
    Public Property ClicheECF As String Implements TalroLioECF.ClicheECF
    Public Property ModeloECF As String Implements TalroLioECF.ModeloECF
    Public Property VersaoDLL As String Implements TalroLioECF.VersaoDLL
    Public Property AliquotaPIS As String Implements TalroLioECF.AliquotaPIS
    Public Property AliquotaCOFINS As String Implements TalroLioECF.AliquotaCOFINS
    Public Property DtUsuario As String Implements TalroLioECF.DtUsuario
    ''' <summary>
    ''' Every branch in the class compares this value with exact strings such as "DARUMA32" or
    ''' "ELGIN", so a different case or spelling matches no branch.
    ''' </summary>
    Public Property Impressora As String Implements TalroLioECF.Impressora
    Public Property MFAdiciona As String Implements TalroLioECF.MFAdiciona
    Public Property DtMovimento As String Implements TalroLioECF.DtMovimento
    Public Property FirmwareECF As String Implements TalroLioECF.FirmwareECF
    Public Property ACK As Integer Implements TalroLioECF.ACK
    Public Property ST1 As Integer Implements TalroLioECF.ST1
    Public Property ST2 As Integer Implements TalroLioECF.ST2
    Public Property ST3 As Integer Implements TalroLioECF.ST3
    Public Property Papel As Boolean Implements TalroLioECF.Papel
    Public Property EmpCNPJ As String Implements TalroLioECF.EmpCNPJ
    Public Property EmpRazao As String Implements TalroLioECF.EmpRazao
    Public Property EmpEndereco As String Implements TalroLioECF.EmpEndereco
    Public Property EmpInscricao As String Implements TalroLioECF.EmpInscricao

    ''' <summary>
    ''' Porta is used only by the DARUMA, EPSON and DATAREGIS branches; the other branches ignore
    ''' it.
    ''' </summary>
    Public Function Abrir_Porta(Optional ByVal Porta As String = "") As Boolean Implements TalroLioECF.Abrir_Porta
        If Impressora = "DARUMA32" Then
            iRetorno = Daruma_FI_AbrePortaSerial()
        ElseIf Impressora = "DARUMA" Then
            ' For DARUMA no port is opened here; Porta is passed as the ECF\PortaComunicacao value
            ' to regAlterarValor_Daruma, the same call Z_Reducao uses for ECF\RetornarAvisoErro.
            iRetorno = regAlterarValor_Daruma("ECF\PortaComunicacao", Porta)
        ElseIf Impressora = "BEMATECH" Then
            iRetorno = Bematech_FI_AbrePortaSerial()
        ElseIf Impressora = "EPSON" Then
            ' Porta goes through SoNumero and Val to become the port number, and 9600 is always
            ' passed as the first argument.
            iRetorno = EPSON_Serial_Abrir_Porta(9600, Val(SoNumero(Porta)))
            If iRetorno = 0 Then Return True
            Call RetornoErro()
            Return False
        ElseIf Impressora = "DATAREGIS" Then
            ' DATAREGIS keeps the value from DLLG2_IniciaDriver in CanalSerial. A negative value
            ' returns False without RetornoErro and leaves iRetorno unchanged.
            CanalSerial = DLLG2_IniciaDriver(Porta)
            Return CanalSerial >= 0
        ElseIf Impressora = "SWEDA" Then
            iRetorno = ECF_AbrePortaSerial()
        ElseIf Impressora = "ELGIN" Then
            iRetorno = Elgin_AbrePortaSerial()
        Else
            Return False
        End If
        ' Shared check for the branches that fall through: only 1 counts as success; any other
        ' code shows the error through RetornoErro.
        If iRetorno = 1 Then Return True
        Call RetornoErro()
        Return False
    End Function

    Public Function Abrir_Dia(Optional ByVal Valor As Double = 0, Optional ByVal Codigo As String = "", Optional ByVal Descricao As String = "") As Boolean Implements TalroLioECF.Abrir_Dia
        ' Valor is formatted with two decimals in the current culture, so 50 becomes "50,00" under
        ' a comma-decimal culture or "50.00" otherwise; Enviar_Fundo's result is returned as it
        ' is.
        Return Enviar_Fundo(Format(Valor, "0.00"), Codigo, Descricao)
    End Function

    Public Function Cancelar_Fiscal() As Boolean Implements TalroLioECF.Cancelar_Fiscal
        ' A fiscal cancel goes through Cancelar_Gerencial; this class has no separate
        ' fiscal-coupon path.
        Return Cancelar_Gerencial()
    End Function

    Public Function Cadastrar_Pagamento(Optional ByVal Codigo As String = "", Optional ByVal Descricao As String = "") As Boolean Implements TalroLioECF.Cadastrar_Pagamento
        ' Codigo is used only by EPSON, as a number through Val, and by DATAREGIS; the other
        ' brands take only Descricao.
        If Impressora = "DARUMA32" Then
            iRetorno = Daruma_FI_ProgramaFormasPagamento(Descricao)
        ElseIf Impressora = "DARUMA" Then
            iRetorno = confCadastrar_ECF_Daruma("FPGTO", Descricao, "|")
        ElseIf Impressora = "BEMATECH" Then
            iRetorno = Bematech_FI_ProgramaFormaPagamentoMFD(Descricao, "1")
        ElseIf Impressora = "EPSON" Then
            iRetorno = EPSON_Config_Forma_Pagamento(True, Val(Codigo), Descricao)
            If iRetorno = 0 Then Return True
            Call RetornoErro()
            Return False
        ElseIf Impressora = "DATAREGIS" Then
            ' Descricao is passed twice, in both the third and fourth argument positions.
            iRetorno = DataRegis_DefineMeioPagamento(CanalSerial, Codigo, Descricao, Descricao, "true")
            If iRetorno = 0 Then Return True
            Call RetornoErro()
            Return False
        ElseIf Impressora = "SWEDA" Then
            iRetorno = ECF_ProgramaFormaPagamentoMFD(Descricao, "1")
        ElseIf Impressora = "ELGIN" Then
            iRetorno = Elgin_ProgramaFormaPagamentoMFD(Descricao, "1")
        Else
            Return False
        End If
        If iRetorno = 1 Then Return True
        Call RetornoErro()
        Return False
    End Function

    Public Function Cadastrar_Aliquota(Optional ByVal Situacao As String = "", Optional ByVal CodAliquota As String = "", Optional ByVal Aliquota As String = "") As Boolean Implements TalroLioECF.Cadastrar_Aliquota
        ' Situacao "S" marks an ISS rate; any other value is ICMS.
        Dim Vinculo As Integer = IIf(Situacao = "S", 1, 0)
        ' Vinculo is 1 when Situacao is "S" and 0 for anything else, including an empty string.
        If Impressora = "DARUMA32" Then
            iRetorno = Daruma_FI_ProgramaAliquota(Aliquota, Vinculo)
        ElseIf Impressora = "DARUMA" Then
            ' DARUMA gets the rate with a letter prefix: Situacao "S" with Aliquota "0500" sends
            ' "S0500"; any other Situacao sends "T0500".
            iRetorno = confCadastrar_ECF_Daruma("ALIQUOTA", IIf(Situacao = "S", "S", "T") & Aliquota, "|")
        ElseIf Impressora = "BEMATECH" Then
            iRetorno = Bematech_FI_ProgramaAliquota(Aliquota, Vinculo)
        ElseIf Impressora = "EPSON" Then
            ' EPSON takes the ISS flag as a Boolean, True only when Vinculo is 1.
            iRetorno = EPSON_Config_Aliquota(Aliquota, Vinculo = 1)
            If iRetorno = 0 Then Return True
            Call RetornoErro()
            Return False
        ElseIf Impressora = "DATAREGIS" Then
            ' The flag is inverted here: "false" for ISS and "true" otherwise. Situacao is
            ' prefixed unchanged, so "T" with "1800" gives "T1800", while an empty Situacao sends
            ' just "1800".
            iRetorno = DataRegis_DefineAliquota(CanalSerial, IIf(Vinculo = 1, "false", "true"), CodAliquota, Situacao & Aliquota, Aliquota)
            If iRetorno = 0 Then Return True
            Call RetornoErro()
            Return False
        ElseIf Impressora = "SWEDA" Then
            iRetorno = ECF_ProgramaAliquota(Aliquota, Vinculo)
        ElseIf Impressora = "ELGIN" Then
            iRetorno = Elgin_ProgramaAliquota(Aliquota, Vinculo)
        Else
            Return False
        End If
        If iRetorno = 1 Then Return True
        Call RetornoErro()
        Return False
    End Function
End Class
