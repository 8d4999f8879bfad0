' Stands in for System.Data.OleDb (absent under Mono): the OLE DB members the programs call, handed on to the Firebird server (FirebirdSql.Data.FirebirdClient).

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        Binary = 128
        VarChar = 200
    End Enum

    Public Class OleDbConnection
        Implements IDisposable
        Friend ReadOnly Fb As New FbConnection()
        Private ole As String = ""

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Property ConnectionString As String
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
            ' With WELBERA_DATA unset, Provider=SQLOLEDB;Database=Ponto gives
            ' /var/lib/welbera/Ponto.fdb as SYSDBA. An IBOLE Data Source=C:\BD\W.fdb gives
            ' <current folder>/C/BD/W.fdb, with each part matched to an existing name regardless
            ' of case.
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

        Public ReadOnly Property State As ConnectionState
            Get
                Return Fb.State
            End Get
        End Property

        ' A database file the server can't open (isc_io_error) is told in the IBOLE provider's words, which the callers test for.
        Public Sub Open()
            Try
                Fb.Open()
            Catch ex As FbException When ex.ErrorCode = 335544344
                Throw New Runtime.InteropServices.ExternalException("I/O error for file """ & Fb.Database & """", ex)
            End Try
        End Sub

        Public Sub Close()
            Fb.Close()
        End Sub

        Public Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Fb.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Implements IDisposable
        Public Property CommandText As String = ""
        Public Property CommandType As CommandType = CommandType.Text
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection()

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        ' Each ? marker becomes @p0, @p1...: ?Name takes the parameter of that name, a bare ? the next one in order; quoted text stays.
        Friend Function ToFirebird() As FbCommand
            Dim c As New FbCommand("", Connection.Fb) With {.CommandType = CommandType}
            Dim n = 0
            c.CommandText = Regex.Replace(CommandText, "'[^']*'|""[^""]*""|\?(\w*)",
                Function(m)
                    If m.Value(0) <> "?"c Then Return m.Value
                    Dim p = Parameters.Find(Function(x) m.Groups(1).Value <> "" AndAlso String.Equals(x.ParameterName.TrimStart("?"c, "@"c), m.Groups(1).Value, StringComparison.OrdinalIgnoreCase))
                    ' A named marker with no parameter of that name falls back to the next
                    ' parameter in order, as a bare ? does; OLE DB itself binds only by position.
                    If p Is Nothing Then p = Parameters(n) : n += 1
                    c.Parameters.AddWithValue("@p" & c.Parameters.Count, If(p.Value, DBNull.Value))
                    Return "@p" & (c.Parameters.Count - 1)
                End Function)
            Return c
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using c = ToFirebird()
                Return Invariante(Function() c.ExecuteNonQuery())
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using c = ToFirebird()
                Return Invariante(Function() c.ExecuteScalar())
            End Using
        End Function

        ' A command that returns no rows runs (and commits) at once, as OLE DB does, and gives an empty reader.
        Public Function ExecuteReader() As OleDbDataReader
            If Not Regex.IsMatch(CommandText, "^\s*(select|with)\b", RegexOptions.IgnoreCase) Then ExecuteNonQuery() : Return New OleDbDataReader(Nothing)
            Return New OleDbDataReader(Invariante(Function() ToFirebird().ExecuteReader()))
        End Function

        ' Firebird turns text bound to a DATE marker into a date by the current culture; OLE DB left it to the server (MM/dd/yyyy).
        Friend Shared Function Invariante(Of T)(f As Func(Of T)) As T
            Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
            Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
            Try
                Return f()
            Finally
                Threading.Thread.CurrentThread.CurrentCulture = cultura
            End Try
        End Function

        ''' <summary>
        ''' Does nothing, unlike OleDbCommand; ExecuteNonQuery and ExecuteScalar dispose the
        ''' Firebird command that each of them makes.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object

        Public Sub New(name As String, value As Object)
            ParameterName = name
            Me.Value = value
        End Sub

        ''' <summary>
        ''' The type and size are dropped and Value stays Nothing, so the parameter is bound as NULL
        ''' until Value is set; OleDbParameter keeps both.
        ''' </summary>
        Public Sub New(name As String, dataType As OleDbType, size As Integer)
            ParameterName = name
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Dim p As New OleDbParameter(parameterName, value)
            Add(p)
            Return p
        End Function
    End Class

    Public Class OleDbDataReader
        Implements IDisposable
        Private ReadOnly r As FbDataReader

        Friend Sub New(reader As FbDataReader)
            r = reader
        End Sub

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return r(name)
            End Get
        End Property

        Public Function Read() As Boolean
            ' For a statement that returns no rows, r is Nothing and Read gives False at once.
            Return r IsNot Nothing AndAlso r.Read()
        End Function

        Public Sub Close()
            If r IsNot Nothing Then r.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Inherits DbDataAdapter
        Public Shadows Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Protected Overrides Function Fill(dataSet As DataSet, startRecord As Integer, maxRecords As Integer, srcTable As String, command As IDbCommand, behavior As CommandBehavior) As Integer
            ' The command argument is ignored: the rows always come from SelectCommand, rewritten
            ' for Firebird, whatever the base class passes in.
            Fill = OleDbCommand.Invariante(Function() MyBase.Fill(dataSet, startRecord, maxRecords, srcTable, SelectCommand.ToFirebird(), behavior))
            Spell(dataSet.Tables(If(TableMappings.Contains(srcTable), TableMappings(srcTable).DataSetTable, srcTable)))
        End Function

        Protected Overrides Function Fill(dataTables As DataTable(), startRecord As Integer, maxRecords As Integer, command As IDbCommand, behavior As CommandBehavior) As Integer
            Fill = OleDbCommand.Invariante(Function() MyBase.Fill(dataTables, startRecord, maxRecords, SelectCommand.ToFirebird(), behavior))
            Spell(dataTables(0))
        End Function

        ' A column keeps the spelling the command text gives it (the grids look columns up by that name), else the server's.
        Private Sub Spell(t As DataTable)
            For Each c As DataColumn In t.Columns
                Dim m = Regex.Match(SelectCommand.CommandText, "(?<![\w$])" & Regex.Escape(c.ColumnName) & "(?![\w$])", RegexOptions.IgnoreCase)
                If m.Success Then c.ColumnName = m.Value
            Next
        End Sub
    End Class

End Namespace
