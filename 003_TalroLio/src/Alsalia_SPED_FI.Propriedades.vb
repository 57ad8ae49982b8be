' Keeps the state behind the SPED_FI interface: a large set of Integer counters and the Texto and
' Arquivo strings, each a read-write property over its own backing field. VB first runs the base
' class Alsalia_Funcao constructor, then the constructor here zeroes each counter through its
' setter, so every counter property in this file reads 0 on a new instance. From then on, callers
' own all changes to state. They read a count through a getter, work out a new value themselves,
' and write it back through the setter. No member links counters, derives totals or checks values,
' so the calling code alone decides what each count means.
Option Strict Off
Option Explicit On
Partial Public Class Alsalia_SPED_FI
    Inherits Alsalia_Funcao
    Implements SPED_FI

    ''' <summary>
    ''' Sets every record counter to zero through its property setter. Integer fields already start
    ''' at zero in .NET. Going through the setters means any logic later added to a setter also runs
    ''' when an instance is created.
    ''' </summary>
    Public Sub New()
        ' Each line assigns the property, not the backing field. The order of these lines matters
        ' only if a setter comes to depend on another counter. Each setter written in this file
        ' touches only its own field.
        Conta0000 = 0
        ' Before this line runs, VB has already called the parameterless constructor of
        ' Alsalia_Funcao and run any field initializers of this class. The zeros written from here
        ' on replace whatever an initializer put in these fields, and the base constructor has
        ' finished before any of them is written.
        Conta0001 = 0
        ' Worked case: with _Conta0001 at 0 after this line, a caller's obj.Conta0001 += 1 reads 0
        ' through the getter and passes 1 to the setter. Any tally kept in a counter starts from
        ' the zero written here.
        Conta0005 = 0
        Conta0015 = 0
        Conta0100 = 0
        Conta0150 = 0
        Conta0175 = 0
        Conta0190 = 0
        Conta0200 = 0
        Conta0205 = 0
        Conta0206 = 0
        Conta0220 = 0
        Conta0300 = 0
        Conta0305 = 0
        Conta0400 = 0
        Conta0450 = 0
        Conta0460 = 0
        Conta0500 = 0
        Conta0600 = 0
        ' Conta0990 gets its own zero like the counters above it, and nothing here ties it to
        ' them. If a caller then raises Conta0150 to 12 and Conta0200 to 30, Conta0990 still reads
        ' 0 until it is written directly.
        Conta0990 = 0
        ' Block C counters are reset in the same pass as block 0. A new instance carries no count
        ' from any block.
        ContaC001 = 0
        ' No getter is called during construction, so no counter's current value influences
        ' another's reset. Once this block has run, ContaC001 through ContaC990 all read 0.
        ContaC100 = 0
        ContaC105 = 0
        ContaC110 = 0
        ContaC111 = 0
        ContaC112 = 0
        ContaC113 = 0
        ContaC114 = 0
        ContaC115 = 0
        ContaC116 = 0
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
        ContaC190 = 0
        ContaC195 = 0
        ContaC197 = 0
        ContaC300 = 0
        ContaC310 = 0
        ContaC320 = 0
        ContaC321 = 0
        ContaC350 = 0
        ContaC370 = 0
        ContaC390 = 0
        ContaC400 = 0
        ContaC405 = 0
        ContaC410 = 0
        ContaC420 = 0
        ContaC425 = 0
        ContaC460 = 0
        ContaC470 = 0
        ContaC490 = 0
        ContaC495 = 0
        ContaC500 = 0
        ContaC510 = 0
        ContaC590 = 0
        ContaC600 = 0
        ContaC601 = 0
        ContaC610 = 0
        ContaC690 = 0
        ContaC700 = 0
        ContaC790 = 0
        ContaC791 = 0
        ContaC800 = 0
        ContaC850 = 0
        ContaC860 = 0
        ContaC890 = 0
        ' ContaC990 is the last counter zeroed in this block. Like Conta0990, it is a separate
        ' field and takes nothing from the block C values set above.
        ContaC990 = 0
        ' Block D counters start at zero here like the others. Nothing resets them again after
        ' construction, so a reused instance keeps its old counts unless a caller sets them back.
        ContaD001 = 0
        ' If a setter threw here, the constructor would stop and no instance would reach the
        ' caller. Each setter in this file does a single Integer store, which cannot throw for 0,
        ' so construction runs through to the end.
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
        ' The E, G and H counters are zeroed in the same run with no heading of their own. From
        ' Conta0000 to ContaH990, the order of these assignments follows the order of the property
        ' regions below.
        ContaE001 = 0
        ContaE100 = 0
        ContaE110 = 0
        ContaE990 = 0
        ContaG001 = 0
        ContaG990 = 0
        ContaH001 = 0
        ContaH990 = 0
        ' Counters whose names start with 1 are reset alongside the lettered blocks. After this
        ' line every counter named so far reads zero.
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
        ' With Option Explicit On, a misspelled name on any of these lines fails to compile. With
        ' it off, that name would silently become an implicit local variable and the real counter
        ' would be left untouched.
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
        ' Counters whose names start with F and M are reset the same way. They go through their
        ' properties just as the block 0 and block C counters above do.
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
        ' An instance built with New and never touched again reports 0 for each of these M
        ' counters. A caller therefore cannot tell from the value alone whether a count was never
        ' set or was set to 0.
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
        ' These are the last assignments. When the constructor returns, every counter listed here
        ' reads zero.
        Conta9001 = 0
        Conta9900 = 0
        Conta9990 = 0
        ' When this final setter returns, New ends with no return value or status. A caller learns
        ' about the counters only by reading the properties.
        Conta9999 = 0
    End Sub

    ''' <summary>
    ''' Holds the file text as given. The constructor never assigns it. The setter stores whatever
    ''' string it receives, Nothing or empty included, with no check.
    ''' </summary>
    Public Property Texto() As String Implements SPED_FI.Texto
        Get
            ' Inside a Get, assigning to the property's own name sets the return value; it does
            ' not call the setter. Reading Texto as an expression here would call this getter
            ' again and recurse.
            Texto = _Texto
        End Get
        Set(ByVal value As String)
            ' Strings are immutable in .NET, so storing the reference is enough. No trimming or
            ' validation is done.
            _Texto = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the file path. Like Texto, the constructor does not set it. The setter takes any
    ''' string without checking that the path exists or is well formed.
    ''' </summary>
    Public Property Arquivo() As String Implements SPED_FI.Arquivo
        Get
            ' Assigning to Arquivo inside its own Get sets the return value, as in Texto. It does
            ' not recurse.
            Arquivo = _Arquivo
        End Get
        Set(ByVal value As String)
            ' Storing the path does no I/O: nothing is opened, created or checked when it is set,
            ' so a path that names no file goes unnoticed at this point. Reading Arquivo back
            ' returns this same string reference.
            _Arquivo = value
        End Set
    End Property


#Region "Bloco 0 "

    ''' <summary>
    ''' Each counter is a plain Integer property over a backing field. Implements binds the name to
    ''' the SPED_FI member, so renaming the property or the interface member alone stops the class
    ''' from compiling.
    ''' </summary>
    Public Property Conta0000() As Integer Implements SPED_FI.Conta0000
        Get
            ' Returns the stored count unchanged. Nothing here computes or derives it.
            Conta0000 = _Conta0000
        End Get
        Set(ByVal value As Integer)
            ' Any Integer is accepted, negatives included, and no range is enforced. A caller that
            ' increments past 2,147,483,647 gets an OverflowException, because VB checks integer
            ' overflow by default.
            _Conta0000 = value
        End Set
    End Property


    ''' <summary>
    ''' Conta0001 is reached the same way whether the caller's variable is typed Alsalia_SPED_FI or
    ''' SPED_FI. The Implements clause maps the interface member onto this property, not onto a
    ''' separate one.
    ''' </summary>
    Public Property Conta0001() As Integer Implements SPED_FI.Conta0001
        Get
            ' In a Get block, a function-style assignment to the property name sets the value
            ' returned. If the block ended without one, VB would return 0 for an Integer property.
            Conta0001 = _Conta0001
        End Get
        Set(ByVal value As Integer)
            ' Conversion happens in the calling code before this setter runs. If the calling file
            ' has Option Strict Off, obj.Conta0001 = 2.5 passes 2 here and 3.5 passes 4, because
            ' VB rounds half to even when converting to Integer.
            _Conta0001 = value
        End Set
    End Property


    ''' <summary>
    ''' Because Conta0005 is a read-write property, it can still be passed to a ByRef Integer
    ''' parameter. VB copies the value in through the getter and, when the call returns, writes the
    ''' result back through the setter.
    ''' </summary>
    Public Property Conta0005() As Integer Implements SPED_FI.Conta0005
        Get
            Conta0005 = _Conta0005
        End Get
        Set(ByVal value As Integer)
            ' A caller that assigns Nothing to Conta0005 stores 0 here, because Nothing converts
            ' to the default value of Integer.
            _Conta0005 = value
        End Set
    End Property


    Public Property Conta0015() As Integer Implements SPED_FI.Conta0015
        Get
            Conta0015 = _Conta0015
        End Get
        Set(ByVal value As Integer)
            ' If the calling file has Option Strict Off, assigning the string "7" stores 7. A
            ' string such as "x" raises InvalidCastException during conversion, before this setter
            ' runs, so _Conta0015 keeps its old value.
            _Conta0015 = value
        End Set
    End Property


    ''' <summary>
    ''' Conta0100 takes no parameters. The empty parentheses after its name are optional in VB and
    ''' do not let it be called with arguments.
    ''' </summary>
    Public Property Conta0100() As Integer Implements SPED_FI.Conta0100
        Get
            Conta0100 = _Conta0100
        End Get
        Set(ByVal value As Integer)
            ' A Long such as 3000000000 assigned by a caller never reaches this line. Converting
            ' it to Integer throws OverflowException first, so the field is left unchanged.
            _Conta0100 = value
        End Set
    End Property


    Public Property Conta0150() As Integer Implements SPED_FI.Conta0150
        Get
            Conta0150 = _Conta0150
        End Get
        Set(ByVal value As Integer)
            ' The setter raises no event and calls no method, so code that shows or checks this
            ' count sees a change only when it reads Conta0150 again.
            _Conta0150 = value
        End Set
    End Property


    Public Property Conta0175() As Integer Implements SPED_FI.Conta0175
        Get
            Conta0175 = _Conta0175
        End Get
        Set(ByVal value As Integer)
            ' If the calling file has Option Strict Off, a Boolean True arrives here as -1, the VB
            ' conversion of True to Integer, and False arrives as 0.
            _Conta0175 = value
        End Set
    End Property


    Public Property Conta0190() As Integer Implements SPED_FI.Conta0190
        Get
            ' Late-bound callers, such as code using a variable of type Object under Option Strict
            ' Off, reach this getter by name at run time. For them, renaming Conta0190 fails only
            ' when that call runs, not at compile time.
            Conta0190 = _Conta0190
        End Get
        Set(ByVal value As Integer)
            _Conta0190 = value
        End Set
    End Property


    Public Property Conta0200() As Integer Implements SPED_FI.Conta0200
        Get
            Conta0200 = _Conta0200
        End Get
        Set(ByVal value As Integer)
            ' Writing the same value twice has no extra effect: _Conta0200 simply holds it again,
            ' with no duplicate check or side effect.
            _Conta0200 = value
        End Set
    End Property


    Public Property Conta0205() As Integer Implements SPED_FI.Conta0205
        Get
            Conta0205 = _Conta0205
        End Get
        Set(ByVal value As Integer)
            ' Negative values are stored as given. Setting -3 here and then adding 1 through +=
            ' leaves -2, with no clamp at zero.
            _Conta0205 = value
        End Set
    End Property


    Public Property Conta0206() As Integer Implements SPED_FI.Conta0206
        Get
            Conta0206 = _Conta0206
        End Get
        Set(ByVal value As Integer)
            _Conta0206 = value
        End Set
    End Property


    Public Property Conta0220() As Integer Implements SPED_FI.Conta0220
        Get
            Conta0220 = _Conta0220
        End Get
        Set(ByVal value As Integer)
            _Conta0220 = value
        End Set
    End Property


    Public Property Conta0300() As Integer Implements SPED_FI.Conta0300
        Get
            ' Each getter is a plain field read. Reading Conta0300 many times in a loop returns
            ' the same number each time unless a setter ran in between.
            Conta0300 = _Conta0300
        End Get
        Set(ByVal value As Integer)
            _Conta0300 = value
        End Set
    End Property


    Public Property Conta0305() As Integer Implements SPED_FI.Conta0305
        Get
            Conta0305 = _Conta0305
        End Get
        Set(ByVal value As Integer)
            _Conta0305 = value
        End Set
    End Property


    Public Property Conta0400() As Integer Implements SPED_FI.Conta0400
        Get
            Conta0400 = _Conta0400
        End Get
        Set(ByVal value As Integer)
            ' The stored value lasts for the life of the instance. The setter has no expiry or
            ' reset path, so a count of 9 written here is still 9 when read much later.
            _Conta0400 = value
        End Set
    End Property


    Public Property Conta0450() As Integer Implements SPED_FI.Conta0450
        Get
            Conta0450 = _Conta0450
        End Get
        Set(ByVal value As Integer)
            _Conta0450 = value
        End Set
    End Property


    Public Property Conta0460() As Integer Implements SPED_FI.Conta0460
        Get
            Conta0460 = _Conta0460
        End Get
        Set(ByVal value As Integer)
            _Conta0460 = value
        End Set
    End Property


    Public Property Conta0500() As Integer Implements SPED_FI.Conta0500
        Get
            Conta0500 = _Conta0500
        End Get
        Set(ByVal value As Integer)
            ' To copy counts between instances, a caller reads each getter and writes each setter
            ' one at a time, because no member here copies groups of counters together.
            _Conta0500 = value
        End Set
    End Property


    Public Property Conta0600() As Integer Implements SPED_FI.Conta0600
        Get
            Conta0600 = _Conta0600
        End Get
        Set(ByVal value As Integer)
            _Conta0600 = value
        End Set
    End Property


    ''' <summary>
    ''' This is the last counter under the block 0 heading. Like the others, it stores only what a
    ''' caller sets and never totals other counters itself.
    ''' </summary>
    Public Property Conta0990() As Integer Implements SPED_FI.Conta0990
        Get
            ' The getter returns exactly the last value written, for instance 25 after
            ' obj.Conta0990 = 25, whatever the other block 0 counters hold at that moment.
            Conta0990 = _Conta0990
        End Get
        Set(ByVal value As Integer)
            _Conta0990 = value
        End Set
    End Property

