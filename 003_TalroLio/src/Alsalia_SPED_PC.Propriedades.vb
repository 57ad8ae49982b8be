' Stores, for one generated file, a running line count for each record type plus the text being
' assembled and the target file name, each as a read/write property that implements a member of
' SPED_PC. The properties only hold values. Counting, formatting and writing are done by calling
' code, which in Alsalia_SPED_FI writes a line with GravaArquivo(Arquivo, Texto) and then raises
' that record's counter by one. The constructor zeroes every counter before any line is counted
' and leaves Texto and Arquivo for the caller to assign. Nothing here checks or converts a value,
' so what each count means is kept by its callers.
Partial Public Class Alsalia_SPED_PC
    Inherits Alsalia_Funcao
    Implements SPED_PC

    ''' <summary>
    ''' Holds one counter per record type, plus the file text and file name. All of them are
    ''' reachable through SPED_PC, so code that holds only that interface can read and change every
    ''' value. Visual Basic runs the parameterless constructor of Alsalia_Funcao before the first
    ''' line here. Any value that constructor leaves in these counters is then replaced by zero.
    ''' Each line assigns through the public property setter, not the field. So any check or side
    ''' effect later added to a setter also runs once per counter while the object is being built.
    ''' </summary>
    Public Sub New()
        ' This constructor is where the counters go back to zero; the setters never reset
        ' anything. An instance reused for a second file keeps the first file's counts, and its
        ' closing totals would then include records from both files. Create a new instance per
        ' file, or zero every counter again before starting. The order of these assignments does
        ' not matter, because each setter touches only its own counter. Lines can be moved or
        ' regrouped without changing the result.
        Conta0000 = 0
        ' The block 0 assignments run from Conta0000 to Conta0990, nineteen in all, in the same
        ' order as the block 0 properties declared below. Keeping that order lets a missing or
        ' misspelled line be found by reading the two lists side by side.
        Conta0001 = 0
        Conta0100 = 0
        Conta0110 = 0
        Conta0111 = 0
        Conta0120 = 0
        Conta0140 = 0
        Conta0145 = 0
        Conta0150 = 0
        Conta0190 = 0
        Conta0200 = 0
        Conta0205 = 0
        Conta0206 = 0
        Conta0208 = 0
        Conta0400 = 0
        Conta0450 = 0
        Conta0500 = 0
        Conta0600 = 0
        ' Each block's group here ends with its 990 counter, and the whole list ends with
        ' Conta9999. A new counter placed inside its block's group, before that group's 990 line,
        ' keeps this list parallel to the property declarations.
        Conta0990 = 0
        ' Block A has eight assignments, ContaA001 through ContaA990, one for each block A
        ' property declared below, in the same order.
        ContaA001 = 0
        ContaA010 = 0
        ContaA100 = 0
        ContaA110 = 0
        ContaA111 = 0
        ContaA120 = 0
        ContaA170 = 0
        ContaA990 = 0
        ' Block C is the largest group, with 68 assignments from ContaC001 to ContaC990, in the
        ' same order as its properties. A repeated line changes nothing, since assigning zero
        ' twice still leaves zero. When checking this group against the properties, the thing to
        ' look for is a name that is absent.
        ContaC001 = 0
        ContaC010 = 0
        ContaC100 = 0
        ContaC105 = 0
        ContaC110 = 0
        ContaC111 = 0
        ContaC112 = 0
        ContaC113 = 0
        ContaC114 = 0
        ContaC115 = 0
        ContaC120 = 0
        ContaC130 = 0
        ContaC140 = 0
        ContaC141 = 0
        ContaC160 = 0
        ContaC165 = 0
        ContaC170 = 0
        ContaC171 = 0
        ContaC172 = 0
        ContaC173 = 0
        ContaC174 = 0
        ContaC175 = 0
        ContaC176 = 0
        ContaC177 = 0
        ContaC178 = 0
        ContaC179 = 0
        ContaC180 = 0
        ContaC181 = 0
        ContaC185 = 0
        ContaC188 = 0
        ContaC190 = 0
        ContaC191 = 0
        ContaC195 = 0
        ContaC197 = 0
        ContaC198 = 0
        ContaC199 = 0
        ContaC300 = 0
        ContaC310 = 0
        ContaC320 = 0
        ContaC321 = 0
        ContaC350 = 0
        ContaC360 = 0
        ContaC370 = 0
        ContaC380 = 0
        ContaC381 = 0
        ContaC385 = 0
        ContaC395 = 0
        ContaC396 = 0
        ContaC400 = 0
        ContaC405 = 0
        ContaC420 = 0
        ContaC425 = 0
        ContaC460 = 0
        ContaC470 = 0
        ContaC481 = 0
        ContaC485 = 0
        ContaC489 = 0
        ContaC490 = 0
        ContaC491 = 0
        ContaC495 = 0
        ContaC499 = 0
        ContaC609 = 0
        ContaC830 = 0
        ContaC860 = 0
        ContaC870 = 0
        ContaC880 = 0
        ContaC890 = 0
        ContaC990 = 0
        ' Block 1 has 21 assignments, Conta1001 to Conta1990. They sit between blocks C and D
        ' here, just as the block 1 properties do below.
        Conta1001 = 0
        Conta1010 = 0
        Conta1020 = 0
        Conta1100 = 0
        Conta1101 = 0
        Conta1102 = 0
        Conta1200 = 0
        Conta1210 = 0
        Conta1220 = 0
        Conta1300 = 0
        Conta1500 = 0
        Conta1501 = 0
        Conta1502 = 0
        Conta1600 = 0
        Conta1610 = 0
        Conta1620 = 0
        Conta1700 = 0
        Conta1800 = 0
        Conta1809 = 0
        Conta1900 = 0
        Conta1990 = 0
        ' Block D has 23 assignments, from ContaD001 to ContaD990, so after construction each of
        ' them reads 0. For example, ContaD101 reads 0 before any D101 line has been counted.
        ContaD001 = 0
        ContaD010 = 0
        ContaD100 = 0
        ContaD101 = 0
        ContaD105 = 0
        ContaD111 = 0
        ContaD200 = 0
        ContaD201 = 0
        ContaD205 = 0
        ContaD209 = 0
        ContaD300 = 0
        ContaD309 = 0
        ContaD350 = 0
        ContaD359 = 0
        ContaD500 = 0
        ContaD501 = 0
        ContaD505 = 0
        ContaD509 = 0
        ContaD600 = 0
        ContaD601 = 0
        ContaD605 = 0
        ContaD609 = 0
        ContaD990 = 0
        ' Block F has 26 assignments, ContaF001 to ContaF990, and each one sets the constant 0
        ' rather than copying another counter.
        ContaF001 = 0
        ContaF010 = 0
        ContaF100 = 0
        ContaF111 = 0
        ContaF120 = 0
        ContaF129 = 0
        ContaF130 = 0
        ContaF139 = 0
        ContaF150 = 0
        ContaF200 = 0
        ContaF205 = 0
        ContaF210 = 0
        ContaF211 = 0
        ContaF500 = 0
        ContaF509 = 0
        ContaF510 = 0
        ContaF519 = 0
        ContaF525 = 0
        ContaF550 = 0
        ContaF559 = 0
        ContaF560 = 0
        ContaF569 = 0
        ContaF600 = 0
        ContaF700 = 0
        ContaF800 = 0
        ContaF990 = 0
        ' The 25 block M assignments name the same counters, in the same order, that Registro_M990
        ' in Alsalia_SPED_FI adds into its closing total. Comparing the two lists is a quick check
        ' when a block M record type is added to either place.
        ContaM001 = 0
        ContaM100 = 0
        ContaM105 = 0
        ContaM110 = 0
        ContaM200 = 0
        ContaM210 = 0
        ContaM211 = 0
        ContaM220 = 0
        ContaM230 = 0
        ContaM300 = 0
        ContaM350 = 0
        ContaM400 = 0
        ContaM410 = 0
        ContaM500 = 0
        ContaM505 = 0
        ContaM510 = 0
        ContaM600 = 0
        ContaM610 = 0
        ContaM611 = 0
        ContaM620 = 0
        ContaM630 = 0
        ContaM700 = 0
        ContaM800 = 0
        ContaM810 = 0
        ContaM990 = 0
        ' The block 9 counters are zeroed along with the rest. This way the closing totals written
        ' from them start from this instance's counts alone.
        Conta9001 = 0
        Conta9900 = 0
        Conta9990 = 0
        ' A counter added to SPED_PC needs three things: its own property here with an Implements
        ' clause, a matching member in SPED_PC, and a zero assignment in this constructor. Without
        ' the assignment, its starting value depends on the field's own initial value rather than
        ' on this constructor.
        Conta9999 = 0
    End Sub

