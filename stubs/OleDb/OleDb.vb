' Stands in for System.Data.OleDb (absent under Mono): the OLE DB classes the programs call, handed on to the Firebird server (FirebirdSql.Data.FirebirdClient).
Imports System.Data.Common
Imports System.IO
Imports System.Text.RegularExpressions
Imports FirebirdSql.Data.FirebirdClient

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        Binary = 128
        VarChar = 200
    End Enum

    Public Class OleDbConnection
        Inherits DbConnection
        Friend ReadOnly Fb As New FbConnection()
        Private ole As String = ""

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return ole
            End Get
            Set(value As String)
                ole = If(value, "")
                Fb.ConnectionString = If(ole = "", "", ToFirebird(ole))
            End Set
        End Property

        ' IBOLE: Data Source is the database file (\ read as /, C: as the folder C, relative to the current folder); SQLOLEDB (Database=X) and
        ' Jet (Data Source=...\X.mdb) name X.fdb in the data folder ${WELBERA_DATA:-/var/lib/welbera}, as SYSDBA.
        Friend Shared Function ToFirebird(ole As String) As String
            Dim d As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each kv In ole.Split(";"c)
                If kv.Contains("=") Then d(kv.Substring(0, kv.IndexOf("="c)).Trim()) = kv.Substring(kv.IndexOf("="c) + 1).Trim()
            Next
            Dim v = Function(k As String) If(d.ContainsKey(k), d(k), "")
            Dim file = v("Data Source"), user = v("UID"), data = If(Environment.GetEnvironmentVariable("WELBERA_DATA"), "/var/lib/welbera")
            If v("Provider").StartsWith("SQLOLEDB", StringComparison.OrdinalIgnoreCase) Then
                file = data & "/" & v("Database") & ".fdb" : user = ""
            ElseIf v("Provider").StartsWith("Microsoft.Jet", StringComparison.OrdinalIgnoreCase) Then
                file = data & "/" & Path.GetFileNameWithoutExtension(file.Replace("\"c, "/"c)) & ".fdb" : user = ""
            End If
            Return New FbConnectionStringBuilder With {.DataSource = "localhost", .Database = Resolve(file), .UserID = If(user = "", "SYSDBA", user),
                .Password = If(user = "", "masterkey", v("password")), .Charset = "UTF8", .Pooling = False}.ToString()
        End Function

        ' Absolute path whose parts take the case of an existing file or folder (as MONO_IOMAP=all finds them); the server opens no path with ":".
        Private Shared Function Resolve(p As String) As String
            p = Regex.Replace(p.Replace("\"c, "/"c), "^([A-Za-z]):", "$1")
            If Not p.StartsWith("/") Then p = Path.Combine(Environment.CurrentDirectory, p)
            Dim r = ""
            For Each s In p.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
                Dim n = r & "/" & s
                If Not File.Exists(n) AndAlso Not Directory.Exists(n) AndAlso Directory.Exists(r & "/") Then
                    n = If(Directory.GetFileSystemEntries(r & "/").FirstOrDefault(Function(e) String.Equals(Path.GetFileName(e), s, StringComparison.OrdinalIgnoreCase)), n)
                End If
                r = n
            Next
            Return r
        End Function

        Public Overrides ReadOnly Property Database As String
            Get
                Return Fb.Database
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return Fb.DataSource
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return Fb.ServerVersion
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return Fb.State
            End Get
        End Property

        Public Overrides Sub Open()
            Fb.Open()
        End Sub

        Public Overrides Sub Close()
            Fb.Close()
        End Sub

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Fb.ChangeDatabase(databaseName)
        End Sub

        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            Return Fb.BeginTransaction(isolationLevel)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Fb.Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class OleDbCommand
        Inherits DbCommand
        Private cn As OleDbConnection
        Private ReadOnly ps As New OleDbParameterCollection()

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            cn = connection
        End Sub

        Public Overrides Property CommandText As String = ""
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property UpdatedRowSource As UpdateRowSource
        Public Overrides Property DesignTimeVisible As Boolean
        Protected Overrides Property DbTransaction As DbTransaction

        Public Shadows Property Connection As OleDbConnection
            Get
                Return cn
            End Get
            Set(value As OleDbConnection)
                cn = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return cn
            End Get
            Set(value As DbConnection)
                cn = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return ps
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return ps
            End Get
        End Property

        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function

        ' Each ? marker becomes @p0, @p1...: ?Name takes the parameter of that name, a bare ? the next one in order; quoted text stays.
        Private Function ToFirebird() As FbCommand
            Dim c As New FbCommand("", cn.Fb, TryCast(DbTransaction, FbTransaction)) With {.CommandType = CommandType, .CommandTimeout = CommandTimeout}
            Dim n = 0
            c.CommandText = Regex.Replace(CommandText, "'[^']*'|""[^""]*""|\?(\w*)",
                Function(m)
                    If m.Value(0) <> "?"c Then Return m.Value
                    Dim p = ps.Find(m.Groups(1).Value)
                    If p Is Nothing Then p = ps.List(n) : n += 1
                    c.Parameters.AddWithValue("@p" & c.Parameters.Count, If(p.Value, DBNull.Value))
                    Return "@p" & (c.Parameters.Count - 1)
                End Function)
            Return c
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using c = ToFirebird()
                Return c.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using c = ToFirebird()
                Return c.ExecuteScalar()
            End Using
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(ToFirebird().ExecuteReader(), CommandText)
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Return New OleDbDataReader(ToFirebird().ExecuteReader(behavior), CommandText)
        End Function
    End Class

    Public Class OleDbParameter
        Inherits DbParameter

        Public Sub New()
        End Sub

        Public Sub New(name As String, value As Object)
            ParameterName = name
            Me.Value = value
        End Sub

        Public Sub New(name As String, dataType As OleDbType, size As Integer)
            ParameterName = name
            Me.Size = size
        End Sub

        Public Overrides Property DbType As DbType = DbType.Object
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        Public Overrides Sub ResetDbType()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits DbParameterCollection
        Friend ReadOnly List As New List(Of OleDbParameter)

        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Dim p As New OleDbParameter(parameterName, value)
            List.Add(p)
            Return p
        End Function

        ' The parameter named ?Name (or @Name, Name); none for an empty name.
        Friend Function Find(name As String) As OleDbParameter
            Return List.FirstOrDefault(Function(p) name <> "" AndAlso String.Equals(p.ParameterName.TrimStart("?"c, "@"c), name, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return List
            End Get
        End Property

        Public Overrides Function Add(value As Object) As Integer
            List.Add(CType(value, OleDbParameter))
            Return List.Count - 1
        End Function

        Public Overrides Sub AddRange(values As Array)
            For Each p In values
                Add(p)
            Next
        End Sub

        Public Overrides Sub Clear()
            List.Clear()
        End Sub

        Public Overrides Function Contains(value As Object) As Boolean
            Return List.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function Contains(value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(array As Array, index As Integer)
            CType(List, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return List.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(index As Integer) As DbParameter
            Return List(index)
        End Function

        Protected Overrides Function GetParameter(parameterName As String) As DbParameter
            Return List(IndexOf(parameterName))
        End Function

        Public Overrides Function IndexOf(value As Object) As Integer
            Return List.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(parameterName As String) As Integer
            Return List.FindIndex(Function(p) p.ParameterName = parameterName)
        End Function

        Public Overrides Sub Insert(index As Integer, value As Object)
            List.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(value As Object)
            List.Remove(TryCast(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(index As Integer)
            List.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(parameterName As String)
            List.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(index As Integer, value As DbParameter)
            List(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(parameterName As String, value As DbParameter)
            List(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return CType(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property
    End Class

    Public Class OleDbDataReader
        Inherits DbDataReader
        Private ReadOnly r As FbDataReader, sql As String

        Friend Sub New(reader As FbDataReader, commandText As String)
            r = reader
            sql = commandText
        End Sub

        ' A column keeps the spelling the command text gives it (the grids look columns up by that name), else the server's.
        Public Overrides Function GetName(ordinal As Integer) As String
            Dim n = r.GetName(ordinal), m = Regex.Match(sql, "(?<![\w$])" & Regex.Escape(n) & "(?![\w$])", RegexOptions.IgnoreCase)
            Return If(m.Success, m.Value, n)
        End Function

        Default Public Overrides ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return r(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(name As String) As Object
            Get
                Return r(name)
            End Get
        End Property

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return r.Depth
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return r.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return r.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return r.IsClosed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return r.RecordsAffected
            End Get
        End Property

        Public Overrides Function Read() As Boolean
            Return r.Read()
        End Function

        Public Overrides Function NextResult() As Boolean
            Return r.NextResult()
        End Function

        Public Overrides Sub Close()
            r.Close()
        End Sub

        Public Overrides Function GetSchemaTable() As DataTable
            Return r.GetSchemaTable()
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return r.GetEnumerator()
        End Function

        Public Overrides Function GetOrdinal(name As String) As Integer
            Return r.GetOrdinal(name)
        End Function

        Public Overrides Function GetFieldType(ordinal As Integer) As Type
            Return r.GetFieldType(ordinal)
        End Function

        Public Overrides Function GetDataTypeName(ordinal As Integer) As String
            Return r.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function GetValue(ordinal As Integer) As Object
            Return r.GetValue(ordinal)
        End Function

        Public Overrides Function GetValues(values As Object()) As Integer
            Return r.GetValues(values)
        End Function

        Public Overrides Function IsDBNull(ordinal As Integer) As Boolean
            Return r.IsDBNull(ordinal)
        End Function

        Public Overrides Function GetBoolean(ordinal As Integer) As Boolean
            Return r.GetBoolean(ordinal)
        End Function

        Public Overrides Function GetByte(ordinal As Integer) As Byte
            Return r.GetByte(ordinal)
        End Function

        Public Overrides Function GetBytes(ordinal As Integer, dataOffset As Long, buffer As Byte(), bufferOffset As Integer, length As Integer) As Long
            Return r.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ordinal As Integer) As Char
            Return r.GetChar(ordinal)
        End Function

        Public Overrides Function GetChars(ordinal As Integer, dataOffset As Long, buffer As Char(), bufferOffset As Integer, length As Integer) As Long
            Return r.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetDateTime(ordinal As Integer) As Date
            Return r.GetDateTime(ordinal)
        End Function

        Public Overrides Function GetDecimal(ordinal As Integer) As Decimal
            Return r.GetDecimal(ordinal)
        End Function

        Public Overrides Function GetDouble(ordinal As Integer) As Double
            Return r.GetDouble(ordinal)
        End Function

        Public Overrides Function GetFloat(ordinal As Integer) As Single
            Return r.GetFloat(ordinal)
        End Function

        Public Overrides Function GetGuid(ordinal As Integer) As Guid
            Return r.GetGuid(ordinal)
        End Function

        Public Overrides Function GetInt16(ordinal As Integer) As Short
            Return r.GetInt16(ordinal)
        End Function

        Public Overrides Function GetInt32(ordinal As Integer) As Integer
            Return r.GetInt32(ordinal)
        End Function

        Public Overrides Function GetInt64(ordinal As Integer) As Long
            Return r.GetInt64(ordinal)
        End Function

        Public Overrides Function GetString(ordinal As Integer) As String
            Return r.GetString(ordinal)
        End Function
    End Class

End Namespace
