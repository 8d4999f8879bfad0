Imports System.IO
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports System.Security.AccessControl


''' <summary>
''' Shared helpers for the program's forms. They clear and build SQL from WinForms controls, read
''' the WelbeRa.ini settings, build connection strings, store and load JPEG photos, check CPF
''' numbers and convert card numbers between formats. ArqIni rereads the ini file on each call, and
''' every connection string and the photo-database setup are built from its array, so edits to the
''' file apply on the next call. Photo routines start with ValidaBancoFotos, which closes and
''' reopens the module-level DBFotoFdb and DBFotoSql connections and can create the photo database.
''' Lookups then share CmdFotoFdb and DRFotoFdb. Card conversion uses the hexadecimal serial form as
''' the pivot between the other formats.
''' </summary>
Module funcoes

    Public Enum TipoCartao
        CartaoAba = 0
        CartaoSerial = 1
        CartaoSerialKeypass = 2
        CartaoWiegandFC = 3
        CartaoWiegand = 4
        semProximidade = 5
    End Enum
    ''' <summary>
    ''' Positions in the array ArqIni returns, not line numbers of the ini file: the first file line
    ''' fills both TipoBD and CaminhoBD.
    ''' </summary>
    Enum LinhaIni
        TipoBD = 0
        CaminhoBD = 1
        CaminhoFoto = 2
        CaminhoSAPEwin = 3
        Usuario = 4
        Senha = 5
    End Enum
    Public retDado As DataRow

    Public razao, telefone As Double
    Public variavelconexao As String
    Dim codigo, nome As String

    ''' <summary>
    ''' cmd is replaced by ValidaBancoFotos when it creates the photo database, so it does not stay
    ''' bound to cn.
    ''' </summary>
    Private cn As New OleDbConnection
    Private cmd As OleDbCommand = cn.CreateCommand

    Public TipoCartaoLido, ConverterCartaoPara As TipoCartao
    Public UsaLeitorUSB As String = String.Empty
    ''' <summary>
    ''' In SQL mode, inserts and updates of photos go through DBFotoSql (SqlClient). DBFotoFdb
    ''' carries every lookup and delete, and the writes in file mode, using the SQLOLEDB provider or
    ''' the file provider depending on the ini type.
    ''' </summary>
    Public DBFotoSql As New SqlConnection
    Public DRFotoSql As SqlDataReader


    Public CmdFotoSql As New SqlCommand
    Public DBFotoFdb As New OleDbConnection
    Public DRFotoFdb As OleDbDataReader
    Public CmdFotoFdb As New OleDbCommand


    ''' <summary>
    ''' Hands each top-level control of the form to the Control overload, which clears that
    ''' control's children rather than the control itself.
    ''' </summary>
    Public Sub limpaTela(ByVal frm As Form)

        For Each c As Control In frm.Controls
            limpaTela(c)
        Next

    End Sub

    ''' <summary>
    ''' Clears TextBox and MaskedTextBox text and deselects ComboBoxes among the direct children of
    ''' grp. It recurses only into GroupBoxes, so other containers nested inside grp are not
    ''' descended into.
    ''' </summary>
    Public Sub limpaTela(ByVal grp As Control)
        For Each c As Control In grp.Controls
            If TypeOf (c) Is TextBox Or TypeOf (c) Is MaskedTextBox Then
                c.Text = ""
            End If
            If TypeOf (c) Is ComboBox Then
                DirectCast(c, ComboBox).SelectedIndex = -1
            End If

            If TypeOf (c) Is GroupBox Then
                limpaTela(c)
            End If
        Next

    End Sub

    'Tag = TIPO DO CAMPO & NOME DO CAMPO
    Public Function MontaSQL(ByVal grp As Control, ByVal tipoSql As String, ByVal tabela As String, Optional ByVal where As String = "") As String

        ' Builds an insert or update from the direct children of grp whose Tag is a one-letter
        ' type followed by the column name, e.g. Tag TNOME gives column NOME with the control's
        ' text quoted. Campos and Valores feed the insert and valorupdate collects name=value
        ' pairs for the update. Each entry starts with a comma that the Substring calls below
        ' strip, so at least one tagged control is required.
        Dim Campos As String = ""
        Dim Valores As String = ""
        Dim valorupdate As String = ""
        Dim tipoCampo As String
        Dim controle As Boolean

        ' Only I (insert) and U (update) are accepted, in either case; anything else shows a
        ' message and returns an empty string.
        If tipoSql.Trim.ToUpper <> "I" And tipoSql.Trim.ToUpper <> "U" Then
            MsgBox("O tipo de SQL deve ser informado I:insert U:Delete", MsgBoxStyle.Critical, "Aviso")
            Return ""
        End If

        For Each c As Control In grp.Controls

            ' After trimming, a tag needs at least two characters: the first is the type, the rest
            ' the column name.
            If (Not c.Tag Is Nothing) AndAlso c.Tag.ToString.Trim.Length > 1 Then
                Campos = Campos & "," & c.Tag.ToString.Substring(1, c.Tag.ToString.Trim.Length - 1)
                valorupdate = valorupdate & "," & c.Tag.ToString.Substring(1, c.Tag.ToString.Trim.Length - 1) & "="
                tipoCampo = c.Tag.ToString.Substring(0, 1).ToUpper

                If tipoCampo = "T" Then 'Texto
                    ' Single quotes are doubled so the text stays inside its SQL literal.
                    Valores &= ",'" & c.Text.Replace("'", "''") & "'"
                    valorupdate = valorupdate & "'" & c.Text.Replace("'", "''") & "'"

                ElseIf tipoCampo = "N" Then 'NUMERICO
                    ' Non-numeric text, empty included, is written as null instead of being left
                    ' out, so each column listed above still gets a value.
                    controle = IsNumeric(c.Text)
                    If controle = True Then
                        Valores = Valores & "," & c.Text
                        valorupdate = valorupdate & c.Text
                    Else
                        Valores = Valores & ",null"
                        valorupdate = valorupdate & "null"
                    End If

                ElseIf tipoCampo = "M" Then
                    ' M fields always get a value, because TiraVirgula turns non-numeric text into
                    ' 0.0000.
                    Valores = Valores & "," & TiraVirgula(c.Text)
                    valorupdate = valorupdate & TiraVirgula(c.Text)
                ElseIf tipoCampo = "D" Then 'Data
                    ' Parseable dates are rewritten in month/day/year order whatever the input
                    ' format; anything else becomes null.
                    If IsDate(c.Text) = True Then
                        Valores = Valores & ",'" & CDate(c.Text).ToString("MM/dd/yyyy") & "'"
                        valorupdate = valorupdate & "'" & CDate(c.Text).ToString("MM/dd/yyyy") & "'"
                    Else
                        Valores &= ",null"
                        valorupdate &= "null"
                    End If

                ElseIf tipoCampo = "B" Then
                End If

            End If

        Next

        ' Drops the leading comma that each list got from its first entry.
        Campos = Campos.Substring(1, Campos.Length - 1)
        Valores = Valores.Substring(1, Valores.Length - 1)
        valorupdate = valorupdate.Substring(1, valorupdate.Length - 1)
        If tipoSql.Trim.ToUpper = "I" Then
            Return "insert into " & tabela & "(" & Campos & ")values(" & Valores & ")"
        Else
            ' The caller passes only the condition; the where keyword is added here and the
            ' condition is appended as given.
            Return " update " & tabela & " set " & valorupdate & " where " & where
        End If

    End Function

    ''' <summary>
    ''' Formats v with four decimals and turns it into a dot-decimal literal without grouping. Under
    ''' a culture with dot grouping and comma decimals, 1234.5 formats as 1.234,5000, loses the dots
    ''' to give 1234,5000 and ends as 1234.5000. Non-numeric input gives 0.0000.
    ''' </summary>
    Private Function TiraVirgula(ByVal v As String) As String
        If IsNumeric(v) = False Then
            v = "0"
        End If
        Return CDbl(v).ToString("#,####0.0000").Replace(".", "").Replace(",", ".")
    End Function


    ''' <summary>
    ''' Returns True when any row of cad_config_catraca in the main database has NaoUsaCatraca =
    ''' 'S', and False when none does.
    ''' </summary>
    Public Function PesquisarUsaCatraca() As Boolean
        Dim strCon = RetornaStrConexao()
        Dim sSQL As String

        Dim Cnx As New OleDbConnection(strCon)
        Cnx.Open()

        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter
        With da
            .TableMappings.Add("Table", "cad_config_catraca")
            sSQL = "Select * from cad_config_catraca where NaoUsaCatraca = 'S'"
            Dim cmd As New OleDbCommand(sSQL, Cnx)
            cmd.CommandType = CommandType.Text
            .SelectCommand = cmd
            da.Fill(ds)
        End With
        ds.AcceptChanges()
        Dim dt As DataTable = ds.Tables(0)
        Cnx.Close()
        ds.Dispose()
        If dt.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If

    End Function
#Region "FotoFuncVis"
    ''' <summary>
    ''' Re-encodes Foto as JPEG whatever its original format and stores it under Codigo in
    ''' FUNCVISIT. It inserts when BuscaFoto finds no row and updates otherwise. ValidaBancoFotos
    ''' runs first so the connections point at the photo database. In SQL mode the write goes
    ''' through DBFotoSql while BuscaFoto still reads through DBFotoFdb.
    ''' </summary>
    Public Sub SalvarFotoFuncVis(ByVal Codigo As String, ByVal Foto As Image)
        ValidaBancoFotos()
        Dim stream As New MemoryStream
        Dim bitmapOriginal As New Bitmap(Foto)
        Dim binaryData As Byte()
        bitmapOriginal.Save(stream, System.Drawing.Imaging.ImageFormat.Jpeg)
        binaryData = stream.ToArray
        If ArqIni(LinhaIni.TipoBD) = "SQL" Then
            Dim CmdSql As SqlCommand
            CmdSql = DBFotoSql.CreateCommand

            ' Type "0" makes BuscaFoto look in FuncVisit; its reader is left in DRFotoFdb.
            If BuscaFoto(Codigo, "0") = False Then
                CmdSql.CommandText = "Insert Into FUNCVISIT (Codigo, Foto) Values (@Codigo,@Foto)"
            Else
                CmdSql.CommandText = "Update FUNCVISIT set Codigo = @Codigo, Foto = @Foto where Codigo = @Codigo"
            End If

            CmdSql.CommandType = CommandType.Text
            Dim paramCodigo As SqlClient.SqlParameter
            Dim paramFoto As SqlClient.SqlParameter
            ' Codigo is declared as VarChar with a size of 8.
            paramCodigo = New SqlClient.SqlParameter("@Codigo", SqlDbType.VarChar, 8)
            paramCodigo.Value = Codigo

            paramFoto = New SqlClient.SqlParameter("@Foto", SqlDbType.Binary, binaryData.Length)
            paramFoto.Value = binaryData

            CmdSql.Parameters.Add(paramCodigo)
            CmdSql.Parameters.Add(paramFoto)
            CmdSql.ExecuteNonQuery()
            bitmapOriginal.Dispose()
            stream.Close()
        Else
            Dim CmdFdb As OleDbCommand
            CmdFdb = DBFotoFdb.CreateCommand

            If BuscaFoto(Codigo, "0") = False Then
                ' OLE DB binds ? placeholders by position, so this insert receives Codigo then
                ' Foto in the order they are added below.
                CmdFdb.CommandText = "Insert Into FUNCVISIT (Codigo, Foto) Values (?Codigo,?Foto)"
            Else
                CmdFdb.CommandText = "Update FUNCVISIT set Foto = ?Foto where Codigo = ?Codigo"
            End If

            CmdFdb.CommandType = CommandType.Text
            Dim paramCodigo As OleDb.OleDbParameter
            Dim paramFoto As OleDb.OleDbParameter
            paramCodigo = New OleDb.OleDbParameter("?Codigo", OleDbType.VarChar, 8)
            paramCodigo.Value = Codigo

            paramFoto = New OleDb.OleDbParameter("?Foto", OleDbType.Binary, binaryData.Length)
            paramFoto.Value = binaryData

            CmdFdb.Parameters.Add(paramCodigo)
            CmdFdb.Parameters.Add(paramFoto)
            CmdFdb.ExecuteNonQuery()
            bitmapOriginal.Dispose()
            stream.Close()
        End If

    End Sub



    ''' <summary>
    ''' Returns the photo stored in FuncVisit for Codigo. Code 000000 returns the built-in
    ''' placeholder without opening any connection. A photo database that cannot be opened gives
    ''' Nothing, and a missing row gives the placeholder. The query runs on DBFotoFdb in both modes.
    ''' </summary>
    Public Function MostrarFotoFuncVis(ByVal Codigo As String) As Image
        If Codigo = "000000" Then
            Return My.Resources._000000
        End If
        If ValidaBancoFotos() = False Then
            Return Nothing
        End If
        Dim FotoData As Byte()
        Dim memstream As IO.MemoryStream

        CmdFotoFdb.Connection = DBFotoFdb
        CmdFotoFdb.CommandText = "Select * from FuncVisit where Codigo = ?"
        CmdFotoFdb.Parameters.Clear()
        CmdFotoFdb.Parameters.AddWithValue("?Codigo", If(Codigo, ""))
        DRFotoFdb = CmdFotoFdb.ExecuteReader

        If DRFotoFdb.Read Then
            FotoData = DRFotoFdb.Item("Foto")
            ' The stream is not disposed here because Image.FromStream needs it to stay open for
            ' the life of the returned image.
            memstream = New IO.MemoryStream(FotoData)
            Return Image.FromStream(memstream)
        Else
            Return My.Resources._000000
        End If
    End Function

    ''' <summary>
    ''' Deletes every FuncVisit row whose Codigo matches, through the shared OLE DB command.
    ''' </summary>
    Public Sub DeletaFotoFuncVis(ByVal Codigo As String)
        ValidaBancoFotos()
        CmdFotoFdb.Connection = DBFotoFdb
        CmdFotoFdb.CommandText = "Delete from FuncVisit where Codigo = ?"
        CmdFotoFdb.Parameters.Clear()
        CmdFotoFdb.Parameters.AddWithValue("?Codigo", If(Codigo, ""))
        CmdFotoFdb.ExecuteNonQuery()
    End Sub
#End Region

#Region "FotosVisitas"

    ''' <summary>
    ''' Same flow as SalvarFotoFuncVis against the VISITAS table, with BuscaFoto type "1".
    ''' </summary>
    Public Sub SalvarFotoVisitas(ByVal Codigo As String, ByVal Foto As Image)
        ValidaBancoFotos()
        Dim stream As New MemoryStream
        Dim bitmapOriginal As New Bitmap(Foto)
        Dim binaryData As Byte()
        bitmapOriginal.Save(stream, System.Drawing.Imaging.ImageFormat.Jpeg)
        binaryData = stream.ToArray
        If ArqIni(LinhaIni.TipoBD) = "SQL" Then
            Dim CmdSql As SqlCommand
            CmdSql = DBFotoSql.CreateCommand
            If BuscaFoto(Codigo, "1") = False Then
                CmdSql.CommandText = "Insert Into VISITAS (Codigo, Foto) Values (@Codigo,@Foto)"
            Else
                CmdSql.CommandText = "Update VISITAS set Codigo = @Codigo, Foto = @Foto where Codigo = @Codigo"
            End If

            CmdSql.CommandType = CommandType.Text
            Dim paramCodigo As SqlClient.SqlParameter
            Dim paramFoto As SqlClient.SqlParameter
            paramCodigo = New SqlClient.SqlParameter("@Codigo", SqlDbType.VarChar, 8)
            paramCodigo.Value = Codigo

            paramFoto = New SqlClient.SqlParameter("@Foto", SqlDbType.Binary, binaryData.Length)
            paramFoto.Value = binaryData

            CmdSql.Parameters.Add(paramCodigo)
            CmdSql.Parameters.Add(paramFoto)
            CmdSql.ExecuteNonQuery()
            bitmapOriginal.Dispose()
            stream.Close()
        Else
            Dim CmdFdb As OleDbCommand
            CmdFdb = DBFotoFdb.CreateCommand

            If BuscaFoto(Codigo, "1") = False Then
                CmdFdb.CommandText = "Insert Into VISITAS (Codigo, Foto) Values (?Codigo,?Foto)"
            Else
                CmdFdb.CommandText = "Update VISITAS set Foto = ?Foto where Codigo = ?Codigo"
            End If

            CmdFdb.CommandType = CommandType.Text
            Dim paramCodigo As OleDb.OleDbParameter
            Dim paramFoto As OleDb.OleDbParameter
            paramCodigo = New OleDb.OleDbParameter("?Codigo", OleDbType.VarChar, 8)
            paramCodigo.Value = Codigo

            paramFoto = New OleDb.OleDbParameter("?Foto", OleDbType.Binary, binaryData.Length)
            paramFoto.Value = binaryData

            CmdFdb.Parameters.Add(paramCodigo)
            CmdFdb.Parameters.Add(paramFoto)
            CmdFdb.ExecuteNonQuery()
            bitmapOriginal.Dispose()
            stream.Close()
        End If

    End Sub

    ''' <summary>
    ''' Same lookup as MostrarFotoFuncVis against VISITAS. It also sets the shared V_FotoVisitante
    ''' flag to "s" when a stored photo is found and to empty when the placeholder is returned. Code
    ''' 000000 and a failed open return early and leave the flag unchanged.
    ''' </summary>
    Public Function MostrarFotoVisitas(ByVal Codigo As String) As Image
        If Codigo = "000000" Then
            Return My.Resources._000000
        End If
        If ValidaBancoFotos() = False Then
            Return Nothing
        End If
        Dim FotoData As Byte()
        Dim memstream As IO.MemoryStream

        CmdFotoFdb.Connection = DBFotoFdb
        CmdFotoFdb.CommandText = "Select * from VISITAS where Codigo = ?"
        CmdFotoFdb.Parameters.Clear()
        CmdFotoFdb.Parameters.AddWithValue("?Codigo", If(Codigo, ""))
        DRFotoFdb = CmdFotoFdb.ExecuteReader

        If DRFotoFdb.Read Then
            FotoData = DRFotoFdb.Item("Foto")
            memstream = New IO.MemoryStream(FotoData)
            V_FotoVisitante = "s"
            Return Image.FromStream(memstream)
        Else
            V_FotoVisitante = String.Empty
            Return My.Resources._000000
        End If
    End Function
#End Region
    ''' <summary>
    ''' Reports whether a row exists for Codigo: TipoPesq "0" checks FuncVisit and any other value
    ''' checks Visitas. The reader stays open in DRFotoFdb.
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

        If DRFotoFdb.Read = True Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Closes both photo connections and reopens them for the ini type. In SQL mode, any failure to
    ''' open the Fotos database leads the catch to connect to the server alone and create Fotos with
    ''' the FUNCVISIT and VISITAS tables, then open DBFotoSql. Errors inside the catch propagate;
    ''' otherwise this branch returns True. In other modes only DBFotoFdb is opened, on Fotos.fdb in
    ''' the ini photo folder.
    ''' </summary>
    Private Function ValidaBancoFotos() As Boolean
        If DBFotoFdb.State = ConnectionState.Open Then DBFotoFdb.Close()
        If DBFotoSql.State = ConnectionState.Open Then DBFotoSql.Close()

        If ArqIni(LinhaIni.TipoBD) = "SQL" Then
            Try
                DBFotoFdb.ConnectionString = "Provider=SQLOLEDB;Server=" & ArqIni(LinhaIni.CaminhoBD) & ";Database=Fotos;Uid=" & ArqIni(LinhaIni.Usuario) & ";Pwd=" & ArqIni(LinhaIni.Senha) & ";"
                DBFotoFdb.Open()
                DBFotoSql.ConnectionString = "Server=" & ArqIni(LinhaIni.CaminhoBD) & ";Database=Fotos;User Id=" & ArqIni(LinhaIni.Usuario) & ";Password=" & ArqIni(LinhaIni.Senha) & ";"
                DBFotoSql.Open()
            Catch ex As Exception
                DBFotoFdb.ConnectionString = "Provider=SQLOLEDB;Server=" & ArqIni(LinhaIni.CaminhoBD) & ";Uid=" & ArqIni(LinhaIni.Usuario) & ";Pwd=" & ArqIni(LinhaIni.Senha) & ";"
                DBFotoFdb.Open()
                cmd = New OleDbCommand("CREATE DATABASE Fotos", DBFotoFdb)
                cmd.ExecuteNonQuery()
                ' USE switches this connection to the new database, so the tables below are
                ' created inside Fotos.
                cmd = New OleDbCommand("USE Fotos", DBFotoFdb)
                cmd.ExecuteNonQuery()
                cmd = New OleDbCommand("Create table FUNCVISIT (CODIGO VARCHAR(10), FOTO varbinary(MAX))", DBFotoFdb)
                cmd.ExecuteNonQuery()
                cmd = New OleDbCommand("Create table VISITAS (CODIGO VARCHAR(10), FOTO varbinary(MAX))", DBFotoFdb)
                cmd.ExecuteNonQuery()
                cmd.Dispose()
                DBFotoSql.ConnectionString = "Server=" & ArqIni(LinhaIni.CaminhoBD) & ";Database=Fotos;User Id=" & ArqIni(LinhaIni.Usuario) & ";Password=" & ArqIni(LinhaIni.Senha) & ";"
                DBFotoSql.Open()
            End Try
            Return True
        Else
            Try
                DBFotoFdb.ConnectionString = "Provider=ZStyle IBOLE Provider;Data Source=" & ArqIni(LinhaIni.CaminhoFoto) & "\Fotos.fdb;UID=" & ArqIni(LinhaIni.Usuario) & ";password=" & ArqIni(LinhaIni.Senha)
                DBFotoFdb.Open()
            Catch ex As Exception
                ' Only an error whose message starts with "I/O error for file" leads to the
                ' fallback: a Fotos.fdb in the program folder, first written from the embedded
                ' FOTOS resource if absent. Any other open error returns False.
                If UCase(ex.Message.Substring(0, 18)) = UCase("I/O error for file") Then
                    If Dir(Application.StartupPath & "\Fotos.fdb", vbNormal) = "" Then
                        File.WriteAllBytes(Application.StartupPath & "\Fotos.fdb", My.Resources.FOTOS)
                    End If
                    DBFotoFdb.ConnectionString = "Provider=ZStyle IBOLE Provider;Data Source=" & Application.StartupPath & "\Fotos.fdb;UID=" & ArqIni(LinhaIni.Usuario) & ";password=" & ArqIni(LinhaIni.Senha)
                    DBFotoFdb.Open()
                Else
                    Return False
                End If

            End Try
            Return True
        End If
    End Function

    ''' <summary>
    ''' Connection string for the main database: the WelbeRa database on the ini server in SQL mode,
    ''' otherwise Welbera.fdb inside the ini folder. It also copies the ini path into caminho.
    ''' </summary>
    Public Function RetornaStrConexao() As String
        caminho = ArqIni(LinhaIni.CaminhoBD)
        If ArqIni(LinhaIni.TipoBD) = "SQL" Then
            Return "Provider=SQLOLEDB;Server=" & ArqIni(LinhaIni.CaminhoBD) & ";Database=WelbeRa;Uid=" & ArqIni(LinhaIni.Usuario) & ";Pwd=" & ArqIni(LinhaIni.Senha) & ";"
        Else
            Return "Provider=ZStyle IBOLE Provider;Data Source=" & ArqIni(LinhaIni.CaminhoBD) & "\Welbera.fdb;UID=" & ArqIni(LinhaIni.Usuario) & ";password=" & ArqIni(LinhaIni.Senha)
        End If

    End Function


    ''' <summary>
    ''' Connection string for the SAPEwin base, whose location comes from the CaminhoBase column of
    ''' the first CAD_CONFIG_CATRACA row in the main database. host|SQL gives a SQLOLEDB string for
    ''' the SAP database on that host; any other value is used as a file path for the Jet OLE DB
    ''' provider.
    ''' </summary>
    Public Function RetornaStrConexaoSAPEwin() As String
        Dim strSqlPesq As String = "Select * from CAD_CONFIG_CATRACA"
        Conexao.Close()
        Conexao.ConnectionString = RetornaStrConexao()
        Comando.Connection = Conexao
        Comando.CommandText = strSqlPesq
        Conexao.Open()
        DR = Comando.ExecuteReader
        If DR.Read Then
            ' Appending an empty string turns a DBNull column into an empty string. When no row is
            ' read, CaminhoBase keeps whatever value it already had.
            CaminhoBase = DR("CaminhoBase") & ""
        End If
        Conexao.Close()
        CaminhoBancoSAP = CaminhoBase.Split("|")
        CaminhoBase = CaminhoBancoSAP(0)
        ' Only exactly two parts can select SQL. One part, or three or more, fall to the file
        ' form, which always uses the first part.
        If CaminhoBancoSAP.Length = 2 Then
            If CaminhoBancoSAP(1) = "SQL" Then
                Return "Provider=SQLOLEDB;Server=" & CaminhoBancoSAP(0) & ";Database=SAP;Uid=" & ArqIni(LinhaIni.Usuario) & ";Pwd=" & ArqIni(LinhaIni.Senha) & ";"
            Else
                Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & CaminhoBancoSAP(0) & "; Jet OLEDB:database Password = <JET_PASSWORD>"
            End If
        Else
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & CaminhoBancoSAP(0) & "; Jet OLEDB:database Password = <JET_PASSWORD>"
        End If

    End Function

    ''' <summary>
    ''' Fills the company fields of the cad_visitas form from company 0001. When BaseFirebird is "1"
    ''' the main database is read and ANDAR, SALA and RAMAL are copied too. Otherwise the SAPEwin
    ''' base supplies only the code and RAZAO.
    ''' </summary>
    Public Sub CarregaEmpAuto()
        Dim strSqlPesq As String = "Select * from CAD_EMPRESAS where CODEMPRESA = '0001'"
        Conexao.Close()
        If (BaseFirebird = "1") Then Conexao.ConnectionString = RetornaStrConexao() Else Conexao.ConnectionString = RetornaStrConexaoSAPEwin()
        Comando.Connection = Conexao
        Comando.CommandText = strSqlPesq
        Conexao.Open()
        DR = Comando.ExecuteReader
        If DR.Read Then
            cad_visitas.txtempresa.Text = DR("CODEMPRESA").ToString & " - " & DR("RAZAO").ToString
            If (BaseFirebird = "1") Then
                cad_visitas.txtandar.Text = DR("ANDAR").ToString
                cad_visitas.txtsala.Text = DR("SALA").ToString
                cad_visitas.txtramal.Text = DR("RAMAL").ToString

            End If
        End If
    End Sub

