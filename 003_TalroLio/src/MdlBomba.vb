''' <summary>
''' Declares native entry points in three libraries, Medliq.dll, Company.dll and VwTech.dll, so the
''' program can call them as ordinary Visual Basic functions that each return an Integer. No code
''' runs here. The module holds no fields and no connection state, so any order between these calls
''' is left to whoever calls them. The Declare statements name no character set, so every String
''' argument is passed as ANSI text.
''' </summary>
Module MdlBomba

    Public Declare Function AlteraDataHora Lib "Medliq.dll" (ByVal Param1 As String) As Integer
    ''' <summary>
    ''' Medliq takes the Bico argument second, while VwTech_AlteraVL and VwTech_EncerranteLT take it
    ''' first. Keep each library's argument order when switching between them, because the compiler
    ''' cannot catch two swapped Strings.
    ''' </summary>
    Public Declare Function AlteraModoFuncionamento Lib "Medliq.dll" (ByVal Param1 As String, ByVal Bico As String) As Integer
    Public Declare Function Finalizar Lib "Medliq.dll" () As Integer
    Public Declare Function InicializaComunicacao Lib "Medliq.dll" (ByVal Endereco As String) As Integer
    Public Declare Function LeAbastecidaTxt Lib "Medliq.dll" (ByVal Texto As String, ByVal Param2 As String) As Integer
    Public Declare Function LeStatusTxt Lib "Medliq.dll" (ByVal Estado As String) As Integer
    Public Declare Function Medliq_AlteraVL Lib "Medliq.dll" (ByVal Param1 As String, ByVal Bico As String) As Integer
    Public Declare Function Medliq_EncerranteLT Lib "Medliq.dll" (ByVal Param1 As String, ByVal Bico As String) As Integer
    Public Declare Function SetClock Lib "Company.dll" (ByVal Param1 As String) As Integer
    Public Declare Function VB_CloseSerial Lib "Company.dll" () As Integer
    Public Declare Function VB_CloseSocket Lib "Company.dll" () As Integer
    Public Declare Function VB_OpenSerial Lib "Company.dll" (ByVal Endereco As String) As Integer
    Public Declare Function VB_OpenSocket Lib "Company.dll" (ByVal Endereco As String) As Integer
    Public Declare Function VB_SendReceiveText Lib "Company.dll" (ByVal StrComando As String, ByVal Param2 As Integer) As Integer
    Public Declare Function VB_SendText Lib "Company.dll" (ByVal Param1 As String) As Integer
    Public Declare Function VwTech_AlteraDH Lib "VwTech.dll" (ByVal Param1 As String) As Integer
    Public Declare Function VwTech_AlteraVL Lib "VwTech.dll" (ByVal Bico As String, ByVal Param2 As String) As Integer
    Public Declare Function VwTech_ApagaVenda Lib "VwTech.dll" (ByVal Param1 As String) As Integer
    Public Declare Function VwTech_ConectaCOM Lib "VwTech.dll" (ByVal Endereco As String, ByVal Param2 As String, ByVal Param3 As Integer) As Integer
    ''' <summary>
    ''' Unlike VwTech_ConectaCOM, this call takes its Integer first, and both the address and the
    ''' port are passed as Strings.
    ''' </summary>
    Public Declare Function VwTech_ConectaTCP Lib "VwTech.dll" (ByVal Param1 As Integer, ByVal Endereco As String, ByVal Porta As String) As Integer
    Public Declare Function VwTech_DescontaCOM Lib "VwTech.dll" () As Integer
    Public Declare Function VwTech_DescontaTCP Lib "VwTech.dll" () As Integer
    Public Declare Function VwTech_EncerranteLT Lib "VwTech.dll" (ByVal Bico As String, ByVal Param2 As String) As Integer
    Public Declare Function VwTech_LerVenda Lib "VwTech.dll" (ByVal Param1 As String) As Integer

End Module