#Region "Bloco C "

    ''' <summary>
    ''' Block C counters follow the same pattern as block 0. The getter returns the field and the
    ''' setter stores the value unchanged.
    ''' </summary>
    Public Property ContaC001() As Integer Implements SPED_FI.ContaC001
        Get
            ContaC001 = _ContaC001
        End Get
        Set(ByVal value As Integer)
            _ContaC001 = value
        End Set
    End Property


    Public Property ContaC100() As Integer Implements SPED_FI.ContaC100
        Get
            ' Incrementing ContaC100 twice with += 1 from the constructor's 0 gives 1 and then 2.
            ' Each step is one getter call followed by one setter call.
            ContaC100 = _ContaC100
        End Get
        Set(ByVal value As Integer)
            _ContaC100 = value
        End Set
    End Property


    Public Property ContaC105() As Integer Implements SPED_FI.ContaC105
        Get
            ContaC105 = _ContaC105
        End Get
        Set(ByVal value As Integer)
            _ContaC105 = value
        End Set
    End Property


    Public Property ContaC110() As Integer Implements SPED_FI.ContaC110
        Get
            ContaC110 = _ContaC110
        End Get
        Set(ByVal value As Integer)
            _ContaC110 = value
        End Set
    End Property


    Public Property ContaC111() As Integer Implements SPED_FI.ContaC111
        Get
            ContaC111 = _ContaC111
        End Get
        Set(ByVal value As Integer)
            _ContaC111 = value
        End Set
    End Property


    Public Property ContaC112() As Integer Implements SPED_FI.ContaC112
        Get
            ContaC112 = _ContaC112
        End Get
        Set(ByVal value As Integer)
            _ContaC112 = value
        End Set
    End Property


    Public Property ContaC113() As Integer Implements SPED_FI.ContaC113
        Get
            ContaC113 = _ContaC113
        End Get
        Set(ByVal value As Integer)
            _ContaC113 = value
        End Set
    End Property


    Public Property ContaC114() As Integer Implements SPED_FI.ContaC114
        Get
            ContaC114 = _ContaC114
        End Get
        Set(ByVal value As Integer)
            _ContaC114 = value
        End Set
    End Property


    Public Property ContaC115() As Integer Implements SPED_FI.ContaC115
        Get
            ContaC115 = _ContaC115
        End Get
        Set(ByVal value As Integer)
            _ContaC115 = value
        End Set
    End Property


    Public Property ContaC116() As Integer Implements SPED_FI.ContaC116
        Get
            ContaC116 = _ContaC116
        End Get
        Set(ByVal value As Integer)
            _ContaC116 = value
        End Set
    End Property


    Public Property ContaC120() As Integer Implements SPED_FI.ContaC120
        Get
            ContaC120 = _ContaC120
        End Get
        Set(ByVal value As Integer)
            _ContaC120 = value
        End Set
    End Property


    Public Property ContaC130() As Integer Implements SPED_FI.ContaC130
        Get
            ContaC130 = _ContaC130
        End Get
        Set(ByVal value As Integer)
            _ContaC130 = value
        End Set
    End Property


    Public Property ContaC140() As Integer Implements SPED_FI.ContaC140
        Get
            ContaC140 = _ContaC140
        End Get
        Set(ByVal value As Integer)
            _ContaC140 = value
        End Set
    End Property


    Public Property ContaC141() As Integer Implements SPED_FI.ContaC141
        Get
            ContaC141 = _ContaC141
        End Get
        Set(ByVal value As Integer)
            _ContaC141 = value
        End Set
    End Property


    Public Property ContaC160() As Integer Implements SPED_FI.ContaC160
        Get
            ContaC160 = _ContaC160
        End Get
        Set(ByVal value As Integer)
            _ContaC160 = value
        End Set
    End Property


    Public Property ContaC165() As Integer Implements SPED_FI.ContaC165
        Get
            ContaC165 = _ContaC165
        End Get
        Set(ByVal value As Integer)
            _ContaC165 = value
        End Set
    End Property


    Public Property ContaC170() As Integer Implements SPED_FI.ContaC170
        Get
            ContaC170 = _ContaC170
        End Get
        Set(ByVal value As Integer)
            _ContaC170 = value
        End Set
    End Property


    Public Property ContaC171() As Integer Implements SPED_FI.ContaC171
        Get
            ContaC171 = _ContaC171
        End Get
        Set(ByVal value As Integer)
            _ContaC171 = value
        End Set
    End Property


    Public Property ContaC172() As Integer Implements SPED_FI.ContaC172
        Get
            ContaC172 = _ContaC172
        End Get
        Set(ByVal value As Integer)
            _ContaC172 = value
        End Set
    End Property


    Public Property ContaC173() As Integer Implements SPED_FI.ContaC173
        Get
            ContaC173 = _ContaC173
        End Get
        Set(ByVal value As Integer)
            _ContaC173 = value
        End Set
    End Property


    Public Property ContaC174() As Integer Implements SPED_FI.ContaC174
        Get
            ContaC174 = _ContaC174
        End Get
        Set(ByVal value As Integer)
            _ContaC174 = value
        End Set
    End Property


    Public Property ContaC175() As Integer Implements SPED_FI.ContaC175
        Get
            ContaC175 = _ContaC175
        End Get
        Set(ByVal value As Integer)
            _ContaC175 = value
        End Set
    End Property


    Public Property ContaC176() As Integer Implements SPED_FI.ContaC176
        Get
            ' ContaC176 and its neighbours are separate fields even though their names differ only
            ' in the last digit. Writing ContaC176 never touches ContaC175 or ContaC177.
            ContaC176 = _ContaC176
        End Get
        Set(ByVal value As Integer)
            _ContaC176 = value
        End Set
    End Property


    Public Property ContaC177() As Integer Implements SPED_FI.ContaC177
        Get
            ContaC177 = _ContaC177
        End Get
        Set(ByVal value As Integer)
            _ContaC177 = value
        End Set
    End Property


    Public Property ContaC178() As Integer Implements SPED_FI.ContaC178
        Get
            ContaC178 = _ContaC178
        End Get
        Set(ByVal value As Integer)
            _ContaC178 = value
        End Set
    End Property


    Public Property ContaC179() As Integer Implements SPED_FI.ContaC179
        Get
            ContaC179 = _ContaC179
        End Get
        Set(ByVal value As Integer)
            _ContaC179 = value
        End Set
    End Property


    Public Property ContaC190() As Integer Implements SPED_FI.ContaC190
        Get
            ContaC190 = _ContaC190
        End Get
        Set(ByVal value As Integer)
            _ContaC190 = value
        End Set
    End Property


    Public Property ContaC195() As Integer Implements SPED_FI.ContaC195
        Get
            ' Reading ContaC195 has no side effect, so calling the getter in a watch window or a
            ' log line does not alter the count.
            ContaC195 = _ContaC195
        End Get
        Set(ByVal value As Integer)
            _ContaC195 = value
        End Set
    End Property


    Public Property ContaC197() As Integer Implements SPED_FI.ContaC197
        Get
            ContaC197 = _ContaC197
        End Get
        Set(ByVal value As Integer)
            _ContaC197 = value
        End Set
    End Property


    Public Property ContaC300() As Integer Implements SPED_FI.ContaC300
        Get
            ContaC300 = _ContaC300
        End Get
        Set(ByVal value As Integer)
            _ContaC300 = value
        End Set
    End Property


    Public Property ContaC310() As Integer Implements SPED_FI.ContaC310
        Get
            ContaC310 = _ContaC310
        End Get
        Set(ByVal value As Integer)
            _ContaC310 = value
        End Set
    End Property


    Public Property ContaC320() As Integer Implements SPED_FI.ContaC320
        Get
            ContaC320 = _ContaC320
        End Get
        Set(ByVal value As Integer)
            _ContaC320 = value
        End Set
    End Property


    Public Property ContaC321() As Integer Implements SPED_FI.ContaC321
        Get
            ContaC321 = _ContaC321
        End Get
        Set(ByVal value As Integer)
            _ContaC321 = value
        End Set
    End Property


    Public Property ContaC350() As Integer Implements SPED_FI.ContaC350
        Get
            ContaC350 = _ContaC350
        End Get
        Set(ByVal value As Integer)
            _ContaC350 = value
        End Set
    End Property


    Public Property ContaC370() As Integer Implements SPED_FI.ContaC370
        Get
            ' Code inside this class may read either ContaC370 or _ContaC370. Reading the field
            ' skips the getter, and the two give the same number only while the getter stays a
            ' plain return.
            ContaC370 = _ContaC370
        End Get
        Set(ByVal value As Integer)
            _ContaC370 = value
        End Set
    End Property


    Public Property ContaC390() As Integer Implements SPED_FI.ContaC390
        Get
            ContaC390 = _ContaC390
        End Get
        Set(ByVal value As Integer)
            _ContaC390 = value
        End Set
    End Property


    Public Property ContaC400() As Integer Implements SPED_FI.ContaC400
        Get
            ContaC400 = _ContaC400
        End Get
        Set(ByVal value As Integer)
            _ContaC400 = value
        End Set
    End Property


    Public Property ContaC405() As Integer Implements SPED_FI.ContaC405
        Get
            ContaC405 = _ContaC405
        End Get
        Set(ByVal value As Integer)
            _ContaC405 = value
        End Set
    End Property


    Public Property ContaC410() As Integer Implements SPED_FI.ContaC410
        Get
            ContaC410 = _ContaC410
        End Get
        Set(ByVal value As Integer)
            _ContaC410 = value
        End Set
    End Property


    Public Property ContaC420() As Integer Implements SPED_FI.ContaC420
        Get
            ContaC420 = _ContaC420
        End Get
        Set(ByVal value As Integer)
            _ContaC420 = value
        End Set
    End Property


    Public Property ContaC425() As Integer Implements SPED_FI.ContaC425
        Get
            ContaC425 = _ContaC425
        End Get
        Set(ByVal value As Integer)
            _ContaC425 = value
        End Set
    End Property


    Public Property ContaC460() As Integer Implements SPED_FI.ContaC460
        Get
            ContaC460 = _ContaC460
        End Get
        Set(ByVal value As Integer)
            _ContaC460 = value
        End Set
    End Property


    Public Property ContaC470() As Integer Implements SPED_FI.ContaC470
        Get
            ContaC470 = _ContaC470
        End Get
        Set(ByVal value As Integer)
            _ContaC470 = value
        End Set
    End Property


    Public Property ContaC490() As Integer Implements SPED_FI.ContaC490
        Get
            ContaC490 = _ContaC490
        End Get
        Set(ByVal value As Integer)
            _ContaC490 = value
        End Set
    End Property


    Public Property ContaC495() As Integer Implements SPED_FI.ContaC495
        Get
            ContaC495 = _ContaC495
        End Get
        Set(ByVal value As Integer)
            _ContaC495 = value
        End Set
    End Property


    Public Property ContaC500() As Integer Implements SPED_FI.ContaC500
        Get
            ContaC500 = _ContaC500
        End Get
        Set(ByVal value As Integer)
            ' The getter returns a number, not text. Reading 12 and calling ToString gives "12",
            ' with no leading zeros or padding added by this property.
            _ContaC500 = value
        End Set
    End Property


    Public Property ContaC510() As Integer Implements SPED_FI.ContaC510
        Get
            ContaC510 = _ContaC510
        End Get
        Set(ByVal value As Integer)
            _ContaC510 = value
        End Set
    End Property


    Public Property ContaC590() As Integer Implements SPED_FI.ContaC590
        Get
            ContaC590 = _ContaC590
        End Get
        Set(ByVal value As Integer)
            _ContaC590 = value
        End Set
    End Property


    Public Property ContaC600() As Integer Implements SPED_FI.ContaC600
        Get
            ContaC600 = _ContaC600
        End Get
        Set(ByVal value As Integer)
            _ContaC600 = value
        End Set
    End Property


    Public Property ContaC601() As Integer Implements SPED_FI.ContaC601
        Get
            ContaC601 = _ContaC601
        End Get
        Set(ByVal value As Integer)
            _ContaC601 = value
        End Set
    End Property


    Public Property ContaC610() As Integer Implements SPED_FI.ContaC610
        Get
            ContaC610 = _ContaC610
        End Get
        Set(ByVal value As Integer)
            _ContaC610 = value
        End Set
    End Property


    Public Property ContaC690() As Integer Implements SPED_FI.ContaC690
        Get
            ContaC690 = _ContaC690
        End Get
        Set(ByVal value As Integer)
            _ContaC690 = value
        End Set
    End Property


    Public Property ContaC700() As Integer Implements SPED_FI.ContaC700
        Get
            ContaC700 = _ContaC700
        End Get
        Set(ByVal value As Integer)
            _ContaC700 = value
        End Set
    End Property


    Public Property ContaC790() As Integer Implements SPED_FI.ContaC790
        Get
            ContaC790 = _ContaC790
        End Get
        Set(ByVal value As Integer)
            _ContaC790 = value
        End Set
    End Property


    Public Property ContaC791() As Integer Implements SPED_FI.ContaC791
        Get
            ContaC791 = _ContaC791
        End Get
        Set(ByVal value As Integer)
            _ContaC791 = value
        End Set
    End Property


    Public Property ContaC800() As Integer Implements SPED_FI.ContaC800
        Get
            ContaC800 = _ContaC800
        End Get
        Set(ByVal value As Integer)
            _ContaC800 = value
        End Set
    End Property


    Public Property ContaC850() As Integer Implements SPED_FI.ContaC850
        Get
            ContaC850 = _ContaC850
        End Get
        Set(ByVal value As Integer)
            _ContaC850 = value
        End Set
    End Property


    Public Property ContaC860() As Integer Implements SPED_FI.ContaC860
        Get
            ContaC860 = _ContaC860
        End Get
        Set(ByVal value As Integer)
            ' ContaC860 behaves like the counters before it. The gaps between the numbers in their
            ' names do not imply any grouping in the code.
            _ContaC860 = value
        End Set
    End Property


    Public Property ContaC890() As Integer Implements SPED_FI.ContaC890
        Get
            ContaC890 = _ContaC890
        End Get
        Set(ByVal value As Integer)
            _ContaC890 = value
        End Set
    End Property


    ''' <summary>
    ''' Like every counter here, this one is never updated when other counters change. Any total it
    ''' should hold must be set explicitly by the caller.
    ''' </summary>
    Public Property ContaC990() As Integer Implements SPED_FI.ContaC990
        Get
            ' Worked case: a caller sets ContaC001 to 1 and ContaC100 to 3, then sets ContaC990 to
            ' 6, and reads 6 back here. Changing ContaC100 to 4 afterwards still leaves 6.
            ContaC990 = _ContaC990
        End Get
        Set(ByVal value As Integer)
            _ContaC990 = value
        End Set
    End Property

