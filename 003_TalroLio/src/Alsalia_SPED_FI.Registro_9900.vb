' Builds the closing summary of a pipe-delimited SPED text file for the partial class
' Alsalia_SPED_FI, which callers reach through the SPED_FI interface. Data moves one way. Each
' per-record Conta counter is read once, Texto collects the output lines, Conta9900 tallies them,
' and GravaArquivo writes Texto to the path held in Arquivo. All of these are shared class state,
' and nothing here sets up the counters or Arquivo, so they must hold their final values before
' the call. A failure shows up only as a message box and a False result.
Partial Public Class Alsalia_SPED_FI
    Inherits Alsalia_Funcao
    Implements SPED_FI

    ''' <summary>
    ''' Writes the closing summary block and saves it to Arquivo. It writes one 9900 line for each
    ''' record type whose counter is above zero, then lines for 9900, 9990 and 9999, then the 9990
    ''' total. Conta9900 is never reset here, so it carries on from whatever value it holds on
    ''' entry, and a second call without resetting it elsewhere gives larger counts.
    ''' </summary>
    Public Function Registro_9900() As Boolean Implements SPED_FI.Registro_9900
        ' The whole body is inside one Try. The Catch has no Return, and a Visual Basic Function
        ' that ends without assigning its result returns the default for its type, so any
        ' exception makes the function return False. True comes only from the Return at the end of
        ' the Try.
        Try
            ' A record type with a zero or negative counter gets no 9900 line at all. Conta9900
            ' rises only when a line is written, so it stays equal to the number of 9900 lines
            ' emitted so far. The one exception is the 9001 block, which adds 3.
            If Conta0000 > 0 Then
                ' Worked start: with Conta9900 = 0 on entry and Conta0000 = 1, this step makes
                ' Conta9900 equal to 1, and Texto becomes "|9900|0000|1|" followed by a line
                ' break.
                Conta9900 = Conta9900 + 1
                ' This is the only line that assigns Texto instead of appending to it. When
                ' Conta0000 is zero, Texto keeps whatever it held on entry, and every later line
                ' is appended after that content.
                Texto = "|9900|" & "0000" & "|" & Conta0000 & "|" & vbNewLine
            End If
            ' Every block below takes the same two steps: increment Conta9900, then append
            ' "|9900|<type>|<count>|" and a line break. For example, Conta0150 = 12 gives
            ' "|9900|0150|12|". The blocks run in output order, so a new record type must go in
            ' its place in this sequence with both steps, or the count and the written lines drift
            ' apart.
            If Conta0001 > 0 Then
                ' The two statements in a block can be swapped without changing the text, because
                ' the line that is appended shows the record type's own counter, not Conta9900.
                ' Only the 9900 line near the end prints Conta9900 itself, and there the order
                ' does matter.
                Conta9900 = Conta9900 + 1
                ' vbNewLine is the carriage-return and line-feed pair, so each 9900 line written
                ' here ends with CR LF. The closing 9990 line is the only output line without one.
                Texto = Texto & "|9900|" & "0001" & "|" & Conta0001 & "|" & vbNewLine
            End If
            ' Each test stands alone. With Conta0001 = 0 and Conta0005 = 1, the 0001 line is
            ' simply absent, the 0005 line follows the 0000 line directly, and Conta9900 rises by
            ' one, not two.
            If Conta0005 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "0005" & "|" & Conta0005 & "|" & vbNewLine
            End If
            If Conta0015 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "0015" & "|" & Conta0015 & "|" & vbNewLine
            End If
            ' An integer counter is joined as its plain digits with no zero padding, so Conta0100
            ' = 7 gives "|9900|0100|7|" and Conta0100 = 120 gives "|9900|0100|120|".
            If Conta0100 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "0100" & "|" & Conta0100 & "|" & vbNewLine
            End If
            If Conta0150 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "0150" & "|" & Conta0150 & "|" & vbNewLine
            End If
            If Conta0175 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "0175" & "|" & Conta0175 & "|" & vbNewLine
            End If
            If Conta0190 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "0190" & "|" & Conta0190 & "|" & vbNewLine
            End If
            ' With Conta0200, Conta0205 and Conta0206 all positive, these three adjacent blocks
            ' add exactly 3 to Conta9900 and write their three lines in that order.
            If Conta0200 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "0200" & "|" & Conta0200 & "|" & vbNewLine
            End If
            If Conta0205 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "0205" & "|" & Conta0205 & "|" & vbNewLine
            End If
            If Conta0206 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "0206" & "|" & Conta0206 & "|" & vbNewLine
            End If
            If Conta0220 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "0220" & "|" & Conta0220 & "|" & vbNewLine
            End If
            If Conta0300 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "0300" & "|" & Conta0300 & "|" & vbNewLine
            End If
            If Conta0305 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "0305" & "|" & Conta0305 & "|" & vbNewLine
            End If
            ' No check looks at any counter other than its own. A positive Conta0460 with a zero
            ' Conta0450 still writes "|9900|0460|...|", and no 0450 line comes before it.
            If Conta0400 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "0400" & "|" & Conta0400 & "|" & vbNewLine
            End If
            If Conta0450 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "0450" & "|" & Conta0450 & "|" & vbNewLine
            End If
            If Conta0460 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "0460" & "|" & Conta0460 & "|" & vbNewLine
            End If
            If Conta0500 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "0500" & "|" & Conta0500 & "|" & vbNewLine
            End If
            If Conta0600 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "0600" & "|" & Conta0600 & "|" & vbNewLine
            End If
            ' The final value of Conta9900 depends only on which counters are positive, not on the
            ' order of these checks. Moving a block changes where its line sits in the file but
            ' changes no total. Here 0990 is the last entry of the 0 group.
            If Conta0990 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "0990" & "|" & Conta0990 & "|" & vbNewLine
            End If
            ' The C counters follow the 0 block. Their lines appear in the file in exactly the
            ' order of these checks, and the blank lines between groups have no effect on the
            ' output.
            If ContaC001 > 0 Then
                ' At this point Conta9900 holds its entry value plus one for each 0-group line.
                ' For example, from a zero start with only 0000, 0001, 0005, 0150 and 0990
                ' positive, it is 5 here and 6 after this increment.
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C001" & "|" & ContaC001 & "|" & vbNewLine
            End If
            If ContaC100 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C100" & "|" & ContaC100 & "|" & vbNewLine
            End If
            If ContaC105 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C105" & "|" & ContaC105 & "|" & vbNewLine
            End If

            ' C110 to C116 are seven adjacent checks. If all seven counters are positive, they add
            ' 7 to Conta9900 and write seven lines in ascending code order.
            If ContaC110 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C110" & "|" & ContaC110 & "|" & vbNewLine
            End If
            If ContaC111 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C111" & "|" & ContaC111 & "|" & vbNewLine
            End If
            If ContaC112 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C112" & "|" & ContaC112 & "|" & vbNewLine
            End If
            If ContaC113 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C113" & "|" & ContaC113 & "|" & vbNewLine
            End If
            If ContaC114 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C114" & "|" & ContaC114 & "|" & vbNewLine
            End If
            If ContaC115 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C115" & "|" & ContaC115 & "|" & vbNewLine
            End If
            If ContaC116 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C116" & "|" & ContaC116 & "|" & vbNewLine
            End If

            If ContaC120 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C120" & "|" & ContaC120 & "|" & vbNewLine
            End If
            If ContaC130 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C130" & "|" & ContaC130 & "|" & vbNewLine
            End If
            If ContaC140 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C140" & "|" & ContaC140 & "|" & vbNewLine
            End If
            If ContaC141 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C141" & "|" & ContaC141 & "|" & vbNewLine
            End If
            If ContaC160 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C160" & "|" & ContaC160 & "|" & vbNewLine
            End If
            If ContaC165 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C165" & "|" & ContaC165 & "|" & vbNewLine
            End If
            ' However many records the counter stands for, it produces a single line. ContaC170 =
            ' 250 gives "|9900|C170|250|" and raises Conta9900 by 1, not by 250, because Conta9900
            ' counts summary lines, not records.
            If ContaC170 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C170" & "|" & ContaC170 & "|" & vbNewLine
            End If
            If ContaC171 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C171" & "|" & ContaC171 & "|" & vbNewLine
            End If
            If ContaC172 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C172" & "|" & ContaC172 & "|" & vbNewLine
            End If
            If ContaC173 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C173" & "|" & ContaC173 & "|" & vbNewLine
            End If
            If ContaC174 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C174" & "|" & ContaC174 & "|" & vbNewLine
            End If
            If ContaC175 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C175" & "|" & ContaC175 & "|" & vbNewLine
            End If
            If ContaC176 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C176" & "|" & ContaC176 & "|" & vbNewLine
            End If
            If ContaC177 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C177" & "|" & ContaC177 & "|" & vbNewLine
            End If
            If ContaC178 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C178" & "|" & ContaC178 & "|" & vbNewLine
            End If
            If ContaC179 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C179" & "|" & ContaC179 & "|" & vbNewLine
            End If
            If ContaC190 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C190" & "|" & ContaC190 & "|" & vbNewLine
            End If
            If ContaC195 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C195" & "|" & ContaC195 & "|" & vbNewLine
            End If
            If ContaC197 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C197" & "|" & ContaC197 & "|" & vbNewLine
            End If

            ' C300, C310, C320, C321, C350, C370 and C390 form a run of seven checks, so this run
            ' adds between 0 and 7 to Conta9900.
            If ContaC300 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C300" & "|" & ContaC300 & "|" & vbNewLine
            End If
            If ContaC310 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C310" & "|" & ContaC310 & "|" & vbNewLine
            End If
            If ContaC320 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C320" & "|" & ContaC320 & "|" & vbNewLine
            End If
            If ContaC321 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C321" & "|" & ContaC321 & "|" & vbNewLine
            End If
            If ContaC350 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C350" & "|" & ContaC350 & "|" & vbNewLine
            End If
            If ContaC370 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C370" & "|" & ContaC370 & "|" & vbNewLine
            End If
            If ContaC390 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C390" & "|" & ContaC390 & "|" & vbNewLine
            End If


            ' The C400 run has nine checks, from C400 to C495, so it adds at most 9 to Conta9900,
            ' one for each positive counter.
            If ContaC400 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C400" & "|" & ContaC400 & "|" & vbNewLine
            End If
            If ContaC405 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C405" & "|" & ContaC405 & "|" & vbNewLine
            End If
            If ContaC410 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C410" & "|" & ContaC410 & "|" & vbNewLine
            End If
            If ContaC420 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C420" & "|" & ContaC420 & "|" & vbNewLine
            End If
            If ContaC425 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C425" & "|" & ContaC425 & "|" & vbNewLine
            End If
            If ContaC460 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C460" & "|" & ContaC460 & "|" & vbNewLine
            End If
            If ContaC470 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C470" & "|" & ContaC470 & "|" & vbNewLine
            End If
            If ContaC490 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C490" & "|" & ContaC490 & "|" & vbNewLine
            End If
            If ContaC495 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C495" & "|" & ContaC495 & "|" & vbNewLine
            End If


            ' Fifteen checks run from C500 through C990, and C990 is the last of them. Only the
            ' positive counters among them write lines.
            If ContaC500 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C500" & "|" & ContaC500 & "|" & vbNewLine
            End If
            If ContaC510 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C510" & "|" & ContaC510 & "|" & vbNewLine
            End If


            If ContaC590 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C590" & "|" & ContaC590 & "|" & vbNewLine
            End If
            If ContaC600 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C600" & "|" & ContaC600 & "|" & vbNewLine
            End If
            If ContaC601 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C601" & "|" & ContaC601 & "|" & vbNewLine
            End If
            If ContaC610 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C610" & "|" & ContaC610 & "|" & vbNewLine
            End If
            If ContaC690 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C690" & "|" & ContaC690 & "|" & vbNewLine
            End If
            If ContaC700 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C700" & "|" & ContaC700 & "|" & vbNewLine
            End If
            If ContaC790 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C790" & "|" & ContaC790 & "|" & vbNewLine
            End If
            If ContaC791 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C791" & "|" & ContaC791 & "|" & vbNewLine
            End If
            If ContaC800 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C800" & "|" & ContaC800 & "|" & vbNewLine
            End If
            If ContaC850 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C850" & "|" & ContaC850 & "|" & vbNewLine
            End If
            If ContaC860 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C860" & "|" & ContaC860 & "|" & vbNewLine
            End If
            If ContaC890 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C890" & "|" & ContaC890 & "|" & vbNewLine
            End If
            ' C990 is the last C check, so every C line comes before the D lines that follow. A C
            ' counter placed after this block would be written after C990.
            If ContaC990 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "C990" & "|" & ContaC990 & "|" & vbNewLine
            End If

            ' The D counters come after C990 and before the E block, in the same
            ' increment-then-append pattern.
            If ContaD001 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "D001" & "|" & ContaD001 & "|" & vbNewLine
            End If
            If ContaD010 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "D010" & "|" & ContaD010 & "|" & vbNewLine
            End If

            ' D100, D101, D105 and D111 are four adjacent checks, each adding 1 when its counter
            ' is positive.
            If ContaD100 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "D100" & "|" & ContaD100 & "|" & vbNewLine
            End If
            If ContaD101 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "D101" & "|" & ContaD101 & "|" & vbNewLine
            End If
            If ContaD105 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "D105" & "|" & ContaD105 & "|" & vbNewLine
            End If
            If ContaD111 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "D111" & "|" & ContaD111 & "|" & vbNewLine
            End If

            If ContaD200 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "D200" & "|" & ContaD200 & "|" & vbNewLine
            End If
            If ContaD201 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "D201" & "|" & ContaD201 & "|" & vbNewLine
            End If
            If ContaD205 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "D205" & "|" & ContaD205 & "|" & vbNewLine
            End If
            If ContaD209 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "D209" & "|" & ContaD209 & "|" & vbNewLine
            End If

            If ContaD300 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "D300" & "|" & ContaD300 & "|" & vbNewLine
            End If
            If ContaD309 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "D309" & "|" & ContaD309 & "|" & vbNewLine
            End If
            If ContaD350 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "D350" & "|" & ContaD350 & "|" & vbNewLine
            End If
            If ContaD359 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "D359" & "|" & ContaD359 & "|" & vbNewLine
            End If

            ' The D500 to D509 run is four independent checks. If all are positive they add 4. If
            ' only ContaD509 is positive, its line is written with no D500 line before it.
            If ContaD500 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "D500" & "|" & ContaD500 & "|" & vbNewLine
            End If
            If ContaD501 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "D501" & "|" & ContaD501 & "|" & vbNewLine
            End If
            If ContaD505 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "D505" & "|" & ContaD505 & "|" & vbNewLine
            End If
            If ContaD509 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "D509" & "|" & ContaD509 & "|" & vbNewLine
            End If

            If ContaD600 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "D600" & "|" & ContaD600 & "|" & vbNewLine
            End If
            If ContaD601 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "D601" & "|" & ContaD601 & "|" & vbNewLine
            End If
            If ContaD605 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "D605" & "|" & ContaD605 & "|" & vbNewLine
            End If
            If ContaD609 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "D609" & "|" & ContaD609 & "|" & vbNewLine
            End If

            ' Worked step: if Conta9900 is 30 when this block is reached and ContaD990 = 1, it
            ' leaves 31 and appends "|9900|D990|1|", which closes the D group in the output.
            If ContaD990 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "D990" & "|" & ContaD990 & "|" & vbNewLine
            End If
            ' The E, F, G, H and M blocks follow in this order. Each one ends with its own 990
            ' counter, which is reported like any other type.
            If ContaE001 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "E001" & "|" & ContaE001 & "|" & vbNewLine
            End If

            ' The E group has four checks here, E001, E100, E110 and E990, so it adds between 0
            ' and 4 to Conta9900.
            If ContaE100 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "E100" & "|" & ContaE100 & "|" & vbNewLine
            End If

            If ContaE110 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "E110" & "|" & ContaE110 & "|" & vbNewLine
            End If

            If ContaE990 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "E990" & "|" & ContaE990 & "|" & vbNewLine
            End If

            ' The F group has 26 checks from F001 to F990, so with every F counter positive it
            ' adds 26 to Conta9900 and writes 26 lines.
            If ContaF001 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "F001" & "|" & ContaF001 & "|" & vbNewLine
            End If

            If ContaF010 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "F010" & "|" & ContaF010 & "|" & vbNewLine
            End If
            If ContaF100 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "F100" & "|" & ContaF100 & "|" & vbNewLine
            End If
            If ContaF111 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "F111" & "|" & ContaF111 & "|" & vbNewLine
            End If
            If ContaF120 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "F120" & "|" & ContaF120 & "|" & vbNewLine
            End If
            If ContaF129 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "F129" & "|" & ContaF129 & "|" & vbNewLine
            End If
            If ContaF130 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "F130" & "|" & ContaF130 & "|" & vbNewLine
            End If
            If ContaF139 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "F139" & "|" & ContaF139 & "|" & vbNewLine
            End If
            If ContaF150 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "F150" & "|" & ContaF150 & "|" & vbNewLine
            End If

            ' F200, F205, F210 and F211 are four checks, and each writes at most one line whatever
            ' value its counter holds.
            If ContaF200 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "F200" & "|" & ContaF200 & "|" & vbNewLine
            End If
            If ContaF205 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "F205" & "|" & ContaF205 & "|" & vbNewLine
            End If

            If ContaF210 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "F210" & "|" & ContaF210 & "|" & vbNewLine
            End If
            If ContaF211 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "F211" & "|" & ContaF211 & "|" & vbNewLine
            End If

            ' The F500 run has nine checks, F500 through F569, so it adds between 0 and 9 to
            ' Conta9900.
            If ContaF500 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "F500" & "|" & ContaF500 & "|" & vbNewLine
            End If

            If ContaF509 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "F509" & "|" & ContaF509 & "|" & vbNewLine
            End If
            If ContaF510 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "F510" & "|" & ContaF510 & "|" & vbNewLine
            End If
            If ContaF519 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "F519" & "|" & ContaF519 & "|" & vbNewLine
            End If
            If ContaF525 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "F525" & "|" & ContaF525 & "|" & vbNewLine
            End If
            If ContaF550 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "F550" & "|" & ContaF550 & "|" & vbNewLine
            End If
            If ContaF559 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "F559" & "|" & ContaF559 & "|" & vbNewLine
            End If
            If ContaF560 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "F560" & "|" & ContaF560 & "|" & vbNewLine
            End If
            If ContaF569 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "F569" & "|" & ContaF569 & "|" & vbNewLine
            End If

            If ContaF600 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "F600" & "|" & ContaF600 & "|" & vbNewLine
            End If
            If ContaF700 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "F700" & "|" & ContaF700 & "|" & vbNewLine
            End If
            If ContaF800 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "F800" & "|" & ContaF800 & "|" & vbNewLine
            End If

            ' F990 is the last F check. The G lines that follow are appended directly after it,
            ' with no separator beyond the line break each line already has.
            If ContaF990 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "F990" & "|" & ContaF990 & "|" & vbNewLine
            End If
            ' G and H each have only their 001 and 990 checks, so each group adds at most 2 to
            ' Conta9900 and writes nothing when both of its counters are zero.
            If ContaG001 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "G001" & "|" & ContaG001 & "|" & vbNewLine
            End If
            If ContaG990 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "G990" & "|" & ContaG990 & "|" & vbNewLine
            End If

            If ContaH001 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "H001" & "|" & ContaH001 & "|" & vbNewLine
            End If
            If ContaH990 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "H990" & "|" & ContaH990 & "|" & vbNewLine
            End If

            ' The M group has 25 checks from M001 to M990, and each positive counter adds exactly
            ' one line and one to Conta9900.
            If ContaM001 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "M001" & "|" & ContaM001 & "|" & vbNewLine
            End If

            If ContaM100 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "M100" & "|" & ContaM100 & "|" & vbNewLine
            End If
            If ContaM105 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "M105" & "|" & ContaM105 & "|" & vbNewLine
            End If
            If ContaM110 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "M110" & "|" & ContaM110 & "|" & vbNewLine
            End If

            If ContaM200 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "M200" & "|" & ContaM200 & "|" & vbNewLine
            End If
            If ContaM210 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "M210" & "|" & ContaM210 & "|" & vbNewLine
            End If
            If ContaM211 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "M211" & "|" & ContaM211 & "|" & vbNewLine
            End If
            If ContaM220 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "M220" & "|" & ContaM220 & "|" & vbNewLine
            End If
            If ContaM230 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "M230" & "|" & ContaM230 & "|" & vbNewLine
            End If

            If ContaM300 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "M300" & "|" & ContaM300 & "|" & vbNewLine
            End If
            If ContaM350 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "M350" & "|" & ContaM350 & "|" & vbNewLine
            End If

            ' M400 and M410 are a pair of adjacent checks. With ContaM400 = 2 and ContaM410 = 0,
            ' only "|9900|M400|2|" is written.
            If ContaM400 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "M400" & "|" & ContaM400 & "|" & vbNewLine
            End If
            If ContaM410 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "M410" & "|" & ContaM410 & "|" & vbNewLine
            End If

            If ContaM500 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "M500" & "|" & ContaM500 & "|" & vbNewLine
            End If
            If ContaM505 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "M505" & "|" & ContaM505 & "|" & vbNewLine
            End If
            If ContaM510 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "M510" & "|" & ContaM510 & "|" & vbNewLine
            End If

            If ContaM600 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "M600" & "|" & ContaM600 & "|" & vbNewLine
            End If
            If ContaM610 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "M610" & "|" & ContaM610 & "|" & vbNewLine
            End If
            If ContaM611 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "M611" & "|" & ContaM611 & "|" & vbNewLine
            End If
            If ContaM620 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "M620" & "|" & ContaM620 & "|" & vbNewLine
            End If
            If ContaM630 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "M630" & "|" & ContaM630 & "|" & vbNewLine
            End If
            If ContaM700 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "M700" & "|" & ContaM700 & "|" & vbNewLine
            End If

            ' M800 and M810 are the last M checks before M990, and they add at most 2 together.
            If ContaM800 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "M800" & "|" & ContaM800 & "|" & vbNewLine
            End If
            If ContaM810 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "M810" & "|" & ContaM810 & "|" & vbNewLine
            End If

            ' M990 closes the M group. Anything appended after this block lands in the 1 group or
            ' the closing lines.
            If ContaM990 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "M990" & "|" & ContaM990 & "|" & vbNewLine
            End If
            ' The 1 block is the last group read from the per-type counters. Everything after 1990
            ' depends on Conta9900 as it stands once all the checks above have run.
            If Conta1001 > 0 Then
                ' The 1 group has 19 checks from 1001 to 1990, so it adds at most 19 to Conta9900.
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "1001" & "|" & Conta1001 & "|" & vbNewLine
            End If
            If Conta1010 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "1010" & "|" & Conta1010 & "|" & vbNewLine
            End If
            If Conta1020 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "1020" & "|" & Conta1020 & "|" & vbNewLine
            End If
            If Conta1100 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "1100" & "|" & Conta1100 & "|" & vbNewLine
            End If
            If Conta1101 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "1101" & "|" & Conta1101 & "|" & vbNewLine
            End If
            If Conta1102 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "1102" & "|" & Conta1102 & "|" & vbNewLine
            End If
            ' 1200, 1210 and 1220 are three adjacent checks, followed by a separate check for
            ' 1300. Each one reads only its own counter.
            If Conta1200 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "1200" & "|" & Conta1200 & "|" & vbNewLine
            End If
            If Conta1210 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "1210" & "|" & Conta1210 & "|" & vbNewLine
            End If
            If Conta1220 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "1220" & "|" & Conta1220 & "|" & vbNewLine
            End If
            If Conta1300 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "1300" & "|" & Conta1300 & "|" & vbNewLine
            End If

            ' 1500, 1501 and 1502 are three checks. With Conta1500 = 4 and the other two at zero,
            ' the only line is "|9900|1500|4|".
            If Conta1500 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "1500" & "|" & Conta1500 & "|" & vbNewLine
            End If
            If Conta1501 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "1501" & "|" & Conta1501 & "|" & vbNewLine
            End If
            If Conta1502 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "1502" & "|" & Conta1502 & "|" & vbNewLine
            End If
            If Conta1600 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "1600" & "|" & Conta1600 & "|" & vbNewLine
            End If
            If Conta1610 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "1610" & "|" & Conta1610 & "|" & vbNewLine
            End If
            If Conta1620 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "1620" & "|" & Conta1620 & "|" & vbNewLine
            End If
            If Conta1700 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "1700" & "|" & Conta1700 & "|" & vbNewLine
            End If
            If Conta1800 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "1800" & "|" & Conta1800 & "|" & vbNewLine
            End If
            ' 1990 is the last check of the form "one line, plus one". After it, Conta9900 equals
            ' its entry value plus one for each positive counter read so far.
            If Conta1990 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "1990" & "|" & Conta1990 & "|" & vbNewLine
            End If
            ' Worked step: if Conta9900 is 40 on arrival and Conta9001 = 1, this block leaves 43
            ' while appending the single line "|9900|9001|1|". The 9900 line that follows then
            ' reads "|9900|9900|44|".
            If Conta9001 > 0 Then
                Conta9900 = Conta9900 + 3
                ' Conta9001 is used twice: here as the 9001 count, and again at the end, where it
                ' is added numerically to Conta9900 to form the 9990 total.
                Texto = Texto & "|9900|" & "9001" & "|" & Conta9001 & "|" & vbNewLine
            End If
            ' Conta9900 is incremented before it is joined to the text, so the 9900 line for type
            ' 9900 reports a count that includes itself. For example, with 40 lines already
            ' counted, the line reads "|9900|9900|41|". If Conta9900 entered at zero and no
            ' counter above was positive, this block and the three after it are all skipped, and
            ' no total line is written.
            If Conta9900 > 0 Then
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "9900" & "|" & Conta9900 & "|" & vbNewLine
            End If
            ' Once the previous block has run, Conta9900 is at least 1, so this test and the two
            ' after it are all true together or all false together. The 9990 and 9999 lines report
            ' a fixed 1. Their increments happen after the 9900 line has been written, so that
            ' line's count does not include them.
            If Conta9900 > 0 Then
                ' Smallest case: from a zero start with only Conta0000 = 1, Conta9900 is 1 before
                ' the 9900 block, 2 on the 9900 line, 3 after this step and 4 after the 9999 step,
                ' so the closing line reads "|9990|4|". The literal 1 here is joined as the text
                ' "1".
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "9990" & "|" & 1 & "|" & vbNewLine
            End If
            If Conta9900 > 0 Then
                ' The 9999 line ends with a line break like the others, so the closing 9990 total
                ' begins on its own line.
                Conta9900 = Conta9900 + 1
                Texto = Texto & "|9900|" & "9999" & "|" & 1 & "|" & vbNewLine
            End If
            ' No line break follows this line, so the text ends right after the final "|".
            If Conta9900 > 0 Then
                ' In Visual Basic "+" binds tighter than "&", so for numeric counters Conta9900 +
                ' Conta9001 is added as numbers before it is joined to the text. For example,
                ' Conta9900 = 45 and Conta9001 = 1 give "|9990|46|". Written with "&" instead, the
                ' result would be "|9990|451|".
                Texto = Texto & "|9990|" & Conta9900 + Conta9001 & "|"
            End If
            ' The file is saved only after the whole text is built. If anything above throws,
            ' control jumps to the Catch and nothing is written, while Texto and Conta9900 keep
            ' the partial values they had reached.
            GravaArquivo(Arquivo, Texto)
            ' This is reached only after GravaArquivo returns without throwing. The call is made
            ' as a statement, so no result from it is checked before True is returned.
            Return True
        Catch erro As Exception
            ' Visual Basic fills Err.Number and Err.Description from the caught exception. The
            ' error is shown to the user and not rethrown, so the caller receives no exception.
            MsgBox("Erro no sistema Função Registro 9001: " & Err.Number & " - " & Err.Description,
                MsgBoxStyle.Critical, "TalroLio")
        End Try
    End Function
End Class
