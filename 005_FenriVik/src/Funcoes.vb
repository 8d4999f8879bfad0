Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.IO
Imports Microsoft.VisualBasic


''' <summary>
''' Holds shared database state and helpers for a main database and a separate photo database; each
''' can live on an SQL server or in a local .fdb file, as chosen by WelbeRa.ini. ArqIni reads that
''' file into an array indexed by LinhaIni, and RetornaStrConexao and ValidaBancoFotos build
''' connection strings from it each time they run. Query helpers open the shared connections and
''' leave their results in module-level readers, so callers must read DR or DRFotoFdb before the
''' next call reuses them. Photo saves reopen the photo connections through ValidaBancoFotos, ask
''' BuscaFoto whether the code exists, then insert or update a JPEG-encoded blob.
''' </summary>
Module Funcoes
    ''' <summary>
    ''' Connection used by AbrirBancoFDB and ExecutarComando; it must be opened by AbrirBancoFDB
    ''' before ExecutarComando can run anything on it.
    ''' </summary>
    Public oDB As New OleDbConnection
    Public dbAdaptr As New OleDbDataAdapter
    ''' <summary>
    ''' Conexao, Comando and DR are shared by the ExecultaPesquisa methods, so only one query result
    ''' can be live at a time.
    ''' </summary>
    Public Conexao As New OleDbConnection
    Public Comando As New OleDbCommand
    Public cmd As OleDbCommand
    Public dbConn As OleDbConnection
    Public tRow As DataRow
    Public tTbl As DataTable
    Public DR As OleDbDataReader
    Public CaminhodaBase As String
    Public UsaSapewin As String
    Public CaminhodaBaseSapewin As String

    ''' <summary>
    ''' Photo connections, reopened by ValidaBancoFotos on each photo operation. In SQL mode both
    ''' are opened against the same server, and lookups still go through the OleDb one.
    ''' </summary>
    Public DBFotoSql As New SqlConnection
    Public DBFotoFdb As New OleDbConnection
    Public CmdFotoSql As New SqlCommand
    Public CmdFotoFdb As New OleDbCommand

    ''' <summary>
    ''' Readers left positioned by the photo lookups; BuscaFoto closes its reader, but the
    ''' MostrarFoto methods do not.
    ''' </summary>
    Public DRFotoSql As SqlDataReader
    Public DRFotoFdb As OleDbDataReader


    Public Enum LinhaIni
        TipoBD = 0
        CaminhoBD = 1
        CaminhoFoto = 2
        CaminhoSAPEwin = 3
        Usuario = 4
        Senha = 5
    End Enum

    ''' <summary>
    ''' Closing Conexao first ends any reader from a previous query, so results must be consumed
    ''' before calling again. The new reader is left open in DR for the caller.
    ''' </summary>
    Public Sub ExecultaPesquisaFireBird(ByVal Pesquisa As String)
        Conexao.Close()
        Conexao.ConnectionString = RetornaStrConexao()

        Comando.Connection = Conexao
        Comando.CommandText = Pesquisa

        Conexao.Open()
        DR = Comando.ExecuteReader
    End Sub

    ''' <summary>
    ''' Runs the query on the main database and leaves the open reader in DR; both values of
    ''' UsaSapewin take the same steps.
    ''' </summary>
    Public Sub ExecultaPesquisa(ByVal Pesquisa As String)
        Conexao.Close()
        If UsaSapewin = "N" Then
            Conexao.ConnectionString = RetornaStrConexao()

            Comando.Connection = Conexao
            Comando.CommandText = Pesquisa

            Conexao.Open()
            DR = Comando.ExecuteReader

        Else
            Conexao.ConnectionString = RetornaStrConexao()

            Comando.Connection = Conexao
            Comando.CommandText = Pesquisa

            Conexao.Open()
            DR = Comando.ExecuteReader

        End If
    End Sub

    ''' <summary>
    ''' Opens oDB on the main database; it throws if oDB is already open.
    ''' </summary>
    Public Sub AbrirBancoFDB()
        oDB.ConnectionString = RetornaStrConexao()
        oDB.Open()
    End Sub

    ''' <summary>
    ''' Runs a non-query on oDB. Any exception is caught and dropped, so the caller receives no
    ''' result or error either way.
    ''' </summary>
    Public Sub ExecutarComando(ByVal sSQL As String)
        Dim cmd As OleDb.OleDbCommand
        cmd = oDB.CreateCommand
        Try
            With cmd
                .CommandText = sSQL
                .CommandType = CommandType.Text
                .ExecuteNonQuery()
            End With

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Stores an image for a code in FUNCVISIT, inserting the row if none exists and updating it
    ''' otherwise.
    ''' </summary>
    Public Sub SalvarFotoFuncVis(ByVal Codigo As String, ByVal Foto As Image)
        ValidaBancoFotos()
        Dim memstream As New MemoryStream
        Dim bmpImage As New Bitmap(Foto)
        ' The image is re-encoded as JPEG, whatever its original format, before being stored.
        bmpImage.Save(memstream, Imaging.ImageFormat.Jpeg)
        memstream.ToArray()

        ' The SQL branch uses SqlClient with named @ parameters, while the other branch uses OleDb
        ' placeholders.
        If ArqIni()(LinhaIni.TipoBD) = "SQL" Then
            Dim cmd As SqlCommand
            cmd = DBFotoSql.CreateCommand
            ' BuscaFoto with "0" checks FUNCVISIT through DBFotoFdb, which ValidaBancoFotos has
            ' opened on the photo database in either mode.
            If Not BuscaFoto(Codigo, "0") Then
                cmd.CommandText = "Insert Into FUNCVISIT (Codigo, Foto) Values (@Codigo,@Foto)"
            Else
                cmd.CommandText = "Update FUNCVISIT set Codigo = @Codigo, Foto = @Foto where Codigo = @Codigo"
            End If
            cmd.CommandType = CommandType.Text
            ' The code parameter is declared 8 characters wide, while the tables created in
            ' ValidaBancoFotos allow 10.
            Dim pCodigo As New SqlParameter("@Codigo", SqlDbType.VarChar, 8)
            pCodigo.Value = Codigo
            Dim pFoto As New SqlParameter("@Foto", SqlDbType.Binary, memstream.ToArray.Length)
            pFoto.Value = memstream.ToArray
            cmd.Parameters.Add(pCodigo)
            cmd.Parameters.Add(pFoto)
            cmd.ExecuteNonQuery()
        Else
            Dim cmd As OleDbCommand
            cmd = DBFotoFdb.CreateCommand
            If Not BuscaFoto(Codigo, "0") Then
                cmd.CommandText = "Insert Into FUNCVISIT (Codigo, Foto) Values (?Codigo,?Foto)"
            Else
                cmd.CommandText = "Update FUNCVISIT set Codigo = ?Codigo, Foto = ?Foto where Codigo = ?Codigo"
            End If
            cmd.CommandType = CommandType.Text
            Dim pCodigo As New OleDbParameter("?Codigo", OleDbType.VarChar, 8)
            pCodigo.Value = Codigo
            Dim pFoto As New OleDbParameter("?Foto", OleDbType.Binary, memstream.ToArray.Length)
            pFoto.Value = memstream.ToArray
            cmd.Parameters.Add(pCodigo)
            cmd.Parameters.Add(pFoto)
            cmd.ExecuteNonQuery()
        End If
        ' Releases the bitmap copy and the stream once the command has run; the caller still owns
        ' Foto.
        bmpImage.Dispose()
        memstream.Close()
    End Sub

    ''' <summary>
    ''' Returns the stored FUNCVISIT image for a code. It returns the bundled default image for the
    ''' all-zero code or a missing row, and Nothing when the photo database cannot be opened.
    ''' </summary>
    Public Function MostrarFotoFuncVis(ByVal Codigo As String) As Image
        If Codigo = "00000000" Then
            Return My.Resources._000000
        End If
        ' ValidaBancoFotos also closes and reopens the connection, which ends any reader a
        ' previous lookup left open.
        If Not ValidaBancoFotos() Then
            Return Nothing
        End If

        CmdFotoFdb.Connection = DBFotoFdb
        CmdFotoFdb.CommandText = "Select * from FuncVisit where Codigo = ?"
        CmdFotoFdb.Parameters.Clear()
        ' A null code is passed as an empty string, so the query simply finds no row.
        CmdFotoFdb.Parameters.AddWithValue("?Codigo", If(Codigo, ""))

        DRFotoFdb = CmdFotoFdb.ExecuteReader
        If DRFotoFdb.Read Then
            Dim bytesFoto() As Byte = DRFotoFdb.Item("Foto")
            ' The stream stays undisposed because Image.FromStream needs its stream open for as
            ' long as the image is used.
            Dim ms As New MemoryStream(bytesFoto)
            Return Image.FromStream(ms)
        Else
            Return My.Resources._000000
        End If
    End Function

    ''' <summary>
    ''' Deletes the FUNCVISIT row for the code through the OleDb photo connection. The result of
    ''' ValidaBancoFotos is ignored, so a failed open surfaces as an exception here.
    ''' </summary>
    Public Sub DeletaFotoFuncVis(ByVal Codigo As String)
        ValidaBancoFotos()

        CmdFotoFdb.Connection = DBFotoFdb
        CmdFotoFdb.CommandText = "Delete from FuncVisit where Codigo = ?"
        CmdFotoFdb.Parameters.Clear()
        CmdFotoFdb.Parameters.AddWithValue("?Codigo", If(Codigo, ""))

        CmdFotoFdb.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Same flow as SalvarFotoFuncVis, but for the VISITAS table, with BuscaFoto called using "1".
    ''' </summary>
    Public Sub SalvarFotoVisitas(ByVal Codigo As String, ByVal Foto As Image)
        ValidaBancoFotos()
        Dim memstream As New MemoryStream
        Dim bmpImage As New Bitmap(Foto)
        bmpImage.Save(memstream, Imaging.ImageFormat.Jpeg)
        memstream.ToArray()

        If ArqIni()(LinhaIni.TipoBD) = "SQL" Then
            Dim cmd As SqlCommand
            cmd = DBFotoSql.CreateCommand
            If Not BuscaFoto(Codigo, "1") Then
                cmd.CommandText = "Insert Into VISITAS (Codigo, Foto) Values (@Codigo,@Foto)"
            Else
                cmd.CommandText = "Update VISITAS set Codigo = @Codigo, Foto = @Foto where Codigo = @Codigo"
            End If
            cmd.CommandType = CommandType.Text
            Dim pCodigo As New SqlParameter("@Codigo", SqlDbType.VarChar, 8)
            pCodigo.Value = Codigo
            Dim pFoto As New SqlParameter("@Foto", SqlDbType.Binary, memstream.ToArray.Length)
            pFoto.Value = memstream.ToArray
            cmd.Parameters.Add(pCodigo)
            cmd.Parameters.Add(pFoto)
            cmd.ExecuteNonQuery()
        Else
            Dim cmd As OleDbCommand
            cmd = DBFotoFdb.CreateCommand
            If Not BuscaFoto(Codigo, "1") Then
                cmd.CommandText = "Insert Into VISITAS (Codigo, Foto) Values (?Codigo,?Foto)"
            Else
                cmd.CommandText = "Update VISITAS set Codigo = ?Codigo, Foto = ?Foto where Codigo = ?Codigo"
            End If
            cmd.CommandType = CommandType.Text
            Dim pCodigo As New OleDbParameter("?Codigo", OleDbType.VarChar, 8)
            pCodigo.Value = Codigo
            Dim pFoto As New OleDbParameter("?Foto", OleDbType.Binary, memstream.ToArray.Length)
            pFoto.Value = memstream.ToArray
            cmd.Parameters.Add(pCodigo)
            cmd.Parameters.Add(pFoto)
            cmd.ExecuteNonQuery()
        End If
        bmpImage.Dispose()
        memstream.Close()
    End Sub

    ''' <summary>
    ''' Same flow as MostrarFotoFuncVis, but reads VISITAS. The default-image shortcut here tests a
    ''' six-zero code instead of eight.
    ''' </summary>
    Public Function MostrarFotoVisitas(ByVal Codigo As String) As Image
        If Codigo = "000000" Then
            Return My.Resources._000000
        End If
        If Not ValidaBancoFotos() Then
            Return Nothing
        End If

        CmdFotoFdb.Connection = DBFotoFdb
        CmdFotoFdb.CommandText = "Select * from VISITAS where Codigo = ?"
        CmdFotoFdb.Parameters.Clear()
        CmdFotoFdb.Parameters.AddWithValue("?Codigo", If(Codigo, ""))

        DRFotoFdb = CmdFotoFdb.ExecuteReader
        If DRFotoFdb.Read Then
            Dim bytesFoto() As Byte = DRFotoFdb.Item("Foto")
            Dim ms As New MemoryStream(bytesFoto)
            Return Image.FromStream(ms)
        Else
            Return My.Resources._000000
        End If
    End Function

    ''' <summary>
    ''' TipoPesq "0" searches FuncVisit and any other value searches Visitas. The result is True
    ''' when at least one row matches.
    ''' </summary>
    Private Function BuscaFoto(ByVal Codigo As String, ByVal TipoPesq As String) As Boolean
        CmdFotoFdb.Connection = DBFotoFdb
        If TipoPesq = "0" Then
            CmdFotoFdb.CommandText = "Select * from FuncVisit where Codigo = ?"
        Else
            CmdFotoFdb.CommandText = "Select * from Visitas where Codigo = ?"
        End If
        CmdFotoFdb.Parameters.Clear()
        CmdFotoFdb.Parameters.AddWithValue("?Codigo", If(Codigo, ""))

        DRFotoFdb = CmdFotoFdb.ExecuteReader
        ' The reader is closed on both paths because the caller next runs an insert or update on
        ' the same DBFotoFdb connection.
        If DRFotoFdb.Read Then
            DRFotoFdb.Close()
            Return True
        Else
            DRFotoFdb.Close()
            Return False
        End If
    End Function

    ''' <summary>
    ''' Closes both photo connections, then reopens them from the current ini values. It returns
    ''' False only when no photo database could be opened or created.
    ''' </summary>
    Private Function ValidaBancoFotos() As Boolean

        If DBFotoFdb.State = ConnectionState.Open Then
            DBFotoFdb.Close()
        End If
        If DBFotoSql.State = ConnectionState.Open Then
            DBFotoSql.Close()
        End If

        ' SQL mode first tries the existing Fotos database on both the OleDb and the SqlClient
        ' connection.
        If ArqIni()(LinhaIni.TipoBD) = "SQL" Then
            Try
                DBFotoFdb.ConnectionString = "Provider=SQLOLEDB;Server=" & ArqIni()(LinhaIni.CaminhoBD) & ";Database=Fotos;Uid=" & ArqIni()(LinhaIni.Usuario) & ";Pwd=" & ArqIni()(LinhaIni.Senha) & ";"
                DBFotoFdb.Open()

                DBFotoSql.ConnectionString = "Server=" & ArqIni()(LinhaIni.CaminhoBD) & ";Database=Fotos;User Id=" & ArqIni()(LinhaIni.Usuario) & ";Password=" & ArqIni()(LinhaIni.Senha) & ";"
                DBFotoSql.Open()

            Catch ex As Exception
                ' If either open failed, this path assumes Fotos is missing and reconnects to the
                ' server without naming a database.
                If DBFotoFdb.State = ConnectionState.Open Then
                    DBFotoFdb.Close()
                End If
                Try
                DBFotoFdb.ConnectionString = "Provider=SQLOLEDB;Server=" & ArqIni()(LinhaIni.CaminhoBD) & ";Uid=" & ArqIni()(LinhaIni.Usuario) & ";Pwd=" & ArqIni()(LinhaIni.Senha) & ";"
                DBFotoFdb.Open()

                ' Creates Fotos, switches the OleDb connection into it with USE, and creates both
                ' photo tables there. DBFotoFdb stays connected to Fotos afterwards, which
                ' BuscaFoto relies on.
                cmd = New OleDbCommand("CREATE DATABASE Fotos", DBFotoFdb)
                cmd.ExecuteNonQuery()
                cmd = New OleDbCommand("USE Fotos", DBFotoFdb)
                cmd.ExecuteNonQuery()
                cmd = New OleDbCommand("Create table FUNCVISIT (CODIGO VARCHAR(10), FOTO varbinary(MAX))", DBFotoFdb)
                cmd.ExecuteNonQuery()
                cmd = New OleDbCommand("Create table VISITAS (CODIGO VARCHAR(10), FOTO varbinary(MAX))", DBFotoFdb)
                cmd.ExecuteNonQuery()
                cmd.Dispose()
                ' The SqlClient connection used for inserts and updates can only open once Fotos
                ' exists.
                DBFotoSql.ConnectionString = "Server=" & ArqIni()(LinhaIni.CaminhoBD) & ";Database=Fotos;User Id=" & ArqIni()(LinhaIni.Usuario) & ";Password=" & ArqIni()(LinhaIni.Senha) & ";"
                DBFotoSql.Open()
                Catch ex2 As Exception
                    Return False
                End Try
            End Try
            Return True
        Else
            ' File mode opens Fotos.fdb inside the CaminhoFoto folder from the ini.
            Try
                DBFotoFdb.ConnectionString = "Provider=ZStyle IBOLE Provider;Data Source=" & ArqIni()(LinhaIni.CaminhoFoto) & "\Fotos.fdb;UID=" & ArqIni()(LinhaIni.Usuario) & ";password=" & ArqIni()(LinhaIni.Senha)
                DBFotoFdb.Open()

            Catch ex As Exception
                ' Only an error whose message begins with "I/O error for file", compared
                ' case-insensitively, triggers the fallback below. Any other error makes the
                ' method return False.
                If UCase(ex.Message.Substring(0, 18)) = UCase("I/O error for file") Then
                    ' Writes the bundled FOTOS resource as Fotos.fdb in the program folder if none
                    ' exists there, then opens that file instead of the configured path.
                    If Dir(Application.StartupPath & "\Fotos.fdb") = "" Then
                        FileIO.FileSystem.WriteAllBytes(Application.StartupPath & "\Fotos.fdb", My.Resources.FOTOS, False)
                    End If
                    DBFotoFdb.ConnectionString = "Provider=ZStyle IBOLE Provider;Data Source=" & Application.StartupPath & "\Fotos.fdb;UID=" & ArqIni()(LinhaIni.Usuario) & ";password=" & ArqIni()(LinhaIni.Senha)
                    DBFotoFdb.Open()
                Else
                    Return False
                End If
            End Try
            Return True
        End If
    End Function



    ''' <summary>
    ''' Builds the main database connection string. SQL mode points at database WelbeRa on the
    ''' configured server, and any other TipoBD points at WELBERA.FDB inside the CaminhoBD folder.
    ''' </summary>
    Public Function RetornaStrConexao() As String
        ' Also refreshes the shared CaminhodaBase as a side effect. ArqIni rereads the ini file on
        ' every call here.
        CaminhodaBase = ArqIni()(LinhaIni.CaminhoBD)
        If ArqIni()(LinhaIni.TipoBD) = "SQL" Then
            RetornaStrConexao = "Provider=SQLOLEDB;Server=" & ArqIni()(LinhaIni.CaminhoBD) & ";Database=WelbeRa;Uid=" & ArqIni()(LinhaIni.Usuario) & ";Pwd=" & ArqIni()(LinhaIni.Senha) & ";"
            Exit Function
        End If
        RetornaStrConexao = "Provider=ZStyle IBOLE Provider;Data Source=" & ArqIni()(LinhaIni.CaminhoBD) & "\WELBERA.FDB;UID=" & ArqIni()(LinhaIni.Usuario) & ";password=" & ArqIni()(LinhaIni.Senha)
    End Function

    ''' <summary>
    ''' Reads WelbeRa.ini from the program folder into an array indexed by LinhaIni, with defaults
    ''' filled in when values are missing.
    ''' </summary>
    Public Function ArqIni() As String()
        ' Bound 6 gives seven slots, 0 through 6, enough for every LinhaIni value.
        Dim local_cValores(6) As String
        Dim Linha As Integer
        ' Without the ini file, every entry is empty, so TipoBD is not "SQL" and callers take the
        ' file-database path.
        If Dir(Application.StartupPath & "\WelbeRa.ini") = "" Then
            local_cValores(LinhaIni.CaminhoBD) = ""
            local_cValores(LinhaIni.TipoBD) = ""
            local_cValores(LinhaIni.CaminhoFoto) = ""
            local_cValores(LinhaIni.CaminhoSAPEwin) = ""
            local_cValores(LinhaIni.Senha) = ""
            local_cValores(LinhaIni.Usuario) = ""
            Return local_cValores
        End If


        Dim leitor As New StreamReader(Application.StartupPath & "\WelbeRa.ini")

        Linha = 1
        Do Until leitor.EndOfStream ' Lê o arquivo até o final  
            If Linha = LinhaIni.TipoBD + 1 Then
                Dim CaminhoTipoBD() As String
                CaminhoTipoBD = Split(Mid(leitor.ReadLine(), 31, 200), "|")
                If CaminhoTipoBD.Length > 1 Then
                    local_cValores(LinhaIni.CaminhoBD) = CaminhoTipoBD(0)
                    local_cValores(LinhaIni.TipoBD) = CaminhoTipoBD(1)
                Else
                    ' Without a "|", the whole text is the path and TipoBD defaults to "FDB".
                    local_cValores(LinhaIni.CaminhoBD) = CaminhoTipoBD(0)
                    local_cValores(LinhaIni.TipoBD) = "FDB"
                End If
            ElseIf Linha = LinhaIni.CaminhoFoto Then
                local_cValores(LinhaIni.CaminhoFoto) = Mid(leitor.ReadLine(), 31, 200)
            ElseIf Linha = LinhaIni.CaminhoSAPEwin Then
                local_cValores(LinhaIni.CaminhoSAPEwin) = Mid(leitor.ReadLine(), 31, 200)
            ElseIf Linha = LinhaIni.Usuario Then
                ' Unlike the other lines, the user and password lines are read whole, without
                ' skipping the first 30 columns.
                local_cValores(LinhaIni.Usuario) = leitor.ReadLine()
            ElseIf Linha = LinhaIni.Senha Then
                ' The stored password is decoded with Encrypt, which subtracts 23 from each
                ' character code.
                local_cValores(LinhaIni.Senha) = Encrypt(leitor.ReadLine(), True)
            Else
                leitor.ReadLine()
            End If
            Linha += 1
        Loop

        leitor.Close()

        ' An empty user means both user and password are replaced with fixed defaults for the
        ' chosen backend, even if a password line was present.
        If local_cValores(LinhaIni.Usuario) = "" Then
            If local_cValores(LinhaIni.TipoBD) = "SQL" Then
                local_cValores(LinhaIni.Usuario) = "sa"
                local_cValores(LinhaIni.Senha) = "<SQL_SA_PASSWORD>"
            Else
                local_cValores(LinhaIni.Usuario) = "SYSDBA"
                local_cValores(LinhaIni.Senha) = "masterkey"
            End If
        End If

        Return local_cValores

    End Function

    ''' <summary>
    ''' Shifts each character code by a fixed KeyValue, adding it when Decrypt is False and
    ''' subtracting it when True. For example, "A" (65) encrypts to "X" (88), and "X" decrypts back
    ''' to "A".
    ''' </summary>
    Public Function Encrypt(ByVal EncryptString As String, _
                        ByVal Decrypt As Boolean) As String

        '----------------------------------------------------------------
        'This procedure is used to encrypt/decrypt data.
        'In case of encryption pass the data string to be encrypted in
        'the EncryptString parameter and set the Decrypt parameter to
        'False. Pass the encrypted string in the EncryptString and set
        'the Decrypt paramter to True to decrypt a previously
        'encrypted string. To change the encryption/decryption key, change
        'the value assigned to KeyValue in the below statement.
        '---------------------------------------------------------------

        Dim TempString As String
        Dim counter As Integer
        Dim KeyValue As Integer = 23

        TempString = ""
        ' Leading and trailing spaces are removed before shifting, so they never survive a round
        ' trip.
        EncryptString = RTrim(LTrim(EncryptString))
        For counter = 1 To Len(EncryptString)
            If Decrypt = False Then
                ' Chr fails for codes outside its valid range, so input characters near the top of
                ' that range cannot be encrypted.
                TempString = TempString _
                    & Chr(Asc(Mid(EncryptString, counter, 1)) + KeyValue)
            Else
                If Decrypt = True Then
                    TempString = TempString _
                        & Chr(Asc(Mid(EncryptString, counter, 1)) - KeyValue)
                End If
            End If
        Next counter

        Encrypt = TempString
    End Function

End Module