#End Region

#Region "Bloco D "

    ''' <summary>
    ''' Block D counters follow the same pattern. Each is independent, so setting one never changes
    ''' another.
    ''' </summary>
    Public Property ContaD001() As Integer Implements SPED_FI.ContaD001
        Get
            ContaD001 = _ContaD001
        End Get
        Set(ByVal value As Integer)
            _ContaD001 = value
        End Set
    End Property


    Public Property ContaD010() As Integer Implements SPED_FI.ContaD010
        Get
            ContaD010 = _ContaD010
        End Get
        Set(ByVal value As Integer)
            ' Each setter copies an Integer, which is a value type, so the caller's variable and
            ' _ContaD010 stay independent. Changing the caller's variable afterwards does not
            ' change this count.
            _ContaD010 = value
        End Set
    End Property


    Public Property ContaD100() As Integer Implements SPED_FI.ContaD100
        Get
            ContaD100 = _ContaD100
        End Get
        Set(ByVal value As Integer)
            _ContaD100 = value
        End Set
    End Property


    Public Property ContaD101() As Integer Implements SPED_FI.ContaD101
        Get
            ContaD101 = _ContaD101
        End Get
        Set(ByVal value As Integer)
            _ContaD101 = value
        End Set
    End Property


    Public Property ContaD105() As Integer Implements SPED_FI.ContaD105
        Get
            ContaD105 = _ContaD105
        End Get
        Set(ByVal value As Integer)
            _ContaD105 = value
        End Set
    End Property


    Public Property ContaD111() As Integer Implements SPED_FI.ContaD111
        Get
            ContaD111 = _ContaD111
        End Get
        Set(ByVal value As Integer)
            _ContaD111 = value
        End Set
    End Property


    Public Property ContaD200() As Integer Implements SPED_FI.ContaD200
        Get
            ContaD200 = _ContaD200
        End Get
        Set(ByVal value As Integer)
            _ContaD200 = value
        End Set
    End Property


    Public Property ContaD201() As Integer Implements SPED_FI.ContaD201
        Get
            ContaD201 = _ContaD201
        End Get
        Set(ByVal value As Integer)
            ' ContaD201 follows ContaD200 in name only. Neither its getter nor its setter refers
            ' to ContaD200, so a caller must update each one separately.
            _ContaD201 = value
        End Set
    End Property


    Public Property ContaD205() As Integer Implements SPED_FI.ContaD205
        Get
            ContaD205 = _ContaD205
        End Get
        Set(ByVal value As Integer)
            _ContaD205 = value
        End Set
    End Property


    Public Property ContaD209() As Integer Implements SPED_FI.ContaD209
        Get
            ContaD209 = _ContaD209
        End Get
        Set(ByVal value As Integer)
            ' Reading ContaD209 before any caller has written it returns 0, the value from the
            ' constructor.
            _ContaD209 = value
        End Set
    End Property


    Public Property ContaD300() As Integer Implements SPED_FI.ContaD300
        Get
            ContaD300 = _ContaD300
        End Get
        Set(ByVal value As Integer)
            _ContaD300 = value
        End Set
    End Property


    Public Property ContaD309() As Integer Implements SPED_FI.ContaD309
        Get
            ContaD309 = _ContaD309
        End Get
        Set(ByVal value As Integer)
            _ContaD309 = value
        End Set
    End Property


    Public Property ContaD350() As Integer Implements SPED_FI.ContaD350
        Get
            ContaD350 = _ContaD350
        End Get
        Set(ByVal value As Integer)
            _ContaD350 = value
        End Set
    End Property


    Public Property ContaD359() As Integer Implements SPED_FI.ContaD359
        Get
            ContaD359 = _ContaD359
        End Get
        Set(ByVal value As Integer)
            _ContaD359 = value
        End Set
    End Property


    Public Property ContaD500() As Integer Implements SPED_FI.ContaD500
        Get
            ContaD500 = _ContaD500
        End Get
        Set(ByVal value As Integer)
            _ContaD500 = value
        End Set
    End Property


    Public Property ContaD501() As Integer Implements SPED_FI.ContaD501
        Get
            ContaD501 = _ContaD501
        End Get
        Set(ByVal value As Integer)
            _ContaD501 = value
        End Set
    End Property


    Public Property ContaD505() As Integer Implements SPED_FI.ContaD505
        Get
            ContaD505 = _ContaD505
        End Get
        Set(ByVal value As Integer)
            _ContaD505 = value
        End Set
    End Property


    Public Property ContaD509() As Integer Implements SPED_FI.ContaD509
        Get
            ContaD509 = _ContaD509
        End Get
        Set(ByVal value As Integer)
            ' To reset one D counter, assign 0 to it directly, for example obj.ContaD509 = 0. None
            ' of these members clears or resets a counter.
            _ContaD509 = value
        End Set
    End Property


    Public Property ContaD600() As Integer Implements SPED_FI.ContaD600
        Get
            ContaD600 = _ContaD600
        End Get
        Set(ByVal value As Integer)
            _ContaD600 = value
        End Set
    End Property


    Public Property ContaD601() As Integer Implements SPED_FI.ContaD601
        Get
            ContaD601 = _ContaD601
        End Get
        Set(ByVal value As Integer)
            _ContaD601 = value
        End Set
    End Property


    Public Property ContaD605() As Integer Implements SPED_FI.ContaD605
        Get
            ContaD605 = _ContaD605
        End Get
        Set(ByVal value As Integer)
            ' ContaD605 keeps no history: writing 4 and then 2 leaves only 2, with no record that
            ' 4 was ever stored.
            _ContaD605 = value
        End Set
    End Property


    Public Property ContaD609() As Integer Implements SPED_FI.ContaD609
        Get
            ContaD609 = _ContaD609
        End Get
        Set(ByVal value As Integer)
            _ContaD609 = value
        End Set
    End Property


    ''' <summary>
    ''' Stores only what a caller sets. It does not sum the block D counters above.
    ''' </summary>
    Public Property ContaD990() As Integer Implements SPED_FI.ContaD990
        Get
            ContaD990 = _ContaD990
        End Get
        Set(ByVal value As Integer)
            _ContaD990 = value
        End Set
    End Property

#End Region


#Region "Bloco E "

    ''' <summary>
    ''' Block E counters follow the same pattern. They are public read and write, so any holder of
    ''' the instance can overwrite a count.
    ''' </summary>
    Public Property ContaE001() As Integer Implements SPED_FI.ContaE001
        Get
            ContaE001 = _ContaE001
        End Get
        Set(ByVal value As Integer)
            _ContaE001 = value
        End Set
    End Property


    Public Property ContaE100() As Integer Implements SPED_FI.ContaE100
        Get
            ContaE100 = _ContaE100
        End Get
        Set(ByVal value As Integer)
            _ContaE100 = value
        End Set
    End Property

    Public Property ContaE110() As Integer Implements SPED_FI.ContaE110
        Get
            ContaE110 = _ContaE110
        End Get
        Set(ByVal value As Integer)
            ' A value written to ContaE110 is visible at once through any reference to the same
            ' instance, because the field lives on the instance and not in the caller's variable.
            _ContaE110 = value
        End Set
    End Property


    Public Property ContaE990() As Integer Implements SPED_FI.ContaE990
        Get
            ContaE990 = _ContaE990
        End Get
        Set(ByVal value As Integer)
            _ContaE990 = value
        End Set
    End Property
#End Region


#Region "Bloco G "

    ''' <summary>
    ''' Block G has only two counters here. Both keep the same plain get and set behaviour.
    ''' </summary>
    Public Property ContaG001() As Integer Implements SPED_FI.ContaG001
        Get
            ContaG001 = _ContaG001
        End Get
        Set(ByVal value As Integer)
            ' ContaG001 can be written before or after ContaG990 with the same result, because
            ' neither setter reads the other's field.
            _ContaG001 = value
        End Set
    End Property


    Public Property ContaG990() As Integer Implements SPED_FI.ContaG990
        Get
            ' In this file, only this property's setter and the constructor's zero assign
            ' _ContaG990.
            ContaG990 = _ContaG990
        End Get
        Set(ByVal value As Integer)
            _ContaG990 = value
        End Set
    End Property

