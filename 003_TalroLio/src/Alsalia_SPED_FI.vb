' Declares part of Alsalia_SPED_FI, which inherits Alsalia_Funcao and implements SPED_FI. It holds
' two String fields and one Integer field per code in a long series such as 0000, C100, D100, E110
' and 1300. The ClassInterfaceType.None attribute stops COM interop from generating a class
' interface, so COM clients reach an instance only through the interfaces it implements, such as
' SPED_FI. All fields are Private instance state, so each object keeps its own copy.
<System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)> _
Partial Public Class Alsalia_SPED_FI
    Inherits Alsalia_Funcao
    Implements SPED_FI

    '-------------------------------------------------------------------------------
    'Variáveis Principais
    '-------------------------------------------------------------------------------
    Private _Texto As String
    ''' <summary>
    ''' Like _Texto, this String starts as Nothing in each new instance until something assigns it,
    ''' because VB leaves reference-type fields uninitialised.
    ''' </summary>
    Private _Arquivo As String
    ''' <summary>
    ''' Each Integer field from here on starts at 0 in every new instance, because VB
    ''' zero-initialises value-type fields. Each name is the prefix _Conta followed by a
    ''' four-character code.
    ''' </summary>
    Private _Conta0000 As Integer
    Private _Conta0001 As Integer
    Private _Conta0005 As Integer
    Private _Conta0015 As Integer
    Private _Conta0100 As Integer
    Private _Conta0150 As Integer
    Private _Conta0175 As Integer
    Private _Conta0190 As Integer
    Private _Conta0200 As Integer
    Private _Conta0205 As Integer
    Private _Conta0206 As Integer
    Private _Conta0220 As Integer 'Conversão
    Private _Conta0300 As Integer
    Private _Conta0305 As Integer
    Private _Conta0400 As Integer
    Private _Conta0450 As Integer
    Private _Conta0460 As Integer
    Private _Conta0500 As Integer
    Private _Conta0600 As Integer
    Private _Conta0990 As Integer
    ''' <summary>
    ''' The names switch from the series starting with 0 to the one starting with C. The series run
    ''' in the order 0, C, D, E, G, H and 1, and each one except the 1 series ends with a field
    ''' whose code ends in 990.
    ''' </summary>
    Private _ContaC001 As Integer
    Private _ContaC100 As Integer
    Private _ContaC105 As Integer
    Private _ContaC110 As Integer
    Private _ContaC111 As Integer
    Private _ContaC112 As Integer
    Private _ContaC113 As Integer
    Private _ContaC114 As Integer
    Private _ContaC115 As Integer
    Private _ContaC116 As Integer
    Private _ContaC120 As Integer
    Private _ContaC130 As Integer
    Private _ContaC140 As Integer
    Private _ContaC141 As Integer
    Private _ContaC160 As Integer
    Private _ContaC165 As Integer
    Private _ContaC170 As Integer
    Private _ContaC171 As Integer
    Private _ContaC172 As Integer
    Private _ContaC173 As Integer
    Private _ContaC174 As Integer
    Private _ContaC175 As Integer
    Private _ContaC176 As Integer
    Private _ContaC177 As Integer
    Private _ContaC178 As Integer
    Private _ContaC179 As Integer
    Private _ContaC190 As Integer
    Private _ContaC195 As Integer
    Private _ContaC197 As Integer
    Private _ContaC300 As Integer
    Private _ContaC310 As Integer
    Private _ContaC320 As Integer
    Private _ContaC321 As Integer
    Private _ContaC350 As Integer
    Private _ContaC370 As Integer
    Private _ContaC390 As Integer
    Private _ContaC400 As Integer
    Private _ContaC405 As Integer
    Private _ContaC410 As Integer
    Private _ContaC420 As Integer
    Private _ContaC425 As Integer
    Private _ContaC460 As Integer
    Private _ContaC470 As Integer
    Private _ContaC490 As Integer
    Private _ContaC495 As Integer
    Private _ContaC500 As Integer
    Private _ContaC510 As Integer
    Private _ContaC590 As Integer
    Private _ContaC600 As Integer
    Private _ContaC601 As Integer
    Private _ContaC610 As Integer
    Private _ContaC690 As Integer
    Private _ContaC700 As Integer
    Private _ContaC790 As Integer
    Private _ContaC791 As Integer
    Private _ContaC800 As Integer
    Private _ContaC850 As Integer
    Private _ContaC860 As Integer
    Private _ContaC890 As Integer
    Private _ContaC990 As Integer
    ''' <summary>
    ''' The D series starts here, after _ContaC990 closes the C series.
    ''' </summary>
    Private _ContaD001 As Integer
    Private _ContaD010 As Integer
    Private _ContaD100 As Integer
    Private _ContaD101 As Integer
    Private _ContaD105 As Integer
    Private _ContaD111 As Integer
    Private _ContaD200 As Integer
    Private _ContaD201 As Integer
    Private _ContaD205 As Integer
    Private _ContaD209 As Integer
    Private _ContaD300 As Integer
    Private _ContaD309 As Integer
    Private _ContaD350 As Integer
    Private _ContaD359 As Integer
    Private _ContaD500 As Integer
    Private _ContaD501 As Integer
    Private _ContaD505 As Integer
    Private _ContaD509 As Integer
    Private _ContaD600 As Integer
    Private _ContaD601 As Integer
    Private _ContaD605 As Integer
    Private _ContaD609 As Integer
    Private _ContaD990 As Integer
    ''' <summary>
    ''' The E series is short, with only four codes: 001, 100, 110 and 990.
    ''' </summary>
    Private _ContaE001 As Integer
    Private _ContaE100 As Integer
    Private _ContaE110 As Integer
    Private _ContaE990 As Integer
    ''' <summary>
    ''' The G and H series each have only two fields, the 001 and the 990 codes.
    ''' </summary>
    Private _ContaG001 As Integer
    Private _ContaG990 As Integer
    Private _ContaH001 As Integer
    Private _ContaH990 As Integer
    ''' <summary>
    ''' The 1 series starts with 1001 and has no 1990 field, unlike every earlier series.
    ''' </summary>
    Private _Conta1001 As Integer
    Private _Conta1010 As Integer
    Private _Conta1020 As Integer
    Private _Conta1100 As Integer
    Private _Conta1101 As Integer
    Private _Conta1102 As Integer
    Private _Conta1200 As Integer
    Private _Conta1210 As Integer
    Private _Conta1220 As Integer
    ''' <summary>
    ''' This is the last field. Under VB's default checked integer arithmetic, incrementing any of
    ''' these Integers past 2,147,483,647 raises an OverflowException instead of wrapping around.
    ''' </summary>
    Private _Conta1300 As Integer

End Class
