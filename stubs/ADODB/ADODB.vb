' Stand-in for ADODB (the COM data library), which does not exist here: only the members the program
' calls. It reads the ODBC-style connection string that mod_abrir_mysql builds and hands every call on
' to MySqlConnector. Recordsets are read whole on Open (client side), so RecordCount is exact.
Imports System.Runtime.InteropServices
Imports MySqlConnector

Public Enum CursorLocationEnum
    adUseServer = 2
    adUseClient = 3
End Enum

Public Enum CursorTypeEnum
    adOpenForwardOnly = 0
    adOpenKeyset = 1
    adOpenDynamic = 2
    adOpenStatic = 3
End Enum

Public Enum LockTypeEnum
    adLockUnspecified = -1
    adLockReadOnly = 1
    adLockPessimistic = 2
    adLockOptimistic = 3
    adLockBatchOptimistic = 4
End Enum

Public Enum ParameterDirectionEnum
    adParamInput = 1
End Enum

Public Enum DataTypeEnum
    adInteger = 3
    adVarChar = 200
    adVarWChar = 202
    adLongVarWChar = 203
End Enum

Public Enum CommandTypeEnum
    adCmdText = 1
End Enum

Public Enum ObjectStateEnum
    adStateClosed = 0
    adStateOpen = 1
End Enum

Public Class Connection
    Public Property ConnectionString As String = ""
    Friend Db As MySqlConnection

    Public ReadOnly Property State As Integer
        Get
            Return If(Db IsNot Nothing AndAlso Db.State = ConnectionState.Open, ObjectStateEnum.adStateOpen, ObjectStateEnum.adStateClosed)
        End Get
    End Property

    ''' <summary>Opens the ODBC-style string (DRIVER=..;SERVER=..;PORT=..;DATABASE=..;UID=..;PWD=..) on MySqlConnector.</summary>
    Public Sub Open(Optional ConnectionString As String = "", Optional UserID As String = "", Optional Password As String = "", Optional Options As Integer = -1)
        ' UserID, Password and Options are ignored here, unlike ADO, which logs on with UserID and
        ' Password when given; only the SERVER, PORT, DATABASE, UID and PWD keys are read.
        If ConnectionString <> "" Then Me.ConnectionString = ConnectionString
        Dim b As New MySqlConnectionStringBuilder With {.AllowUserVariables = True, .ConvertZeroDateTime = True, .CharacterSet = "utf8"}
        For Each part As String In Me.ConnectionString.Split(";"c)
            Dim i As Integer = part.IndexOf("="c)
            If i < 0 Then Continue For
            Dim v As String = part.Substring(i + 1).Trim()
            Select Case part.Substring(0, i).Trim().ToUpperInvariant()
                Case "SERVER" : b.Server = v
                Case "PORT" : b.Port = CUInt(v)
                Case "DATABASE" : b.Database = v
                Case "UID" : b.UserID = v
                Case "PWD" : b.Password = v
            End Select
        Next
        Db = New MySqlConnection(b.ConnectionString)
        Db.Open()
    End Sub

    Public Function Execute(CommandText As String, Optional ByRef RecordsAffected As Object = Nothing, Optional Options As Integer = -1) As Recordset
        ' Runs the text as a non-query and returns Nothing, whereas ADO's Execute returns a
        ' Recordset, holding the rows of a SELECT.
        Using c As New MySqlCommand(CommandText, Db)
            RecordsAffected = c.ExecuteNonQuery()
        End Using
        Return Nothing
    End Function

    Public Sub Close()
        If Db IsNot Nothing Then Db.Close()
    End Sub
End Class

Public Class Parameter
    Public Property Name As String
    Public Property Type As Integer
    Public Property Direction As Integer
    Public Property Size As Integer
    Public Property Value As Object
End Class

Public Class Parameters
    Inherits List(Of Parameter)

    Public Sub Append(p As Parameter)
        Add(p)
    End Sub
End Class

Public Class Command
    Public Property ActiveConnection As Connection
    Public Property CommandText As String = ""
    Public Property CommandType As Integer = CommandTypeEnum.adCmdText
    Public ReadOnly Property Parameters As New Parameters

    Public Function CreateParameter(Optional Name As String = "", Optional Type As Integer = 0, Optional Direction As Integer = ParameterDirectionEnum.adParamInput, Optional Size As Integer = 0, Optional Value As Object = Nothing) As Parameter
        Return New Parameter With {.Name = Name, .Type = Type, .Direction = Direction, .Size = Size, .Value = Value}
    End Function

    ''' <summary>The text with its ? markers bound, in order, to Parameters.</summary>
    Friend Function ToMySql() As MySqlCommand
        Dim c As New MySqlCommand(CommandText, ActiveConnection.Db)
        ' Only each value is passed, by position; Name, Type, Size and Direction are ignored.
        For Each p As Parameter In Parameters
            c.Parameters.Add(New MySqlParameter With {.Value = If(p.Value, DBNull.Value)})
        Next
        Return c
    End Function

    Public Function Execute(Optional ByRef RecordsAffected As Object = Nothing, Optional Parameters As Object = Nothing, Optional Options As Integer = -1) As Recordset
        ' The Parameters argument is ignored and Nothing is returned, unlike ADO.
        Using c As MySqlCommand = ToMySql()
            RecordsAffected = c.ExecuteNonQuery()
        End Using
        Return Nothing
    End Function
