' Stand-in for ADODB, ActiveX Data Objects over the Jet engine, which has no Linux build.
' Connection.Open opens the file named by "Data Source" as a SQLite database through
' Mono.Data.Sqlite. Jet's instr(start, text, find, compare) and its LIKE (% and _ wildcards,
' [a-z] and [!a-z] character lists, case-insensitive) are evaluated by the functions below.
Imports System.Collections.Generic
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.ADODB

    Public Enum CursorTypeEnum
        adOpenForwardOnly = 0
        adOpenKeyset = 1
        adOpenDynamic = 2
        adOpenStatic = 3
    End Enum

    Public Enum LockTypeEnum
        adLockReadOnly = 1
        adLockPessimistic = 2
        adLockOptimistic = 3
    End Enum

    Public Enum ObjectStateEnum
        adStateClosed = 0
        adStateOpen = 1
    End Enum

    Public Class Connection
        Friend Db As SqliteConnection

        ' Registration is global: every connection opened afterwards binds these functions.
        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(JetInstr))
            SqliteFunction.RegisterFunction(GetType(JetLike))
        End Sub

        Public Sub Open(ByVal ConnectionString As String)
            Dim file As String = Regex.Match(ConnectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value
            Db = New SqliteConnection("Data Source=" & file.Replace("\", "/"))
            Db.Open()
        End Sub
    End Class

    ''' <summary>Runs CommandText with its ? placeholders taken from the Parameters array of Execute.</summary>
    Public Class Command
        Public ActiveConnection As Connection
        Public CommandText As String

        ''' <summary>
        ''' RecordsAffected is never set here, whereas real ADO sets it to the number of records the
        ''' command affected. Every command, update or not, goes through ExecuteReader and gives
        ''' back a filled recordset.
        ''' </summary>
        Public Function Execute(Optional ByRef RecordsAffected As Object = Nothing, Optional ByVal Parameters As Object = Nothing) As Recordset
            Dim rs As New Recordset
            rs.Load(ActiveConnection, CommandText, Parameters)
            Return rs
        End Function
    End Class

    Public Class Recordset
        Private names As New List(Of String)
        Private rows As New List(Of Object())
        Private position As Integer
        Public State As ObjectStateEnum

        ''' <summary>As in ADO, a recordset that is still open cannot be opened again.</summary>
        Public Sub Open(ByVal Source As String, ByVal ActiveConnection As Connection, Optional ByVal CursorType As CursorTypeEnum = CursorTypeEnum.adOpenForwardOnly, Optional ByVal LockType As LockTypeEnum = LockTypeEnum.adLockReadOnly)
            If State = ObjectStateEnum.adStateOpen Then Throw New InvalidOperationException("Operation is not allowed when the object is open.")
            ' CursorType and LockType are ignored. All rows are read at once, so the result acts
            ' as a static read-only snapshot whatever is asked for.
            Load(ActiveConnection, Source, Nothing)
        End Sub

        Friend Sub Load(ByVal connection As Connection, ByVal sql As String, ByVal values As Object)
            Using cmd As New SqliteCommand(sql, connection.Db)
                If values IsNot Nothing Then
                    For Each v As Object In values
                        cmd.Parameters.Add(New SqliteParameter With {.Value = v})
                    Next
                End If
                Using reader As SqliteDataReader = cmd.ExecuteReader()
                    For i As Integer = 0 To reader.FieldCount - 1
                        names.Add(reader.GetName(i))
                    Next
                    While reader.Read()
                        Dim row(reader.FieldCount - 1) As Object
                        reader.GetValues(row)
                        rows.Add(row)
                    End While
                End Using
            End Using
            State = ObjectStateEnum.adStateOpen
        End Sub

        Public ReadOnly Property EOF() As Boolean
            Get
                Return position >= rows.Count
            End Get
        End Property

        ''' <summary>
        ''' This gives the row count for every cursor, unlike real ADO, which gives -1 for its
        ''' default forward-only server cursor.
        ''' </summary>
        Public ReadOnly Property RecordCount() As Integer
            Get
                Return rows.Count
            End Get
        End Property

        ''' <summary>
        ''' There is no EOF check here. Real ADO raises an error on MoveNext past the end, but here
        ''' position just grows and EOF stays True.
        ''' </summary>
        Public Sub MoveNext()
            position += 1
        End Sub

        Public Sub Close()
            names.Clear()
            rows.Clear()
            position = 0
            State = ObjectStateEnum.adStateClosed
        End Sub

        Public ReadOnly Property Fields(ByVal Index As Object) As Field
            Get
                If EOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
                Dim column As Integer = If(TypeOf Index Is String, names.FindIndex(Function(n) String.Equals(n, CStr(Index), StringComparison.OrdinalIgnoreCase)), CInt(Index))
                If column < 0 Then Throw New IndexOutOfRangeException("Item cannot be found in the collection: " & CStr(Index))
                Return New Field With {.Value = rows(position)(column)}
            End Get
        End Property
    End Class

    Public Class Field
        Public Value As Object
    End Class

    ''' <summary>Jet's instr(start, text, find, compare): compare 0 is case-sensitive, 1 is not.</summary>
    <SqliteFunction(Name:="instr", Arguments:=4, FuncType:=FunctionType.Scalar)>
    Public Class JetInstr
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return InStr(CInt(args(0)), CStr(args(1)), CStr(args(2)), If(CInt(args(3)) = 0, CompareMethod.Binary, CompareMethod.Text))
        End Function
    End Class

    ''' <summary>Jet's LIKE: SQLite calls like(pattern, text) for "text LIKE pattern".</summary>
    <SqliteFunction(Name:="like", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Public Class JetLike
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Dim pattern As String = Regex.Replace(CStr(args(0)), "\[(!?)([^\]]*)\]|%|_|[^\[%_]+",
                Function(m As Match) As String
                    If m.Value = "%" Then Return ".*"
                    If m.Value = "_" Then Return "."
                    If m.Value.StartsWith("[") Then Return "[" & If(m.Groups(1).Value = "!", "^", "") & m.Groups(2).Value & "]"
                    Return Regex.Escape(m.Value)
                End Function)
            Return If(Regex.IsMatch(CStr(args(1)), "^" & pattern & "$", RegexOptions.IgnoreCase Or RegexOptions.Singleline), 1, 0)
        End Function
    End Class
End Namespace