#Region "Propriedades Diversas"
    ''' <summary>
    ''' Texto holds the file's text and is stored exactly as given, Nothing included. Strings cannot
    ''' be changed in place, so text built line by line must be written back each time, as in Texto
    ''' = Texto &amp; line. Appending to a local variable leaves this property unchanged until it is
    ''' reassigned.
    ''' </summary>
    Public Property Texto() As String Implements SPED_PC.Texto
        Get
            ' The getter hands back the stored string as is, without trimming or changing it. If
            ' the stored value is Nothing, Texto = Texto & line still works, because & treats
            ' Nothing as an empty string. A member call such as Texto.Length on that same value
            ' throws NullReferenceException instead.
            Return _Texto
        End Get
        Set(ByVal Value As String)
            ' Each assignment replaces the previous string outright. A record writer that begins a
            ' line with Texto = "|M600|", as those in Alsalia_SPED_FI do, throws away the earlier
            ' line's text. That text must therefore be written out before the next record starts
            ' building.
            _Texto = Value
        End Set
    End Property

    ''' <summary>
    ''' Arquivo holds the file name and is stored exactly as given, with no check on path, extension
    ''' or emptiness. Any such check belongs to the code that writes the file. The constructor
    ''' assigns neither Arquivo nor Texto.
    ''' </summary>
    Public Property Arquivo() As String Implements SPED_PC.Arquivo
        Get
            Return _Arquivo
        End Get
        Set(ByVal Value As String)
            ' Storing a new name has no effect on lines already written. A writer that reads
            ' Arquivo on every call, as GravaArquivo(Arquivo, Texto) does in Alsalia_SPED_FI,
            ' passes the new name on its next call. Changing this partway through a file therefore
            ' splits the output between two names.
            _Arquivo = Value
        End Set
    End Property

    ''' <summary>
    ''' Each counter is a 32-bit Integer. With Visual Basic's default integer overflow checking, a
    ''' counter at 2147483647 raised by one throws OverflowException instead of wrapping to a
    ''' negative number. The setter stores any value it is given, including negative numbers, with
    ''' no range check. Keeping the value a real line count is the caller's job. For example, if
    ''' every record written adds one, writing 4 lines of a type leaves its counter at 4.
    ''' </summary>
    Public Property Conta0000() As Integer Implements SPED_PC.Conta0000
        Get
            ' Reading has no side effect, because the getter returns the field and changes
            ' nothing. A closing total may read the same counter several times and get the same
            ' number each time, as long as no line is counted in between.
            Return _Conta0000
        End Get
        Set(ByVal Value As Integer)
            ' A compound statement such as Conta0000 += 1 runs the getter above, adds one, and
            ' only then calls this setter with the result. If the addition overflows, the
            ' exception comes from the addition itself. This setter is then never called, and the
            ' counter keeps 2147483647.
            _Conta0000 = Value
        End Set
    End Property

    ''' <summary>
    ''' In Visual Basic the Implements clause, not the property name, ties this property to
    ''' SPED_PC.Conta0001. Renaming only the property keeps code that reaches it through SPED_PC
    ''' compiling. Code that uses the class type with the old name stops compiling.
    ''' </summary>
    Public Property Conta0001() As Integer Implements SPED_PC.Conta0001
        Get
            ' Integer is a value type, so the getter returns a copy of the count. A caller that
            ' stores it in a local variable and raises the local leaves this counter unchanged
            ' until it assigns the result back through the setter.
            Return _Conta0001
        End Get
        Set(ByVal Value As Integer)
            ' Assigning 0 here resets this one counter and leaves all the others as they are. This
            ' restarts a single record type's count without building a new instance.
            _Conta0001 = Value
        End Set
    End Property

    Public Property Conta0100() As Integer Implements SPED_PC.Conta0100
        Get
            ' A sum of counters, as a closing total forms, is itself Integer arithmetic. It throws
            ' OverflowException once the total passes 2147483647, even when every counter added is
            ' in range on its own. For example, two counters at 1500000000 each already exceed it
            ' when added.
            Return _Conta0100
        End Get
        Set(ByVal Value As Integer)
            _Conta0100 = Value
        End Set
    End Property

    Public Property Conta0110() As Integer Implements SPED_PC.Conta0110
        Get
            Return _Conta0110
        End Get
        Set(ByVal Value As Integer)
            _Conta0110 = Value
        End Set
    End Property

    ''' <summary>
    ''' When a counter is added by copying a neighbouring property, the getter, the setter and the
    ''' Implements clause all need the new name. A getter or setter left pointing at the neighbour's
    ''' backing field still compiles. The two counters would then read or change each other's value.
    ''' </summary>
    Public Property Conta0111() As Integer Implements SPED_PC.Conta0111
        Get
            Return _Conta0111
        End Get
        Set(ByVal Value As Integer)
            _Conta0111 = Value
        End Set
    End Property

    Public Property Conta0120() As Integer Implements SPED_PC.Conta0120
        Get
            Return _Conta0120
        End Get
        Set(ByVal Value As Integer)
            _Conta0120 = Value
        End Set
    End Property

    ''' <summary>
    ''' When a count or a sum of counts is joined to text with &amp;, as Registro_M990 in
    ''' Alsalia_SPED_FI does with its total, an Integer becomes plain digits with no thousands
    ''' separator. So 1234 becomes "1234" whatever the current culture.
    ''' </summary>
    Public Property Conta0140() As Integer Implements SPED_PC.Conta0140
        Get
            Return _Conta0140
        End Get
        Set(ByVal Value As Integer)
            _Conta0140 = Value
        End Set
    End Property

    Public Property Conta0145() As Integer Implements SPED_PC.Conta0145
        Get
            Return _Conta0145
        End Get
        Set(ByVal Value As Integer)
            _Conta0145 = Value
        End Set
    End Property

    Public Property Conta0150() As Integer Implements SPED_PC.Conta0150
        Get
            Return _Conta0150
        End Get
        Set(ByVal Value As Integer)
            _Conta0150 = Value
        End Set
    End Property

    Public Property Conta0190() As Integer Implements SPED_PC.Conta0190
        Get
            Return _Conta0190
        End Get
        Set(ByVal Value As Integer)
            _Conta0190 = Value
        End Set
    End Property

    Public Property Conta0200() As Integer Implements SPED_PC.Conta0200
        Get
            Return _Conta0200
        End Get
        Set(ByVal Value As Integer)
            _Conta0200 = Value
        End Set
    End Property

    ''' <summary>
    ''' The property type must match the type of the SPED_PC member it implements. Widening a
    ''' counter to Long, for example, means changing that member in SPED_PC too, or this Implements
    ''' clause no longer compiles.
    ''' </summary>
    Public Property Conta0205() As Integer Implements SPED_PC.Conta0205
        Get
            Return _Conta0205
        End Get
        Set(ByVal Value As Integer)
            _Conta0205 = Value
        End Set
    End Property

    Public Property Conta0206() As Integer Implements SPED_PC.Conta0206
        Get
            Return _Conta0206
        End Get
        Set(ByVal Value As Integer)
            ' The setter does not compare the new value with the old one. Assigning the value the
            ' counter already holds still runs the assignment, and nothing afterwards tells the
            ' two cases apart.
            _Conta0206 = Value
        End Set
    End Property

    Public Property Conta0208() As Integer Implements SPED_PC.Conta0208
        Get
            Return _Conta0208
        End Get
        Set(ByVal Value As Integer)
            _Conta0208 = Value
        End Set
    End Property

    Public Property Conta0400() As Integer Implements SPED_PC.Conta0400
        Get
            Return _Conta0400
        End Get
        Set(ByVal Value As Integer)
            _Conta0400 = Value
        End Set
    End Property

    ''' <summary>
    ''' Code holding this object as SPED_PC and code holding it as Alsalia_SPED_PC run the same
    ''' getter and setter. A count raised through one reference is seen at once through the other.
    ''' </summary>
    Public Property Conta0450() As Integer Implements SPED_PC.Conta0450
        Get
            Return _Conta0450
        End Get
        Set(ByVal Value As Integer)
            _Conta0450 = Value
        End Set
    End Property

    Public Property Conta0500() As Integer Implements SPED_PC.Conta0500
        Get
            Return _Conta0500
        End Get
        Set(ByVal Value As Integer)
            _Conta0500 = Value
        End Set
    End Property

    Public Property Conta0600() As Integer Implements SPED_PC.Conta0600
        Get
            Return _Conta0600
        End Get
        Set(ByVal Value As Integer)
            ' No event is raised when a counter changes. Code that needs the current count has to
            ' read it through the getter at the moment it needs it, and it is not told of later
            ' changes.
            _Conta0600 = Value
        End Set
    End Property

    Public Property Conta0990() As Integer Implements SPED_PC.Conta0990
        Get
            ' Reading a counter partway through a file gives the lines counted so far. For
            ' example, after two of three lines of a type have been written and counted, its
            ' counter returns 2. A closing total read at that moment would come out one short.
            Return _Conta0990
        End Get
        Set(ByVal Value As Integer)
            _Conta0990 = Value
        End Set
    End Property

    ''' <summary>
    ''' The block A counters work like Conta0000. The getter returns the last value set, which is
    ''' zero until something assigns it. The setter has no side effect, so reading or writing one
    ''' counter never changes another.
    ''' </summary>
    Public Property ContaA001() As Integer Implements SPED_PC.ContaA001
        Get
            Return _ContaA001
        End Get
        Set(ByVal Value As Integer)
            _ContaA001 = Value
        End Set
    End Property

    ''' <summary>
    ''' A counter may be lowered as well as raised. ContaA010 -= 1 reads through the getter,
    ''' subtracts, and stores through the setter, the same path an increment takes.
    ''' </summary>
    Public Property ContaA010() As Integer Implements SPED_PC.ContaA010
        Get
            Return _ContaA010
        End Get
        Set(ByVal Value As Integer)
            _ContaA010 = Value
        End Set
    End Property

    Public Property ContaA100() As Integer Implements SPED_PC.ContaA100
        Get
            Return _ContaA100
        End Get
        Set(ByVal Value As Integer)
            _ContaA100 = Value
        End Set
    End Property

    Public Property ContaA110() As Integer Implements SPED_PC.ContaA110
        Get
            Return _ContaA110
        End Get
        Set(ByVal Value As Integer)
            _ContaA110 = Value
        End Set
    End Property

    Public Property ContaA111() As Integer Implements SPED_PC.ContaA111
        Get
            Return _ContaA111
        End Get
        Set(ByVal Value As Integer)
            _ContaA111 = Value
        End Set
    End Property

    Public Property ContaA120() As Integer Implements SPED_PC.ContaA120
        Get
            Return _ContaA120
        End Get
        Set(ByVal Value As Integer)
            _ContaA120 = Value
        End Set
    End Property

    Public Property ContaA170() As Integer Implements SPED_PC.ContaA170
        Get
            Return _ContaA170
        End Get
        Set(ByVal Value As Integer)
            _ContaA170 = Value
        End Set
    End Property

    Public Property ContaA990() As Integer Implements SPED_PC.ContaA990
        Get
            Return _ContaA990
        End Get
        Set(ByVal Value As Integer)
            _ContaA990 = Value
        End Set
    End Property

    ''' <summary>
    ''' The block C counters follow the same rule. Each record type has its own independent
    ''' property, so raising ContaC100 leaves ContaC170 and the other C counters untouched. Any
    ''' relation between a parent record's count and its child records' counts has to be kept by the
    ''' code that writes the records.
    ''' </summary>
    Public Property ContaC001() As Integer Implements SPED_PC.ContaC001
        Get
            Return _ContaC001
        End Get
        Set(ByVal Value As Integer)
            _ContaC001 = Value
        End Set
    End Property

    Public Property ContaC010() As Integer Implements SPED_PC.ContaC010
        Get
            Return _ContaC010
        End Get
        Set(ByVal Value As Integer)
            _ContaC010 = Value
        End Set
    End Property

    ''' <summary>
    ''' Because the counters are independent, a parent and its children are simply added side by
    ''' side in any total. For example, three C100 lines with two C170 lines each leave ContaC100 at
    ''' 3 and ContaC170 at 6, and adding the two gives 9 lines.
    ''' </summary>
    Public Property ContaC100() As Integer Implements SPED_PC.ContaC100
        Get
            Return _ContaC100
        End Get
        Set(ByVal Value As Integer)
            _ContaC100 = Value
        End Set
    End Property

    Public Property ContaC105() As Integer Implements SPED_PC.ContaC105
        Get
            Return _ContaC105
        End Get
        Set(ByVal Value As Integer)
            _ContaC105 = Value
        End Set
    End Property

    Public Property ContaC110() As Integer Implements SPED_PC.ContaC110
        Get
            Return _ContaC110
        End Get
        Set(ByVal Value As Integer)
            _ContaC110 = Value
        End Set
    End Property

    Public Property ContaC111() As Integer Implements SPED_PC.ContaC111
        Get
            Return _ContaC111
        End Get
        Set(ByVal Value As Integer)
            _ContaC111 = Value
        End Set
    End Property

    Public Property ContaC112() As Integer Implements SPED_PC.ContaC112
        Get
            Return _ContaC112
        End Get
        Set(ByVal Value As Integer)
            _ContaC112 = Value
        End Set
    End Property

    Public Property ContaC113() As Integer Implements SPED_PC.ContaC113
        Get
            Return _ContaC113
        End Get
        Set(ByVal Value As Integer)
            _ContaC113 = Value
        End Set
    End Property

    Public Property ContaC114() As Integer Implements SPED_PC.ContaC114
        Get
            Return _ContaC114
        End Get
        Set(ByVal Value As Integer)
            _ContaC114 = Value
        End Set
    End Property

    Public Property ContaC115() As Integer Implements SPED_PC.ContaC115
        Get
            Return _ContaC115
        End Get
        Set(ByVal Value As Integer)
            _ContaC115 = Value
        End Set
    End Property

    Public Property ContaC120() As Integer Implements SPED_PC.ContaC120
        Get
            Return _ContaC120
        End Get
        Set(ByVal Value As Integer)
            _ContaC120 = Value
        End Set
    End Property

    Public Property ContaC130() As Integer Implements SPED_PC.ContaC130
        Get
            Return _ContaC130
        End Get
        Set(ByVal Value As Integer)
            _ContaC130 = Value
        End Set
    End Property

    Public Property ContaC140() As Integer Implements SPED_PC.ContaC140
        Get
            Return _ContaC140
        End Get
        Set(ByVal Value As Integer)
            _ContaC140 = Value
        End Set
    End Property

    Public Property ContaC141() As Integer Implements SPED_PC.ContaC141
        Get
            Return _ContaC141
        End Get
        Set(ByVal Value As Integer)
            _ContaC141 = Value
        End Set
    End Property

    Public Property ContaC160() As Integer Implements SPED_PC.ContaC160
        Get
            Return _ContaC160
        End Get
        Set(ByVal Value As Integer)
            _ContaC160 = Value
        End Set
    End Property

    Public Property ContaC165() As Integer Implements SPED_PC.ContaC165
        Get
            Return _ContaC165
        End Get
        Set(ByVal Value As Integer)
            _ContaC165 = Value
        End Set
    End Property

    Public Property ContaC170() As Integer Implements SPED_PC.ContaC170
        Get
            Return _ContaC170
        End Get
        Set(ByVal Value As Integer)
            _ContaC170 = Value
        End Set
    End Property

    Public Property ContaC171() As Integer Implements SPED_PC.ContaC171
        Get
            Return _ContaC171
        End Get
        Set(ByVal Value As Integer)
            _ContaC171 = Value
        End Set
    End Property

    Public Property ContaC172() As Integer Implements SPED_PC.ContaC172
        Get
            Return _ContaC172
        End Get
        Set(ByVal Value As Integer)
            _ContaC172 = Value
        End Set
    End Property

    Public Property ContaC173() As Integer Implements SPED_PC.ContaC173
        Get
            Return _ContaC173
        End Get
        Set(ByVal Value As Integer)
            _ContaC173 = Value
        End Set
    End Property

    Public Property ContaC174() As Integer Implements SPED_PC.ContaC174
        Get
            Return _ContaC174
        End Get
        Set(ByVal Value As Integer)
            _ContaC174 = Value
        End Set
    End Property

    Public Property ContaC175() As Integer Implements SPED_PC.ContaC175
        Get
            Return _ContaC175
        End Get
        Set(ByVal Value As Integer)
            _ContaC175 = Value
        End Set
    End Property

    Public Property ContaC176() As Integer Implements SPED_PC.ContaC176
        Get
            Return _ContaC176
        End Get
        Set(ByVal Value As Integer)
            _ContaC176 = Value
        End Set
    End Property

    Public Property ContaC177() As Integer Implements SPED_PC.ContaC177
        Get
            Return _ContaC177
        End Get
        Set(ByVal Value As Integer)
            _ContaC177 = Value
        End Set
    End Property

    Public Property ContaC178() As Integer Implements SPED_PC.ContaC178
        Get
            Return _ContaC178
        End Get
        Set(ByVal Value As Integer)
            _ContaC178 = Value
        End Set
    End Property

    Public Property ContaC179() As Integer Implements SPED_PC.ContaC179
        Get
            Return _ContaC179
        End Get
        Set(ByVal Value As Integer)
            _ContaC179 = Value
        End Set
    End Property

    Public Property ContaC180() As Integer Implements SPED_PC.ContaC180
        Get
            Return _ContaC180
        End Get
        Set(ByVal Value As Integer)
            _ContaC180 = Value
        End Set
    End Property

    Public Property ContaC181() As Integer Implements SPED_PC.ContaC181
        Get
            Return _ContaC181
        End Get
        Set(ByVal Value As Integer)
            _ContaC181 = Value
        End Set
    End Property

    Public Property ContaC185() As Integer Implements SPED_PC.ContaC185
        Get
            Return _ContaC185
        End Get
        Set(ByVal Value As Integer)
            _ContaC185 = Value
        End Set
    End Property

    Public Property ContaC188() As Integer Implements SPED_PC.ContaC188
        Get
            Return _ContaC188
        End Get
        Set(ByVal Value As Integer)
            _ContaC188 = Value
        End Set
    End Property

    Public Property ContaC190() As Integer Implements SPED_PC.ContaC190
        Get
            Return _ContaC190
        End Get
        Set(ByVal Value As Integer)
            _ContaC190 = Value
        End Set
    End Property

    Public Property ContaC191() As Integer Implements SPED_PC.ContaC191
        Get
            Return _ContaC191
        End Get
        Set(ByVal Value As Integer)
            _ContaC191 = Value
        End Set
    End Property

    Public Property ContaC195() As Integer Implements SPED_PC.ContaC195
        Get
            Return _ContaC195
        End Get
        Set(ByVal Value As Integer)
            _ContaC195 = Value
        End Set
    End Property

    Public Property ContaC197() As Integer Implements SPED_PC.ContaC197
        Get
            Return _ContaC197
        End Get
        Set(ByVal Value As Integer)
            _ContaC197 = Value
        End Set
    End Property

    Public Property ContaC198() As Integer Implements SPED_PC.ContaC198
        Get
            Return _ContaC198
        End Get
        Set(ByVal Value As Integer)
            _ContaC198 = Value
        End Set
    End Property

    Public Property ContaC199() As Integer Implements SPED_PC.ContaC199
        Get
            Return _ContaC199
        End Get
        Set(ByVal Value As Integer)
            ' Assigning a count computed elsewhere, rather than raising it line by line, replaces
            ' the running value. For example, setting ContaC199 = 5 after two lines were already
            ' counted leaves 5, not 7.
            _ContaC199 = Value
        End Set
    End Property

    Public Property ContaC300() As Integer Implements SPED_PC.ContaC300
        Get
            Return _ContaC300
        End Get
        Set(ByVal Value As Integer)
            _ContaC300 = Value
        End Set
    End Property

    Public Property ContaC310() As Integer Implements SPED_PC.ContaC310
        Get
            Return _ContaC310
        End Get
        Set(ByVal Value As Integer)
            _ContaC310 = Value
        End Set
    End Property

    Public Property ContaC320() As Integer Implements SPED_PC.ContaC320
        Get
            Return _ContaC320
        End Get
        Set(ByVal Value As Integer)
            _ContaC320 = Value
        End Set
    End Property

    Public Property ContaC321() As Integer Implements SPED_PC.ContaC321
        Get
            Return _ContaC321
        End Get
        Set(ByVal Value As Integer)
            _ContaC321 = Value
        End Set
    End Property

    Public Property ContaC350() As Integer Implements SPED_PC.ContaC350
        Get
            Return _ContaC350
        End Get
        Set(ByVal Value As Integer)
            _ContaC350 = Value
        End Set
    End Property

    Public Property ContaC360() As Integer Implements SPED_PC.ContaC360
        Get
            Return _ContaC360
        End Get
        Set(ByVal Value As Integer)
            _ContaC360 = Value
        End Set
    End Property

    Public Property ContaC370() As Integer Implements SPED_PC.ContaC370
        Get
            Return _ContaC370
        End Get
        Set(ByVal Value As Integer)
            _ContaC370 = Value
        End Set
    End Property

    Public Property ContaC380() As Integer Implements SPED_PC.ContaC380
        Get
            Return _ContaC380
        End Get
        Set(ByVal Value As Integer)
            _ContaC380 = Value
        End Set
    End Property

    Public Property ContaC381() As Integer Implements SPED_PC.ContaC381
        Get
            Return _ContaC381
        End Get
        Set(ByVal Value As Integer)
            _ContaC381 = Value
        End Set
    End Property

    Public Property ContaC385() As Integer Implements SPED_PC.ContaC385
        Get
            Return _ContaC385
        End Get
        Set(ByVal Value As Integer)
            _ContaC385 = Value
        End Set
    End Property

    Public Property ContaC395() As Integer Implements SPED_PC.ContaC395
        Get
            Return _ContaC395
        End Get
        Set(ByVal Value As Integer)
            _ContaC395 = Value
        End Set
    End Property

    Public Property ContaC396() As Integer Implements SPED_PC.ContaC396
        Get
            Return _ContaC396
        End Get
        Set(ByVal Value As Integer)
            _ContaC396 = Value
        End Set
    End Property

    Public Property ContaC400() As Integer Implements SPED_PC.ContaC400
        Get
            Return _ContaC400
        End Get
        Set(ByVal Value As Integer)
            _ContaC400 = Value
        End Set
    End Property

    Public Property ContaC405() As Integer Implements SPED_PC.ContaC405
        Get
            Return _ContaC405
        End Get
        Set(ByVal Value As Integer)
            _ContaC405 = Value
        End Set
    End Property

    Public Property ContaC420() As Integer Implements SPED_PC.ContaC420
        Get
            Return _ContaC420
        End Get
        Set(ByVal Value As Integer)
            _ContaC420 = Value
        End Set
    End Property

    Public Property ContaC425() As Integer Implements SPED_PC.ContaC425
        Get
            Return _ContaC425
        End Get
        Set(ByVal Value As Integer)
            _ContaC425 = Value
        End Set
    End Property

    Public Property ContaC460() As Integer Implements SPED_PC.ContaC460
        Get
            Return _ContaC460
        End Get
        Set(ByVal Value As Integer)
            _ContaC460 = Value
        End Set
    End Property

    Public Property ContaC470() As Integer Implements SPED_PC.ContaC470
        Get
            Return _ContaC470
        End Get
        Set(ByVal Value As Integer)
            _ContaC470 = Value
        End Set
    End Property

    Public Property ContaC481() As Integer Implements SPED_PC.ContaC481
        Get
            Return _ContaC481
        End Get
        Set(ByVal Value As Integer)
            _ContaC481 = Value
        End Set
    End Property

    Public Property ContaC485() As Integer Implements SPED_PC.ContaC485
        Get
            Return _ContaC485
        End Get
        Set(ByVal Value As Integer)
            _ContaC485 = Value
        End Set
    End Property

    Public Property ContaC489() As Integer Implements SPED_PC.ContaC489
        Get
            Return _ContaC489
        End Get
        Set(ByVal Value As Integer)
            _ContaC489 = Value
        End Set
    End Property

    Public Property ContaC490() As Integer Implements SPED_PC.ContaC490
        Get
            Return _ContaC490
        End Get
        Set(ByVal Value As Integer)
            _ContaC490 = Value
        End Set
    End Property

    Public Property ContaC491() As Integer Implements SPED_PC.ContaC491
        Get
            Return _ContaC491
        End Get
        Set(ByVal Value As Integer)
            _ContaC491 = Value
        End Set
    End Property

    Public Property ContaC495() As Integer Implements SPED_PC.ContaC495
        Get
            Return _ContaC495
        End Get
        Set(ByVal Value As Integer)
            _ContaC495 = Value
        End Set
    End Property

    Public Property ContaC499() As Integer Implements SPED_PC.ContaC499
        Get
            Return _ContaC499
        End Get
        Set(ByVal Value As Integer)
            _ContaC499 = Value
        End Set
    End Property

    Public Property ContaC609() As Integer Implements SPED_PC.ContaC609
        Get
            Return _ContaC609
        End Get
        Set(ByVal Value As Integer)
            _ContaC609 = Value
        End Set
    End Property

    Public Property ContaC830() As Integer Implements SPED_PC.ContaC830
        Get
            Return _ContaC830
        End Get
        Set(ByVal Value As Integer)
            _ContaC830 = Value
        End Set
    End Property

    Public Property ContaC860() As Integer Implements SPED_PC.ContaC860
        Get
            Return _ContaC860
        End Get
        Set(ByVal Value As Integer)
            _ContaC860 = Value
        End Set
    End Property

    Public Property ContaC870() As Integer Implements SPED_PC.ContaC870
        Get
            Return _ContaC870
        End Get
        Set(ByVal Value As Integer)
            _ContaC870 = Value
        End Set
    End Property

    Public Property ContaC880() As Integer Implements SPED_PC.ContaC880
        Get
            Return _ContaC880
        End Get
        Set(ByVal Value As Integer)
            _ContaC880 = Value
        End Set
    End Property

    Public Property ContaC890() As Integer Implements SPED_PC.ContaC890
        Get
            Return _ContaC890
        End Get
        Set(ByVal Value As Integer)
            _ContaC890 = Value
        End Set
    End Property

    Public Property ContaC990() As Integer Implements SPED_PC.ContaC990
        Get
            ' Suppose a block's closing total is formed the way Registro_M990 in Alsalia_SPED_FI
            ' forms its own, with the 990 counter raised before the sum so the closing line counts
            ' itself. Then ContaC001 at 1, ContaC010 at 1, ContaC100 at 3, ContaC170 at 6 and
            ' ContaC990 raised to 1 add up to 12.
            Return _ContaC990
        End Get
        Set(ByVal Value As Integer)
            ' Neither accessor can throw, because the getter only returns a field and the setter
            ' only stores an Integer it has already been given. A conversion error, such as CInt
            ' on text that is not a number, happens in the calling code before this setter runs.
            _ContaC990 = Value
        End Set
    End Property

    ''' <summary>
    ''' The block 1 counters are plain storage like the others. Their position between the C and D
    ''' counters has no effect, because nothing here depends on the order in which properties are
    ''' declared or set.
    ''' </summary>
    Public Property Conta1001() As Integer Implements SPED_PC.Conta1001
        Get
            Return _Conta1001
        End Get
        Set(ByVal Value As Integer)
            _Conta1001 = Value
        End Set
    End Property

    Public Property Conta1010() As Integer Implements SPED_PC.Conta1010
        Get
            Return _Conta1010
        End Get
        Set(ByVal Value As Integer)
            _Conta1010 = Value
        End Set
    End Property

    Public Property Conta1020() As Integer Implements SPED_PC.Conta1020
        Get
            Return _Conta1020
        End Get
        Set(ByVal Value As Integer)
            _Conta1020 = Value
        End Set
    End Property

    Public Property Conta1100() As Integer Implements SPED_PC.Conta1100
        Get
            Return _Conta1100
        End Get
        Set(ByVal Value As Integer)
            _Conta1100 = Value
        End Set
    End Property

    Public Property Conta1101() As Integer Implements SPED_PC.Conta1101
        Get
            Return _Conta1101
        End Get
        Set(ByVal Value As Integer)
            _Conta1101 = Value
        End Set
    End Property

    Public Property Conta1102() As Integer Implements SPED_PC.Conta1102
        Get
            Return _Conta1102
        End Get
        Set(ByVal Value As Integer)
            _Conta1102 = Value
        End Set
    End Property

    Public Property Conta1200() As Integer Implements SPED_PC.Conta1200
        Get
            Return _Conta1200
        End Get
        Set(ByVal Value As Integer)
            _Conta1200 = Value
        End Set
    End Property

    Public Property Conta1210() As Integer Implements SPED_PC.Conta1210
        Get
            Return _Conta1210
        End Get
        Set(ByVal Value As Integer)
            ' Where implicit narrowing is allowed, with Option Strict Off, a Double assigned here
            ' is rounded to the nearest Integer, with halves going to the even number. So 2.5
            ' stores 2 and 3.5 stores 4. Under Option Strict On the same assignment needs an
            ' explicit CInt, which rounds the same way.
            _Conta1210 = Value
        End Set
    End Property

    Public Property Conta1220() As Integer Implements SPED_PC.Conta1220
        Get
            Return _Conta1220
        End Get
        Set(ByVal Value As Integer)
            _Conta1220 = Value
        End Set
    End Property

    Public Property Conta1300() As Integer Implements SPED_PC.Conta1300
        Get
            Return _Conta1300
        End Get
        Set(ByVal Value As Integer)
            _Conta1300 = Value
        End Set
    End Property

    Public Property Conta1500() As Integer Implements SPED_PC.Conta1500
        Get
            Return _Conta1500
        End Get
        Set(ByVal Value As Integer)
            _Conta1500 = Value
        End Set
    End Property

    Public Property Conta1501() As Integer Implements SPED_PC.Conta1501
        Get
            Return _Conta1501
        End Get
        Set(ByVal Value As Integer)
            _Conta1501 = Value
        End Set
    End Property

    Public Property Conta1502() As Integer Implements SPED_PC.Conta1502
        Get
            Return _Conta1502
        End Get
        Set(ByVal Value As Integer)
            _Conta1502 = Value
        End Set
    End Property

    Public Property Conta1600() As Integer Implements SPED_PC.Conta1600
        Get
            Return _Conta1600
        End Get
        Set(ByVal Value As Integer)
            _Conta1600 = Value
        End Set
    End Property

    Public Property Conta1610() As Integer Implements SPED_PC.Conta1610
        Get
            Return _Conta1610
        End Get
        Set(ByVal Value As Integer)
            _Conta1610 = Value
        End Set
    End Property

    Public Property Conta1620() As Integer Implements SPED_PC.Conta1620
        Get
            Return _Conta1620
        End Get
        Set(ByVal Value As Integer)
            _Conta1620 = Value
        End Set
    End Property

    Public Property Conta1700() As Integer Implements SPED_PC.Conta1700
        Get
            Return _Conta1700
        End Get
        Set(ByVal Value As Integer)
            _Conta1700 = Value
        End Set
    End Property

    Public Property Conta1800() As Integer Implements SPED_PC.Conta1800
        Get
            Return _Conta1800
        End Get
        Set(ByVal Value As Integer)
            _Conta1800 = Value
        End Set
    End Property

    Public Property Conta1809() As Integer Implements SPED_PC.Conta1809
        Get
            Return _Conta1809
        End Get
        Set(ByVal Value As Integer)
            _Conta1809 = Value
        End Set
    End Property

    Public Property Conta1900() As Integer Implements SPED_PC.Conta1900
        Get
            Return _Conta1900
        End Get
        Set(ByVal Value As Integer)
            _Conta1900 = Value
        End Set
    End Property

    Public Property Conta1990() As Integer Implements SPED_PC.Conta1990
        Get
            Return _Conta1990
        End Get
        Set(ByVal Value As Integer)
            ' The block 1 accessors, like every other pair here, touch only their own backing
            ' field. Setting Conta1990 has no effect on Conta1001 or any other counter.
            _Conta1990 = Value
        End Set
    End Property

    ''' <summary>
    ''' The block D counters follow the same rule: independent storage, zero after construction, any
    ''' Integer value accepted by the setter.
    ''' </summary>
    Public Property ContaD001() As Integer Implements SPED_PC.ContaD001
        Get
            Return _ContaD001
        End Get
        Set(ByVal Value As Integer)
            _ContaD001 = Value
        End Set
    End Property

    Public Property ContaD010() As Integer Implements SPED_PC.ContaD010
        Get
            Return _ContaD010
        End Get
        Set(ByVal Value As Integer)
            _ContaD010 = Value
        End Set
    End Property

    Public Property ContaD100() As Integer Implements SPED_PC.ContaD100
        Get
            ' Reading ContaD100 while D100 lines are still being written returns the count at that
            ' moment. For example, it returns 4 after the fourth line and 5 after the fifth, with
            ' no caching in between.
            Return _ContaD100
        End Get
        Set(ByVal Value As Integer)
            _ContaD100 = Value
        End Set
    End Property

    Public Property ContaD101() As Integer Implements SPED_PC.ContaD101
        Get
            Return _ContaD101
        End Get
        Set(ByVal Value As Integer)
            ' Raising a counter by more than one, as in ContaD101 += 3 after three lines are
            ' written together, goes through the same getter and setter as a single increment. The
            ' counter then moves, for example, from 4 to 7.
            _ContaD101 = Value
        End Set
    End Property

    Public Property ContaD105() As Integer Implements SPED_PC.ContaD105
        Get
            Return _ContaD105
        End Get
        Set(ByVal Value As Integer)
            _ContaD105 = Value
        End Set
    End Property

    Public Property ContaD111() As Integer Implements SPED_PC.ContaD111
        Get
            Return _ContaD111
        End Get
        Set(ByVal Value As Integer)
            _ContaD111 = Value
        End Set
    End Property

    Public Property ContaD200() As Integer Implements SPED_PC.ContaD200
        Get
            Return _ContaD200
        End Get
        Set(ByVal Value As Integer)
            _ContaD200 = Value
        End Set
    End Property

    Public Property ContaD201() As Integer Implements SPED_PC.ContaD201
        Get
            Return _ContaD201
        End Get
        Set(ByVal Value As Integer)
            _ContaD201 = Value
        End Set
    End Property

    Public Property ContaD205() As Integer Implements SPED_PC.ContaD205
        Get
            Return _ContaD205
        End Get
        Set(ByVal Value As Integer)
            _ContaD205 = Value
        End Set
    End Property

    Public Property ContaD209() As Integer Implements SPED_PC.ContaD209
        Get
            Return _ContaD209
        End Get
        Set(ByVal Value As Integer)
            _ContaD209 = Value
        End Set
    End Property

    Public Property ContaD300() As Integer Implements SPED_PC.ContaD300
        Get
            Return _ContaD300
        End Get
        Set(ByVal Value As Integer)
            _ContaD300 = Value
        End Set
    End Property

    Public Property ContaD309() As Integer Implements SPED_PC.ContaD309
        Get
            Return _ContaD309
        End Get
        Set(ByVal Value As Integer)
            ' A class must implement every member of the interfaces it declares. Deleting a
            ' property here without deleting its SPED_PC member therefore stops the class from
            ' compiling.
            _ContaD309 = Value
        End Set
    End Property
#End Region

End Class
