' Stand-in for the Jet OLE DB provider (System.Data.OleDb), which Mono does not implement. It runs
' the program's Jet SQL on a SQLite file through Mono.Data.Sqlite, turning what SQLite reads
' otherwise: #date# literals, "Delete * from", and the Jet functions Format, Year and Month.

Namespace OleDb
    Public Class OleDbConnection
        Public Property ConnectionString As String
        Friend db As SqliteConnection

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(JetFormat))
            SqliteFunction.RegisterFunction(GetType(JetYear))
            SqliteFunction.RegisterFunction(GetType(JetMonth))
        End Sub

        ' Data Source names the file; |DataDirectory| is the application domain's DataDirectory.
        Public Sub Open()
            Dim f As String = Regex.Match(ConnectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value
            f = f.Replace("|DataDirectory|", CStr(AppDomain.CurrentDomain.GetData("DataDirectory")))
            db = New SqliteConnection("Data Source=" & f.Replace("\"c, IO.Path.DirectorySeparatorChar))
            db.Open()
        End Sub

        ''' <summary>
        ''' Calling Close before Open finds db still Nothing and throws NullReferenceException,
        ''' whereas OleDbConnection.Close on a closed connection does nothing.
        ''' </summary>
        Public Sub Close()
            db.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property Connection As OleDbConnection
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Private Function Make() As SqliteCommand
            Dim c As SqliteCommand = Connection.db.CreateCommand()
            c.CommandText = Jet(CommandText)
            For Each v In Parameters
                ' Dates reach SQLite as yyyy-MM-dd text, the same form DateText gives #date#
                ' literals, so stored dates and literal dates compare as text.
                If TypeOf v Is Date Then v = DateText(v)
                c.Parameters.Add(New SqliteParameter With {.Value = v})
            Next
            Return c
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using c = Make()
                Return c.ExecuteNonQuery()
            End Using
        End Function

        ' The rows are read at once, so the connection is free for other commands while the
        ' caller still reads.
        Public Function ExecuteReader() As OleDbDataReader
            Dim t As New DataTable
            Using c = Make(), q = c.ExecuteReader()
                For i = 0 To q.FieldCount - 1
                    ' A repeated column name gets its index appended (a second amt at index 3
                    ' becomes amt3), so GetName and lookup by name see that new name; the OleDb
                    ' reader keeps both names as given.
                    t.Columns.Add(If(t.Columns.Contains(q.GetName(i)), q.GetName(i) & i, q.GetName(i)), GetType(Object))
                Next
                While q.Read()
                    Dim v(q.FieldCount - 1) As Object
                    q.GetValues(v)
                    t.Rows.Add(v)
                End While
            End Using
            Return New OleDbDataReader(t.CreateDataReader())
        End Function

        Public Function ExecuteScalar() As Object
            Dim q = ExecuteReader()
            If q.Read() Then Return q(0)
            Return Nothing
        End Function

        ' Jet reads #a-b-c# month first unless the year leads, as in #2026-12-15#.
        Friend Shared Function Jet(s As String) As String
            s = Regex.Replace(s, "delete\s+\*\s+from", "Delete from", RegexOptions.IgnoreCase)
            ' For example, #12/15/2026# becomes '2026-12-15', and a literal that carries a time
            ' keeps it as HH:mm:ss.
            Return Regex.Replace(s, "#(\d[^#']*)#", Function(m) "'" & DateText(Date.Parse(m.Groups(1).Value, CultureInfo.InvariantCulture)) & "'")
        End Function

        Friend Shared Function DateText(d As Date) As String
            Return d.ToString(If(d.TimeOfDay.Ticks = 0, "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss"), CultureInfo.InvariantCulture)
        End Function
    End Class

    ' The values of the positional ? in the command text, in order.
    Public Class OleDbParameterCollection
        Inherits List(Of Object)
        Public Sub AddWithValue(name As String, value As Object)
            Add(value)
        End Sub
    End Class

    Public Class OleDbDataReader
        Inherits DbDataReader
        Private ReadOnly q As DbDataReader

        Friend Sub New(q As DbDataReader)
            Me.q = q
        End Sub

        Default Public Overrides ReadOnly Property Item(i As Integer) As Object
            Get
                Return q(i)
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return q(name)
            End Get
        End Property
        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return q.FieldCount
            End Get
        End Property
        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property
        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return q.HasRows
            End Get
        End Property
        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return q.IsClosed
            End Get
        End Property
        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return -1
            End Get
        End Property
        Public Overrides Function Read() As Boolean
            Return q.Read()
        End Function
        Public Overrides Function NextResult() As Boolean
            Return False
        End Function
        Public Overrides Sub Close()
            q.Close()
        End Sub
        Public Overrides Function GetSchemaTable() As DataTable
            Return q.GetSchemaTable()
        End Function
        Public Overrides Function GetName(i As Integer) As String
            Return q.GetName(i)
        End Function
        Public Overrides Function GetOrdinal(name As String) As Integer
            Return q.GetOrdinal(name)
        End Function
        Public Overrides Function GetFieldType(i As Integer) As Type
            Return q.GetFieldType(i)
        End Function
        Public Overrides Function GetDataTypeName(i As Integer) As String
            Return q.GetDataTypeName(i)
        End Function
        Public Overrides Function GetValue(i As Integer) As Object
            Return q.GetValue(i)
        End Function
        Public Overrides Function GetValues(v() As Object) As Integer
            Return q.GetValues(v)
        End Function
        Public Overrides Function IsDBNull(i As Integer) As Boolean
            Return q.IsDBNull(i)
        End Function
        ''' <summary>
        ''' These typed getters convert with CBool, CInt and the like, so an SQLite integer read as
        ''' Int64 still comes back; the OleDb reader throws InvalidCastException when the column's
        ''' type differs.
        ''' </summary>
        Public Overrides Function GetBoolean(i As Integer) As Boolean
            Return CBool(q(i))
        End Function
        Public Overrides Function GetByte(i As Integer) As Byte
            Return CByte(q(i))
        End Function
        Public Overrides Function GetBytes(i As Integer, o As Long, b() As Byte, bo As Integer, n As Integer) As Long
            Return q.GetBytes(i, o, b, bo, n)
        End Function
        Public Overrides Function GetChar(i As Integer) As Char
            Return CChar(q(i))
        End Function
        Public Overrides Function GetChars(i As Integer, o As Long, b() As Char, bo As Integer, n As Integer) As Long
            Return q.GetChars(i, o, b, bo, n)
        End Function
        Public Overrides Function GetDateTime(i As Integer) As Date
            Return CDate(q(i))
        End Function
        Public Overrides Function GetDecimal(i As Integer) As Decimal
            Return CDec(q(i))
        End Function
        Public Overrides Function GetDouble(i As Integer) As Double
            Return CDbl(q(i))
        End Function
        Public Overrides Function GetFloat(i As Integer) As Single
            Return CSng(q(i))
        End Function
        Public Overrides Function GetGuid(i As Integer) As Guid
            Return CType(q(i), Guid)
        End Function
        Public Overrides Function GetInt16(i As Integer) As Short
            Return CShort(q(i))
        End Function
        Public Overrides Function GetInt32(i As Integer) As Integer
            Return CInt(q(i))
        End Function
        Public Overrides Function GetInt64(i As Integer) As Long
            Return CLng(q(i))
        End Function
        Public Overrides Function GetString(i As Integer) As String
            Return CStr(q(i))
        End Function
        Public Overrides Function GetEnumerator() As IEnumerator
            Return q.GetEnumerator()
        End Function
    End Class

    ' Jet's Format(x, 'short date'), Year(x) and Month(x) over the stored date text.
    <SqliteFunction(Name:="Format", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Public Class JetFormat
        Inherits SqliteFunction
        Public Overrides Function Invoke(a() As Object) As Object
            If IsDBNull(a(0)) Then Return DBNull.Value
            Return Format(CDate(a(0)), CStr(a(1)))
        End Function
    End Class

    <SqliteFunction(Name:="Year", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class JetYear
        Inherits SqliteFunction
        Public Overrides Function Invoke(a() As Object) As Object
            If IsDBNull(a(0)) Then Return DBNull.Value
            Return CDate(a(0)).Year
        End Function
    End Class

    <SqliteFunction(Name:="Month", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class JetMonth
        Inherits SqliteFunction
        Public Overrides Function Invoke(a() As Object) As Object
            If IsDBNull(a(0)) Then Return DBNull.Value
            Return CDate(a(0)).Month
        End Function
    End Class
End Namespace