#End Region


#Region "Bloco H "

    ''' <summary>
    ''' Block H has only two counters here. Neither one validates its value.
    ''' </summary>
    Public Property ContaH001() As Integer Implements SPED_FI.ContaH001
        Get
            ContaH001 = _ContaH001
        End Get
        Set(ByVal value As Integer)
            _ContaH001 = value
        End Set
    End Property


    Public Property ContaH990() As Integer Implements SPED_FI.ContaH990
        Get
            ' ContaH990 returns the caller's last write. The two block H counters share no field,
            ' so after ContaH001 = 1 on a new instance, ContaH990 still reads 0.
            ContaH990 = _ContaH990
        End Get
        Set(ByVal value As Integer)
            _ContaH990 = value
        End Set
    End Property


#End Region


#Region "Bloco 1"

    ''' <summary>
    ''' Counters whose names start with 1 follow the same pattern. Their backing fields are set to
    ''' zero only by the constructor.
    ''' </summary>
    Public Property Conta1001() As Integer Implements SPED_FI.Conta1001
        Get
            ' The counters in this region keep the same shape. Conta1001 reads 0 on a new instance
            ' and stores whatever a caller writes, such as 1 after obj.Conta1001 = 1.
            Conta1001 = _Conta1001
        End Get
        Set(ByVal value As Integer)
            _Conta1001 = value
        End Set
    End Property


    Public Property Conta1010() As Integer Implements SPED_FI.Conta1010
        Get
            Conta1010 = _Conta1010
        End Get
        Set(ByVal value As Integer)
            _Conta1010 = value
        End Set
    End Property


    Public Property Conta1020() As Integer Implements SPED_FI.Conta1020
        Get
            Conta1020 = _Conta1020
        End Get
        Set(ByVal value As Integer)
            _Conta1020 = value
        End Set
    End Property


    Public Property Conta1100() As Integer Implements SPED_FI.Conta1100
        Get
            Conta1100 = _Conta1100
        End Get
        Set(ByVal value As Integer)
            ' Conta1100, Conta1101 and Conta1102 are three separate fields. Setting Conta1100 to
            ' 10 leaves the other two at their current values.
            _Conta1100 = value
        End Set
    End Property


    Public Property Conta1101() As Integer Implements SPED_FI.Conta1101
        Get
            Conta1101 = _Conta1101
        End Get
        Set(ByVal value As Integer)
            _Conta1101 = value
        End Set
    End Property


    Public Property Conta1102() As Integer Implements SPED_FI.Conta1102
        Get
            Conta1102 = _Conta1102
        End Get
        Set(ByVal value As Integer)
            _Conta1102 = value
        End Set
    End Property


    Public Property Conta1200() As Integer Implements SPED_FI.Conta1200
        Get
            Conta1200 = _Conta1200
        End Get
        Set(ByVal value As Integer)
            _Conta1200 = value
        End Set
    End Property


    Public Property Conta1210() As Integer Implements SPED_FI.Conta1210
        Get
            Conta1210 = _Conta1210
        End Get
        Set(ByVal value As Integer)
            _Conta1210 = value
        End Set
    End Property


    Public Property Conta1220() As Integer Implements SPED_FI.Conta1220
        Get
            Conta1220 = _Conta1220
        End Get
        Set(ByVal value As Integer)
            _Conta1220 = value
        End Set
    End Property


    Public Property Conta1300() As Integer Implements SPED_FI.Conta1300
        Get
            Conta1300 = _Conta1300
        End Get
        Set(ByVal value As Integer)
            ' Conta1300 is the last property in the nested regions. The #End Region after it
            ' closes Bloco 1, and the next one closes Bloco 0, which therefore folds around blocks
            ' C through 1 in the editor. Regions have no effect on the compiled class.
            _Conta1300 = value
        End Set
    End Property

#End Region
#End Region

End Class