#Region "Valida CPF"
    ''' <summary>
    ''' Checks a CPF after removing dots and dashes. Inside the loop over dadosArray it is rejected
    ''' when it is not 11 characters long or equals an entry. Then both check digits are recomputed.
    ''' </summary>
    Public Function ValidaCPF(ByVal CPF As String) As Boolean
        Dim posicao, soma1, resto1, d As Integer
        'REMOVE PONTOS E TRAÇOS
        CPF = CPF.Replace(".", "").Replace("-", "")
        CPF = CPF.Trim
        'CPFS ERRADOS
        For posicao = 0 To dadosArray.Length - 1
            If CPF.Length <> 11 Or dadosArray(posicao).Equals(CPF) Then
                Return False
            End If
        Next
        'dígitos verificadores
        For d = 0 To 1
            soma1 = 0
            For posicao = 0 To 8 + d
                soma1 += Val(CPF.Substring(posicao, 1)) * (10 + d - posicao)
            Next
            resto1 = 11 - (soma1 - Int(soma1 / 11) * 11)
            If resto1 = 10 Or resto1 = 11 Then resto1 = 0
            If resto1 <> Val(CPF.Substring(9 + d, 1)) Then Return False
        Next
        Return True
    End Function
#End Region

    Public Function ArqIni() As String()
        Dim Retorno(6) As String
        Dim FileIni As StreamReader
        If Dir(Application.StartupPath & "\WelbeRa.ini", vbNormal) <> "" Then
            FileIni = New StreamReader(Application.StartupPath & "\WelbeRa.ini")
            Dim lin As Integer = 1
            While Not FileIni.EndOfStream
                If lin = 1 Then
                    Dim valor() As String
                    valor = Split(Mid(FileIni.ReadLine(), 31, 200), "|")
                    If valor.Length > 1 Then
                        Retorno(LinhaIni.CaminhoBD) = valor(0)
                        Retorno(LinhaIni.TipoBD) = valor(1)
                    Else
                        'Entrou aqui é pq era uma versão mais antiga.
                        Retorno(LinhaIni.CaminhoBD) = valor(0)
                        Retorno(LinhaIni.TipoBD) = "FDB"
                    End If

                ElseIf lin = 2 Then
                    Retorno(LinhaIni.CaminhoFoto) = Mid(FileIni.ReadLine(), 31, 200) 'Caminho foto
                ElseIf lin = 3 Then
                    Retorno(LinhaIni.CaminhoSAPEwin) = Mid(FileIni.ReadLine(), 31, 200)
                ElseIf lin = 4 Then
                    Retorno(LinhaIni.Usuario) = FileIni.ReadLine() 'Usuario
                ElseIf lin = 5 Then
                    Retorno(LinhaIni.Senha) = Encrypt(FileIni.ReadLine(), True) 'Password
                Else
                    FileIni.ReadLine()
                End If
                lin += 1
            End While
            FileIni.Close()
            ' A blank user falls back to built-in credentials chosen by database type.
            If Retorno(LinhaIni.Usuario) = "" Then
                If Retorno(LinhaIni.TipoBD) = "SQL" Then
                    Retorno(LinhaIni.Usuario) = "sa"
                    Retorno(LinhaIni.Senha) = "<SQL_PASSWORD>"
                Else
                    Retorno(LinhaIni.Usuario) = "SYSDBA"
                    Retorno(LinhaIni.Senha) = "masterkey"
                End If
            End If

            Return Retorno

        Else
            Retorno(LinhaIni.CaminhoBD) = ""
            Retorno(LinhaIni.TipoBD) = ""
            Retorno(LinhaIni.CaminhoFoto) = ""
            Retorno(LinhaIni.CaminhoSAPEwin) = ""
            Retorno(LinhaIni.Senha) = ""
            Retorno(LinhaIni.Usuario) = ""
            Return Retorno
        End If
    End Function

    ''' <summary>
    ''' converte cartão de aba ou serial para serial ou serial keypass.
    ''' somente o padrão mifare nesta versão
    ''' </summary>
    ''' <param name="cartao">Cartão base para conversão</param>
    ''' <param name="tipoCartao">Tipo de Cartão Original Aba ou Serial</param>
    ''' <param name="TipoRetorno">Tipo de Cartão Final Aba, Serial, KeyPass, Wiegand, FC</param>
    ''' <returns>Cartão Convertido</returns>
    ''' <remarks></remarks>
    Public Function converterCartao(ByVal cartao As String, ByVal tipoCartao As funcoes.TipoCartao, ByVal TipoRetorno As funcoes.TipoCartao) As String
        ' Aba input must be numeric. Every Aba conversion except to Aba itself first becomes the
        ' serial form, then follows the serial rules below.
        If tipoCartao = funcoes.TipoCartao.CartaoAba Then
            If IsNumeric(cartao) = False Then Return ""

            Select Case TipoRetorno
                Case funcoes.TipoCartao.CartaoSerial
                    If cartao.Length < 1 Then Return ""
                    ' Hex converts the decimal text, e.g. 255 becomes FF.
                    Return Hex(cartao).ToUpper

                Case funcoes.TipoCartao.CartaoSerialKeypass
                    Dim serial As String = converterCartao(cartao, funcoes.TipoCartao.CartaoAba, funcoes.TipoCartao.CartaoSerial)
                    Return converterCartao(serial, funcoes.TipoCartao.CartaoSerial, funcoes.TipoCartao.CartaoSerialKeypass)

                Case funcoes.TipoCartao.CartaoWiegand
                    Dim serial As String = converterCartao(cartao, funcoes.TipoCartao.CartaoAba, funcoes.TipoCartao.CartaoSerial)
                    Return converterCartao(serial, funcoes.TipoCartao.CartaoSerial, funcoes.TipoCartao.CartaoWiegand)

                Case funcoes.TipoCartao.CartaoWiegandFC
                    Dim serial As String = converterCartao(cartao, funcoes.TipoCartao.CartaoAba, funcoes.TipoCartao.CartaoSerial)
                    Return converterCartao(serial, funcoes.TipoCartao.CartaoSerial, funcoes.TipoCartao.CartaoWiegandFC)

                Case Else
                    ' Unlisted targets, including the source type itself, return the input
                    ' unchanged.
                    Return cartao
            End Select

        ElseIf tipoCartao = funcoes.TipoCartao.CartaoSerial Then
            Try
                If cartao = "" Then Return ""

                Select Case TipoRetorno
                    Case funcoes.TipoCartao.CartaoAba
                        ' Hex back to decimal, e.g. FF gives 255. The Try turns invalid hex or
                        ' overflow into an empty string.
                        Dim serialDec As Int64 = Convert.ToInt64(cartao, 16)
                        Return serialDec.ToString

                    Case funcoes.TipoCartao.CartaoSerialKeypass
                        ' Pads to 10 hex digits and keeps the last 6 as a decimal: 1A2B3C4D
                        ' becomes 001A2B3C4D, then 2B3C4D = 2833485. Fewer than 6 digits gives an
                        ' empty string.
                        If cartao.Length < 6 Then Return ""
                        cartao = cartao.PadLeft(10, "0")
                        Return Convert.ToInt32(cartao.Substring(4), 16)

                    Case funcoes.TipoCartao.CartaoWiegand
                        If cartao.Length < 4 Then Return ""
                        ' Keeps the last 4 hex digits as a 5-digit decimal: 1A2B3C4D gives 3C4D =
                        ' 15437.
                        Dim last3Bytes As Int32 = Convert.ToInt32(cartao.PadLeft(10, "0").Substring(6, 4), 16)
                        Return last3Bytes.ToString.PadLeft(5, "0")

                    Case funcoes.TipoCartao.CartaoWiegandFC
                        ' There is no padding here, so the serial needs at least 10 hex digits:
                        ' characters 5-6 are FC and 7-10 the number. For 001A2B3C4D, FC 2B = 43
                        ' and number 3C4D = 15437 give 4315437, padded to 04315437.
                        If cartao.Length < 10 Then Return ""
                        Dim FC As Int32 = Convert.ToInt32(cartao.Substring(4, 2), 16)
                        Dim Number As Int32 = Convert.ToInt32(cartao.Substring(6, 4), 16)
                        Return (FC.ToString() & (Number.ToString().PadLeft(5, "0"))).PadLeft(8, "0")

                    Case Else
                        Return cartao
                End Select

            Catch ex As Exception
                Return ""
            End Try

        ElseIf tipoCartao = funcoes.TipoCartao.CartaoWiegandFC Then
            Select Case TipoRetorno
                Case funcoes.TipoCartao.CartaoWiegand
                    ' Drops the first 3 characters. A two-digit hex FC is at most 255 and the
                    ' number at most 65535, so the 8-character form holds FC in its first 3
                    ' characters and the number in its last 5, e.g. 04315437 gives 15437.
                    Return cartao.Substring(3)

                Case Else
                    Return cartao
            End Select

        ElseIf tipoCartao = funcoes.TipoCartao.CartaoSerialKeypass Then
            Select Case TipoRetorno
                Case funcoes.TipoCartao.CartaoSerial
                    ' Hex of the decimal Keypass value: 2833485 gives 2B3C4D, so the 001A prefix
                    ' dropped when the Keypass was built does not come back.
                    Return Hex(cartao)

                Case Else
                    Return ""
            End Select

        Else
            ' CartaoWiegand and semProximidade sources return an empty string.
            Return ""
        End If
    End Function
End Module
