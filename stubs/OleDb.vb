' Stand-in for System.Data.OleDb, which Mono does not implement. It keeps only the members that
' AccessDB calls and hands the work on to SQLite through Mono.Data.Sqlite: the file named by
' "Data Source=" is the database, "?" parameters bind by position, and Access's now() is given to
' SQLite as a function.
Imports System.Data.Common
Imports System.IO
Imports System.Linq
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        VarChar = 200
    End Enum

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property OleDbType As OleDbType
        Public Property Value As Object

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
            ParameterName = name
            OleDbType = dataType
        End Sub
    End Class

    ' now() as Access gives it: the local date and time, as text that sorts in time order.
    <SqliteFunction(Name:="now", Arguments:=0, FuncType:=FunctionType.Scalar)>
    Public Class NowFunction
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss")
        End Function
    End Class

    Public Class OleDbConnection
        Friend inner As SqliteConnection

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(NowFunction))
        End Sub

        Public Property ConnectionString As String

        Public ReadOnly Property State As ConnectionState
            Get
                If inner Is Nothing Then
                    Return ConnectionState.Closed
                End If
                Return inner.State
            End Get
        End Property

        Public Sub Open()
            If State = ConnectionState.Open Then
                Throw New InvalidOperationException("The connection is already open.")
            End If
            Dim builder As New DbConnectionStringBuilder()
            builder.ConnectionString = ConnectionString
            ' Only the Data Source key of ConnectionString is read; Provider and every other key
            ' are ignored, whereas OleDbConnection loads the named provider and fails when it is
            ' not installed.
            Dim file As String = CStr(builder("Data Source"))
            ' A missing file throws FileNotFoundException here, whereas OleDbConnection with the
            ' Access provider reports it as an OleDbException.
            If Not IO.File.Exists(file) Then
                Throw New FileNotFoundException("Could not find file '" & file & "'.", file)
            End If
            inner = New SqliteConnection("Data Source=" & file & ";Version=3")
            inner.Open()
        End Sub

        Public Sub Close()
            If inner IsNot Nothing Then
                inner.Close()
            End If
        End Sub
    End Class

    Public Class OleDbCommand
        Private current As SqliteCommand

        Public Property Connection As OleDbConnection
        Public Property CommandText As String
        ''' <summary>
        ''' CommandType is stored but never read, so the text always runs as SQL, unlike
        ''' OleDbCommand, which treats it as a procedure or table name for StoredProcedure or
        ''' TableDirect.
        ''' </summary>
        Public Property CommandType As CommandType
        ''' <summary>
        ''' A plain List stands in for OleDbParameterCollection, so only List members such as
        ''' Add(parameter) exist here; AddWithValue and Add(name, type) are not available.
        ''' </summary>
        Public ReadOnly Property Parameters As New List(Of OleDbParameter)

        ' Like OleDbType.VarChar, every value goes to the database as text; Nothing goes as NULL.
        Private Function Prepare() As SqliteCommand
            ' As with Access, every "?" outside a quoted literal needs a value; parameters left over
            ' from an earlier command text are not used.
            Dim marks As Integer = CommandText.Split("'"c).Where(Function(part, i) i Mod 2 = 0).Sum(Function(part) part.Count(Function(c) c = "?"c))
            If marks > Parameters.Count Then
                Throw New InvalidOperationException("No value given for one or more required parameters.")
            End If
            current = New SqliteCommand(CommandText, Connection.inner)
            For Each p As OleDbParameter In Parameters.Take(marks)
                If p.Value Is Nothing OrElse IsDBNull(p.Value) Then
                    current.Parameters.Add(New SqliteParameter() With {.Value = DBNull.Value})
                Else
                    current.Parameters.Add(New SqliteParameter() With {.Value = p.Value.ToString()})
                End If
            Next
            Return current
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Prepare().ExecuteNonQuery()
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Prepare().ExecuteReader())
        End Function

        ''' <summary>
        ''' Dispose is an ordinary method here, since the class does not implement IDisposable as
        ''' OleDbCommand does, so a Using block cannot take it.
        ''' </summary>
        Public Sub Dispose()
            If current IsNot Nothing Then
                current.Dispose()
                current = Nothing
            End If
        End Sub
    End Class

    Public Class OleDbDataReader
        Inherits DbDataReader

        Private ReadOnly inner As DbDataReader

        Friend Sub New(ByVal reader As DbDataReader)
            inner = reader
        End Sub

        Public Overrides Sub Close()
            inner.Close()
        End Sub
        ' As OLE DB gives it without key information: no column is a key or unique, so a loaded
        ' table takes rows that repeat a joined table's key.
        Public Overrides Function GetSchemaTable() As DataTable
            Dim schema As DataTable = inner.GetSchemaTable()
            For Each row As DataRow In schema.Rows
                row("IsKey") = False
                row("IsUnique") = False
            Next
            Return schema
        End Function
        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return inner.Depth
            End Get
        End Property
        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return inner.FieldCount
            End Get
        End Property
        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return inner.HasRows
            End Get
        End Property
        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return inner.IsClosed
            End Get
        End Property
        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return inner.RecordsAffected
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return inner(ordinal)
            End Get
        End Property
        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return inner(name)
            End Get
        End Property
        Public Overrides Function Read() As Boolean
            Return inner.Read()
        End Function
        Public Overrides Function NextResult() As Boolean
            Return inner.NextResult()
        End Function
        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return inner.GetBoolean(ordinal)
        End Function
        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return inner.GetByte(ordinal)
        End Function
        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return inner.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function
        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return inner.GetChar(ordinal)
        End Function
        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return inner.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function
        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return inner.GetDataTypeName(ordinal)
        End Function
        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As DateTime
            Return inner.GetDateTime(ordinal)
        End Function
        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return inner.GetDecimal(ordinal)
        End Function
        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return inner.GetDouble(ordinal)
        End Function
        Public Overrides Function GetEnumerator() As IEnumerator
            Return inner.GetEnumerator()
        End Function
        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return inner.GetFieldType(ordinal)
        End Function
        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return inner.GetFloat(ordinal)
        End Function
        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return inner.GetGuid(ordinal)
        End Function
        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return inner.GetInt16(ordinal)
        End Function
        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return inner.GetInt32(ordinal)
        End Function
        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return inner.GetInt64(ordinal)
        End Function
        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return inner.GetName(ordinal)
        End Function
        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Return inner.GetOrdinal(name)
        End Function
        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return inner.GetString(ordinal)
        End Function
        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Return inner.GetValue(ordinal)
        End Function
        Public Overrides Function GetValues(ByVal values() As Object) As Integer
            Return inner.GetValues(values)
        End Function
        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return inner.IsDBNull(ordinal)
        End Function
    End Class

End Namespace