End Class

Public Class Field
    Public Property Name As String
    Public Property Value As Object

    Public Shared Widening Operator CType(f As Field) As String
        Return If(IsDBNull(f.Value), Nothing, CStr(f.Value))
    End Operator
End Class

Public Class Fields
    Private ReadOnly rs As Recordset

    Friend Sub New(owner As Recordset)
        rs = owner
    End Sub

    Default Public ReadOnly Property Item(Index As Object) As Field
        Get
            ' Index is always taken as a column name, so Fields(0) looks for a column named 0
            ' rather than the first column as in ADO; each call builds a new Field, so assigning
            ' its Value changes no row.
            Return New Field With {.Name = CStr(Index), .Value = rs.Table.Rows(rs.Position)(CStr(Index))}
        End Get
    End Property
End Class

<ProgId("ADODB.Recordset")>
Public Class Recordset
    Friend Table As DataTable
    Friend Position As Integer
    Public Property CursorLocation As Integer = CursorLocationEnum.adUseServer

    Public ReadOnly Property Fields As Fields
        Get
            Return New Fields(Me)
        End Get
    End Property

    Default Public ReadOnly Property Item(Index As Object) As Field
        Get
            Return Fields(Index)
        End Get
    End Property

    ''' <summary>Source is SQL text (run on ActiveConnection) or a Command (run on its own connection with its parameters).</summary>
    Public Sub Open(Optional Source As Object = Nothing, Optional ActiveConnection As Object = Nothing, Optional CursorType As Integer = -1, Optional LockType As Integer = LockTypeEnum.adLockUnspecified, Optional Options As Integer = -1)
        Dim cmd As Command = TryCast(Source, Command)
        If cmd Is Nothing Then cmd = New Command With {.ActiveConnection = ActiveConnection, .CommandText = CStr(Source)}
        Table = New DataTable
        Using c As MySqlCommand = cmd.ToMySql(), r As MySqlDataReader = c.ExecuteReader()
            For i As Integer = 0 To r.FieldCount - 1
                Dim n As String = r.GetName(i)
                ' A TIME column comes as ADODB gives it: a Date on 30/12/1899 with that time of day.
                Dim t As Type = r.GetFieldType(i)
                Table.Columns.Add(If(Table.Columns.Contains(n), n & "_" & i, n), If(t Is GetType(TimeSpan), GetType(Date), t))
            Next
            Dim v(r.FieldCount - 1) As Object
            Do While r.Read()
                r.GetValues(v)
                For i As Integer = 0 To v.Length - 1
                    If TypeOf v(i) Is TimeSpan Then v(i) = New Date(1899, 12, 30).Add(CType(v(i), TimeSpan))
                Next
                Table.Rows.Add(v)
            Loop
        End Using
        Position = 0
    End Sub

    Public ReadOnly Property State As Integer
        Get
            Return If(Table Is Nothing, ObjectStateEnum.adStateClosed, ObjectStateEnum.adStateOpen)
        End Get
    End Property

    Public ReadOnly Property RecordCount As Integer
        Get
            Return Table.Rows.Count
        End Get
    End Property

    Public ReadOnly Property EOF As Boolean
        Get
            Return Position >= Table.Rows.Count
        End Get
    End Property

    Public Sub MoveFirst()
        Position = 0
    End Sub

    Public Sub MoveNext()
        Position += 1
    End Sub

    Public Sub MoveLast()
        Position = Table.Rows.Count - 1
    End Sub

    Public Sub Close()
        Table = Nothing
    End Sub
End Class

Public Class RecordsetClass
    Inherits Recordset
End Class
