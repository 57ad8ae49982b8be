' Builds the closing count section of a pipe-delimited text and hands it, with Arquivo, to
' GravaArquivo. For each record type whose counter is positive it appends a "|9900|type|count|"
' line, then adds the lines for 9900 itself, 9990 and 9999, and ends with a "|9990|total|" line.
' The per-type counters, Texto, Arquivo and Conta9900 are members of the class, so the counters
' must already hold their final values when Registro_9900 runs, since each is read once here and
' the text is built only from what they hold at that moment. Conta9900 is the running tally of
' 9900 lines added so far, and after the block-9 steps it is also the base of the written total.
' Control runs straight down the groups with no loops or early exits, and any exception jumps to
' the message box instead.
Partial Public Class Alsalia_SPED_PC
    Inherits Alsalia_Funcao
    Implements SPED_PC

    ''' <summary>
    ''' Writes one 9900 line for each record type whose counter is above zero, then the 9990 total,
    ''' and passes the whole text to GravaArquivo. Conta9900 is not reset here, and the worked
    ''' numbers below assume it is zero on entry.
    ''' </summary>
    Public Function Registro_9900() As Boolean Implements SPED_PC.Registro_9900
        ' The Try covers both building the text and the GravaArquivo call. When an exception is
        ' caught, Registro_9900 is never assigned, so the function returns False, the default
        ' value of its Boolean result.
        Try
            '9900 - Registros do Arquivo
            If Conta0000 > 0 Then
                ' Conta9900 counts 9900 lines as they are added. Here is a small example traced
                ' through the rest of this method: Conta0000 = 1, Conta0001 = 1, Conta0150 = 2,
                ' Conta0990 = 4, ContaC001 = 1, ContaC100 = 10, ContaC170 = 25, ContaC990 = 37,
                ' Conta9001 = 1, and every other counter 0. At this step Conta9900 goes from 0 to
                ' 1 and "|9900|0000|1|" is written.
                Conta9900 = Conta9900 + 1
                ' This is the only branch that assigns Texto instead of appending to it, so it
                ' starts the text afresh. When Conta0000 is zero, every line below is appended to
                ' whatever Texto already held on entry.
                Texto = "|9900|0000|" & Conta0000 & "|" & vbNewLine
            End If
            ' Every block below repeats the same pair: bump Conta9900, then append
            ' "|9900|type|count|". The two steps must stay together. An appended line without its
            ' increment makes the self-count in the 9900|9900 line too low. A type whose counter
            ' is zero gets no line at all, not a line showing 0.
            If Conta0001 > 0 Then
                ' The test is strictly greater than zero, so a negative counter is treated like
                ' zero and produces no line. In the small example Conta0001 = 1, so Conta9900 goes
                ' from 1 to 2.
                Conta9900 = Conta9900 + 1
                ' The & operator turns the counter into its plain string form with no padding. A
                ' count of 1 gives "|9900|0001|1|", which has a leading and a trailing pipe around
                ' three fields: 9900, the listed type code and the count. The CR LF pair from
                ' vbNewLine follows.
                Texto = Texto & "|9900|0001|" & Conta0001 & "|" & vbNewLine
            End If
            If Conta0100 > 0 Then
                Conta9900 = Conta9900 + 1
                ' The counter tested and the code inside the string literal both name the same
                ' type. When a block is copied to add a type, the counter name and the code in the
                ' literal have to be changed together, or one type's count is reported under
                ' another type's code.
                Texto = Texto & "|9900|0100|" & Conta0100 & "|" & vbNewLine
            End If
            If Conta0110 > 0 Then
                Conta9900 = Conta9900 + 1
                ' In the small example Conta0100 and Conta0110 are both 0, so neither of their
                ' lines appears and Conta9900 stays at 2.
                Texto = Texto & "|9900|0110|" & Conta0110 & "|" & vbNewLine
            End If
            If Conta0111 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|0111|" & Conta0111 & "|" & vbNewLine
            End If
            If Conta0120 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|0120|" & Conta0120 & "|" & vbNewLine
            End If
            If Conta0140 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|0140|" & Conta0140 & "|" & vbNewLine
            End If
            If Conta0145 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|0145|" & Conta0145 & "|" & vbNewLine
            End If
            If Conta0150 > 0 Then
                Conta9900 = Conta9900 + 1
                ' With Conta0150 = 2 in the small example, this appends "|9900|0150|2|" but raises
                ' Conta9900 only from 2 to 3. Each type adds exactly one 9900 line, however many
                ' records its counter holds.
                Texto = Texto & "|9900|0150|" & Conta0150 & "|" & vbNewLine
            End If
            If Conta0190 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|0190|" & Conta0190 & "|" & vbNewLine
            End If
            If Conta0200 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|0200|" & Conta0200 & "|" & vbNewLine
            End If
            If Conta0205 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|0205|" & Conta0205 & "|" & vbNewLine
            End If
            If Conta0206 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|0206|" & Conta0206 & "|" & vbNewLine
            End If
            If Conta0208 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|0208|" & Conta0208 & "|" & vbNewLine
            End If
            If Conta0400 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|0400|" & Conta0400 & "|" & vbNewLine
            End If
            If Conta0450 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|0450|" & Conta0450 & "|" & vbNewLine
            End If
            If Conta0500 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|0500|" & Conta0500 & "|" & vbNewLine
            End If
            If Conta0600 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|0600|" & Conta0600 & "|" & vbNewLine
            End If
            If Conta0990 > 0 Then
                Conta9900 = Conta9900 + 1
                ' With Conta0990 = 4, the small example reaches Conta9900 = 4 here. That is the
                ' fourth and last 9900 line from the first group, because the other counters of
                ' that group are zero and added nothing.
                Texto = Texto & "|9900|0990|" & Conta0990 & "|" & vbNewLine
            End If

            ' Lines are written in the order of these blocks (0, A, C, D, F, M, 1, 9). A new
            ' record type has to go at its place inside its own block, not at the end, and it
            ' needs its own increment.
            If ContaA001 > 0 Then
                ' When every A counter is zero, as in the small example, none of these blocks
                ' write anything. The text then goes straight from the 0990 line to the C001 line,
                ' and Conta9900 stays at 4.
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|A001|" & ContaA001 & "|" & vbNewLine
            End If
            If ContaA010 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|A010|" & ContaA010 & "|" & vbNewLine
            End If
            If ContaA100 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|A100|" & ContaA100 & "|" & vbNewLine
            End If
            If ContaA110 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|A110|" & ContaA110 & "|" & vbNewLine
            End If
            If ContaA111 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|A111|" & ContaA111 & "|" & vbNewLine
            End If
            If ContaA120 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|A120|" & ContaA120 & "|" & vbNewLine
            End If
            If ContaA170 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|A170|" & ContaA170 & "|" & vbNewLine
            End If
            If ContaA990 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|A990|" & ContaA990 & "|" & vbNewLine
            End If

            'REGISTROS DO BLOCO C
            If ContaC001 > 0 Then
                Conta9900 = Conta9900 + 1
                ' In the small example ContaC001 = 1, so "|9900|C001|1|" is appended and Conta9900
                ' becomes 5.
                Texto = Texto & "|9900|C001|" & ContaC001 & "|" & vbNewLine
            End If
            If ContaC010 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|C010|" & ContaC010 & "|" & vbNewLine
            End If
            If ContaC100 > 0 Then
                Conta9900 = Conta9900 + 1
                ' ContaC100 = 10 writes "|9900|C100|10|" and moves Conta9900 from 5 to 6. The 10
                ' itself never enters Conta9900, only the fact that the counter is positive.
                Texto = Texto & "|9900|C100|" & ContaC100 & "|" & vbNewLine
            End If
            If ContaC110 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|C110|" & ContaC110 & "|" & vbNewLine
            End If
            If ContaC111 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|C111|" & ContaC111 & "|" & vbNewLine
            End If
            If ContaC120 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|C120|" & ContaC120 & "|" & vbNewLine
            End If
            If ContaC170 > 0 Then
                Conta9900 = Conta9900 + 1
                ' ContaC170 = 25 writes "|9900|C170|25|" and Conta9900 becomes 7 in the small
                ' example.
                Texto = Texto & "|9900|C170|" & ContaC170 & "|" & vbNewLine
            End If
            If ContaC400 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|C400|" & ContaC400 & "|" & vbNewLine
            End If

            If ContaC405 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|C405|" & ContaC405 & "|" & vbNewLine
            End If
            If ContaC420 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|C420|" & ContaC420 & "|" & vbNewLine
            End If
            If ContaC425 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|C425|" & ContaC425 & "|" & vbNewLine
            End If
            If ContaC460 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|C460|" & ContaC460 & "|" & vbNewLine
            End If
            If ContaC470 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|C470|" & ContaC470 & "|" & vbNewLine
            End If
            If ContaC481 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|C481|" & ContaC481 & "|" & vbNewLine
            End If
            If ContaC485 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|C485|" & ContaC485 & "|" & vbNewLine
            End If
            If ContaC489 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|C489|" & ContaC489 & "|" & vbNewLine
            End If
            If ContaC490 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|C490|" & ContaC490 & "|" & vbNewLine
            End If
            If ContaC491 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|C491|" & ContaC491 & "|" & vbNewLine
            End If
            If ContaC495 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|C495|" & ContaC495 & "|" & vbNewLine
            End If
            If ContaC499 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|C499|" & ContaC499 & "|" & vbNewLine
            End If
            If ContaC609 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|C609|" & ContaC609 & "|" & vbNewLine
            End If
            If ContaC830 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|C830|" & ContaC830 & "|" & vbNewLine
            End If
            If ContaC860 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|C860|" & ContaC860 & "|" & vbNewLine
            End If
            If ContaC870 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|C870|" & ContaC870 & "|" & vbNewLine
            End If
            If ContaC880 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|C880|" & ContaC880 & "|" & vbNewLine
            End If
            If ContaC890 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|C890|" & ContaC890 & "|" & vbNewLine
            End If

            If ContaC990 > 0 Then
                Conta9900 = Conta9900 + 1
                ' ContaC990 = 37 gives "|9900|C990|37|" and Conta9900 = 8. This is the last 9900
                ' line of the small example before the block-9 steps.
                Texto = Texto & "|9900|C990|" & ContaC990 & "|" & vbNewLine
            End If

            'REGISTROS BLOCO D
            If ContaD001 > 0 Then
                Conta9900 = Conta9900 + 1
                ' Every D counter is zero in the small example, so nothing is written from here
                ' through D990 and Conta9900 stays at 8.
                Texto = Texto & "|9900|D001|" & ContaD001 & "|" & vbNewLine
            End If
            If ContaD010 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|D010|" & ContaD010 & "|" & vbNewLine
            End If

            'D100 Conhecimento Transporte
            If ContaD100 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|D100|" & ContaD100 & "|" & vbNewLine
            End If
            If ContaD101 > 0 Then
                ' Each check stands alone. D101 gets its line whenever ContaD101 is positive,
                ' whatever ContaD100 holds, and the same holds for every other type in every
                ' group.
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|D101|" & ContaD101 & "|" & vbNewLine
            End If
            If ContaD105 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|D105|" & ContaD105 & "|" & vbNewLine
            End If
            If ContaD111 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|D111|" & ContaD111 & "|" & vbNewLine
            End If

            'D200 Nota fiscal telecomunicações
            If ContaD200 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|D200|" & ContaD200 & "|" & vbNewLine
            End If

            If ContaD201 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|D201|" & ContaD201 & "|" & vbNewLine
            End If
            If ContaD205 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|D205|" & ContaD205 & "|" & vbNewLine
            End If

            If ContaD209 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|D209|" & ContaD209 & "|" & vbNewLine
            End If

            'Registros do Bloco D Serviços de Telecomunicações
            If ContaD300 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|D300|" & ContaD300 & "|" & vbNewLine
            End If
            If ContaD309 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|D309|" & ContaD309 & "|" & vbNewLine
            End If
            If ContaD350 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|D350|" & ContaD350 & "|" & vbNewLine
            End If
            If ContaD359 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|D359|" & ContaD359 & "|" & vbNewLine
            End If

            'Registros do bloco D Serviços de Transporte
            If ContaD500 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|D500|" & ContaD500 & "|" & vbNewLine
            End If

            If ContaD501 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|D501|" & ContaD501 & "|" & vbNewLine
            End If
            If ContaD505 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|D505|" & ContaD505 & "|" & vbNewLine
            End If
            If ContaD509 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|D509|" & ContaD509 & "|" & vbNewLine
            End If

            'Registros do bloco D Serviços de Transporte Documento CTE
            If ContaD600 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|D600|" & ContaD600 & "|" & vbNewLine
            End If

            If ContaD601 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|D601|" & ContaD601 & "|" & vbNewLine
            End If
            If ContaD605 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|D605|" & ContaD605 & "|" & vbNewLine
            End If
            If ContaD609 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|D609|" & ContaD609 & "|" & vbNewLine
            End If
            If ContaD990 > 0 Then
                Conta9900 = Conta9900 + 1
                ' D990, like 0990, A990, C990, F990, M990 and 1990, is the last check in its
                ' group. When its line is written, it is therefore the last 9900 line for that
                ' letter or digit.
                Texto = Texto & "|9900|D990|" & ContaD990 & "|" & vbNewLine
            End If

            'Registros do bloco F
            If ContaF001 > 0 Then
                Conta9900 = Conta9900 + 1
                ' The F counters follow the same pattern as the other groups. They are all zero in
                ' the small example, so Conta9900 is still 8 on leaving this group.
                Texto = Texto & "|9900|F001|" & ContaF001 & "|" & vbNewLine
            End If
            If ContaF010 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|F010|" & ContaF010 & "|" & vbNewLine
            End If
            If ContaF100 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|F100|" & ContaF100 & "|" & vbNewLine
            End If
            If ContaF111 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|F111|" & ContaF111 & "|" & vbNewLine
            End If
            If ContaF120 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|F120|" & ContaF120 & "|" & vbNewLine
            End If
            If ContaF129 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|F129|" & ContaF129 & "|" & vbNewLine
            End If
            If ContaF130 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|F130|" & ContaF130 & "|" & vbNewLine
            End If
            If ContaF139 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|F139|" & ContaF139 & "|" & vbNewLine
            End If
            If ContaF150 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|F150|" & ContaF150 & "|" & vbNewLine
            End If
            If ContaF200 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|F200|" & ContaF200 & "|" & vbNewLine
            End If
            If ContaF205 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|F205|" & ContaF205 & "|" & vbNewLine
            End If
            If ContaF210 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|F210|" & ContaF210 & "|" & vbNewLine
            End If
            If ContaF211 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|F211|" & ContaF211 & "|" & vbNewLine
            End If
            If ContaF500 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|F500|" & ContaF500 & "|" & vbNewLine
            End If
            If ContaF509 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|F509|" & ContaF509 & "|" & vbNewLine
            End If
            If ContaF510 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|F510|" & ContaF510 & "|" & vbNewLine
            End If
            If ContaF519 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|F519|" & ContaF519 & "|" & vbNewLine
            End If
            If ContaF525 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|F525|" & ContaF525 & "|" & vbNewLine
            End If
            If ContaF550 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|F550|" & ContaF550 & "|" & vbNewLine
            End If
            If ContaF559 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|F559|" & ContaF559 & "|" & vbNewLine
            End If
            If ContaF560 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|F560|" & ContaF560 & "|" & vbNewLine
            End If
            If ContaF569 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|F569|" & ContaF569 & "|" & vbNewLine
            End If
            If ContaF600 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|F600|" & ContaF600 & "|" & vbNewLine
            End If
            If ContaF700 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|F700|" & ContaF700 & "|" & vbNewLine
            End If
            If ContaF800 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|F800|" & ContaF800 & "|" & vbNewLine
            End If
            If ContaF990 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|F990|" & ContaF990 & "|" & vbNewLine
            End If

            'BLOCO M
            If ContaM001 > 0 Then
                Conta9900 = Conta9900 + 1
                ' Blank lines between these checks have no effect. Only the order of the If blocks
                ' decides the order of the lines in Texto.
                Texto = Texto & "|9900|M001|" & ContaM001 & "|" & vbNewLine
            End If

            If ContaM100 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|M100|" & ContaM100 & "|" & vbNewLine
            End If

            If ContaM105 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|M105|" & ContaM105 & "|" & vbNewLine
            End If

            If ContaM110 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|M110|" & ContaM110 & "|" & vbNewLine
            End If

            If ContaM200 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|M200|" & ContaM200 & "|" & vbNewLine
            End If

            If ContaM210 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|M210|" & ContaM210 & "|" & vbNewLine
            End If

            If ContaM211 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|M211|" & ContaM211 & "|" & vbNewLine
            End If

            If ContaM220 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|M220|" & ContaM220 & "|" & vbNewLine
            End If
            If ContaM230 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|M230|" & ContaM230 & "|" & vbNewLine
            End If


            If ContaM300 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|M300|" & ContaM300 & "|" & vbNewLine
            End If

            If ContaM350 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|M350|" & ContaM350 & "|" & vbNewLine
            End If

            If ContaM400 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|M400|" & ContaM400 & "|" & vbNewLine
            End If

            If ContaM410 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|M410|" & ContaM410 & "|" & vbNewLine
            End If

            If ContaM500 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|M500|" & ContaM500 & "|" & vbNewLine
            End If
            If ContaM505 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|M505|" & ContaM505 & "|" & vbNewLine
            End If
            If ContaM510 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|M510|" & ContaM510 & "|" & vbNewLine
            End If
            If ContaM600 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|M600|" & ContaM600 & "|" & vbNewLine
            End If
            If ContaM610 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|M610|" & ContaM610 & "|" & vbNewLine
            End If
            If ContaM611 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|M611|" & ContaM611 & "|" & vbNewLine
            End If
            If ContaM620 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|M620|" & ContaM620 & "|" & vbNewLine
            End If
            If ContaM630 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|M630|" & ContaM630 & "|" & vbNewLine
            End If

            If ContaM700 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|M700|" & ContaM700 & "|" & vbNewLine
            End If

            If ContaM800 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|M800|" & ContaM800 & "|" & vbNewLine
            End If
            If ContaM810 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|M810|" & ContaM810 & "|" & vbNewLine
            End If

            If ContaM990 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|M990|" & ContaM990 & "|" & vbNewLine
            End If

            'Bloco 1
            If Conta1001 > 0 Then
                Conta9900 = Conta9900 + 1
                ' Group 1 works the same way. With all its counters zero in the small example,
                ' Conta9900 is still 8 when the block-9 steps start.
                Texto = Texto & "|9900|1001|" & Conta1001 & "|" & vbNewLine
            End If

            If Conta1010 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|1010|" & Conta1010 & "|" & vbNewLine
            End If

            If Conta1020 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|1020|" & Conta1020 & "|" & vbNewLine
            End If

            If Conta1100 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|1100|" & Conta1100 & "|" & vbNewLine
            End If

            If Conta1101 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|1101|" & Conta1101 & "|" & vbNewLine
            End If

            If Conta1102 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|1102|" & Conta1102 & "|" & vbNewLine
            End If

            If Conta1200 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|1200|" & Conta1200 & "|" & vbNewLine
            End If

            If Conta1210 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|1210|" & Conta1210 & "|" & vbNewLine
            End If

            If Conta1220 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|1220|" & Conta1220 & "|" & vbNewLine
            End If

            If Conta1300 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|1300|" & Conta1300 & "|" & vbNewLine
            End If

            If Conta1500 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|1500|" & Conta1500 & "|" & vbNewLine
            End If

            If Conta1501 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|1501|" & Conta1501 & "|" & vbNewLine
            End If

            If Conta1502 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|1502|" & Conta1502 & "|" & vbNewLine
            End If

            If Conta1600 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|1600|" & Conta1600 & "|" & vbNewLine
            End If

            If Conta1610 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|1610|" & Conta1610 & "|" & vbNewLine
            End If

            If Conta1620 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|1620|" & Conta1620 & "|" & vbNewLine
            End If
            If Conta1700 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|1700|" & Conta1700 & "|" & vbNewLine
            End If
            If Conta1800 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|1800|" & Conta1800 & "|" & vbNewLine
            End If
            If Conta1990 > 0 Then
                Conta9900 = Conta9900 + 1
                ' 1990 is the last type whose own counter decides whether its line is written.
                ' From here on, the lines depend on Conta9001 and on Conta9900 instead.
                Texto = Texto & "|9900|1990|" & Conta1990 & "|" & vbNewLine
            End If
            'Bloco 9

            If Conta9001 > 0 Then
                ' Adds 3, not 1: one for this 9001 line and two held in advance for the 9990 and
                ' 9999 lines, which are appended after the self-count is written. With 50 lines
                ' counted so far, Conta9900 becomes 53.
                Conta9900 = Conta9900 + 3
                ' In the small example Conta9001 = 1, so Conta9900 goes from 8 to 11 and
                ' "|9900|9001|1|" is appended.
                Texto = Texto & "|9900|9001|" & Conta9001 & "|" & vbNewLine
            End If

            ' From here on every condition tests Conta9900, not the counter of the type being
            ' listed. Conta9900 is above zero as soon as any earlier line was counted, so the
            ' 9900, 9990 and 9999 lines and the total appear together or not at all.
            If Conta9900 > 0 Then
                ' In the small example Conta9900 goes from 11 to 12. The 12 written then matches
                ' the twelve 9900 lines in the output: 0000, 0001, 0150, 0990, C001, C100, C170,
                ' C990, 9001, 9900, 9990 and 9999.
                Conta9900 = Conta9900 + 1
                ' The increment comes before the write so the self-count includes this line.
                ' Continuing the example, 53 becomes 54 and "|9900|9900|54|" is written. That
                ' covers the 50 earlier lines plus 9001, this line, 9990 and 9999.
                Texto = Texto & "|9900|9900|" & Conta9900 & "|" & vbNewLine
            End If

            ' In the small example Conta9900 goes from 12 to 13, while the 12 already written into
            ' the 9900 self-count line stays as it is.
            If Conta9900 > 0 Then
                Conta9900 = Conta9900 + 1
                ' The line counts for 9990 and 9999 are fixed at 1. This increment and the one
                ' below were already covered by the +3 above, so they leave the 54 already written
                ' unchanged. They only raise Conta9900 for the total at the end, to 56 in the
                ' example.
                Texto = Texto & "|9900|9990|1|" & vbNewLine
            End If

            If Conta9900 > 0 Then
                ' In the small example Conta9900 goes from 13 to 14, its final value. The appended
                ' string "|9900|9999|1|" does not depend on it.
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|9999|1|" & vbNewLine
            End If

            ' In the small example, 14 from Conta9900 plus 1 from Conta9001 gives "|9990|15|".
            ' When Conta9001 is zero, the number written is Conta9900 alone.
            If Conta9900 > 0 Then
                ' + binds tighter than &, so the two counters are added before the result is
                ' joined into the text. In the example, with Conta9001 = 1, this writes
                ' "|9990|57|". No line break is appended after this line.
                Texto = Texto & "|9990|" & Conta9900 + Conta9001 & "|"
            End If
            ' This is called even when no counter was above zero. In that case Texto is passed on
            ' exactly as it was on entry.
            GravaArquivo(Arquivo, Texto)
            ' Assigning the function name sets its return value. This is the last statement in the
            ' Try, so a True result means the text was built and GravaArquivo returned without
            ' throwing.
            Registro_9900 = True
        Catch ex As Exception
            ' Any exception raised while building the text or inside GravaArquivo ends up here.
            ' The user sees the error number and description, and the exception is not rethrown.
            MsgBox("Erro no sistema " & _
                "Função Registro 9001: " & Err.Number & " - " & Err.Description, MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
End Class
