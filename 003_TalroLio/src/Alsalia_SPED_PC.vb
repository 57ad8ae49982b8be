' Holds the working state of a partial class that COM clients can reach only through the SPED_PC
' interface, because ClassInterfaceType.None stops a class interface from being generated. The
' class declares two String fields and a long run of Integer fields, one for each code named in
' the field's suffix. The Integer fields are grouped by the code's leading character: 0, A, C, 1
' and D. No field is initialised, so on each new instance every Integer starts at zero and both
' strings start as Nothing. Option Strict Off lets members read and assign these fields through
' late binding and implicit narrowing conversions.
Option Strict Off
Option Explicit On
Imports System.Data.Sql
Imports System.Data.SqlClient

<System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.None)>
Partial Public Class Alsalia_SPED_PC
    Inherits Alsalia_Funcao
    Implements SPED_PC

    ''' <summary>
    ''' Starts as Nothing rather than an empty string, so any code that concatenates or measures it
    ''' has to allow for that first state.
    ''' </summary>
    Private _Texto As String
    Private _Arquivo As String
    ''' <summary>
    ''' The 0-prefixed counters run from 0000 to 0990. As Integer fields, each can hold up to
    ''' 2,147,483,647, and an increment past that raises an OverflowException unless integer
    ''' overflow checks are turned off for the project.
    ''' </summary>
    Private _Conta0000 As Integer
    Private _Conta0001 As Integer
    Private _Conta0100 As Integer
    Private _Conta0110 As Integer
    Private _Conta0111 As Integer
    Private _Conta0120 As Integer
    Private _Conta0140 As Integer
    Private _Conta0145 As Integer
    Private _Conta0150 As Integer
    Private _Conta0190 As Integer
    Private _Conta0200 As Integer
    Private _Conta0205 As Integer
    Private _Conta0206 As Integer
    Private _Conta0208 As Integer
    Private _Conta0400 As Integer
    Private _Conta0450 As Integer
    Private _Conta0500 As Integer
    Private _Conta0600 As Integer
    Private _Conta0990 As Integer
    ''' <summary>
    ''' The A group has the same layout as the 0 group, opening with A001 and closing with A990.
    ''' </summary>
    Private _ContaA001 As Integer
    Private _ContaA010 As Integer
    Private _ContaA100 As Integer
    Private _ContaA110 As Integer
    Private _ContaA111 As Integer
    Private _ContaA120 As Integer
    Private _ContaA170 As Integer
    Private _ContaA990 As Integer
    ''' <summary>
    ''' The C group is the largest run, from C001 through C990, with consecutive codes such as C170
    ''' to C181 each getting their own counter.
    ''' </summary>
    Private _ContaC001 As Integer
    Private _ContaC010 As Integer
    Private _ContaC100 As Integer
    Private _ContaC105 As Integer
    Private _ContaC110 As Integer
    Private _ContaC111 As Integer
    Private _ContaC112 As Integer
    Private _ContaC113 As Integer
    Private _ContaC114 As Integer
    Private _ContaC115 As Integer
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
    Private _ContaC180 As Integer
    Private _ContaC181 As Integer
    Private _ContaC185 As Integer
    Private _ContaC188 As Integer
    Private _ContaC190 As Integer
    Private _ContaC191 As Integer
    Private _ContaC195 As Integer
    Private _ContaC197 As Integer
    Private _ContaC198 As Integer
    Private _ContaC199 As Integer
    Private _ContaC300 As Integer
    Private _ContaC310 As Integer
    Private _ContaC320 As Integer
    Private _ContaC321 As Integer
    Private _ContaC350 As Integer
    Private _ContaC360 As Integer
    Private _ContaC370 As Integer
    Private _ContaC380 As Integer
    Private _ContaC381 As Integer
    Private _ContaC385 As Integer
    Private _ContaC395 As Integer
    Private _ContaC396 As Integer
    Private _ContaC400 As Integer
    Private _ContaC405 As Integer
    Private _ContaC420 As Integer
    Private _ContaC425 As Integer
    Private _ContaC460 As Integer
    Private _ContaC470 As Integer
    Private _ContaC481 As Integer
    Private _ContaC485 As Integer
    Private _ContaC489 As Integer
    Private _ContaC490 As Integer
    Private _ContaC491 As Integer
    Private _ContaC495 As Integer
    Private _ContaC499 As Integer
    Private _ContaC609 As Integer
    Private _ContaC830 As Integer
    Private _ContaC860 As Integer
    Private _ContaC870 As Integer
    Private _ContaC880 As Integer
    Private _ContaC890 As Integer
    Private _ContaC990 As Integer
    ''' <summary>
    ''' The 1-prefixed group is declared between the C and D groups. Declaration order does not
    ''' change how Visual Basic initialises these Private fields, so every counter still starts at
    ''' zero wherever it sits.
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
    Private _Conta1300 As Integer
    Private _Conta1500 As Integer
    Private _Conta1501 As Integer
    Private _Conta1502 As Integer
    Private _Conta1600 As Integer
    Private _Conta1610 As Integer
    Private _Conta1620 As Integer
    Private _Conta1700 As Integer
    Private _Conta1800 As Integer
    Private _Conta1809 As Integer
    Private _Conta1900 As Integer
    Private _Conta1990 As Integer
    ''' <summary>
    ''' The D group runs from D001 to D309.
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
End Class
