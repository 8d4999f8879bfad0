' Shared state and helpers for a forms program built around one connection, oDB. oDB is switched
' between the main database (AbrirBanco) and a separate report database file (GeraRelatorio) by
' closing it and replacing its connection string. Most command helpers run SQL text on whichever
' database oDB targets at that moment and report the outcome through the global confirma instead
' of through exceptions. The report routines copy a template file into place, create or empty its
' tables, and then move oDB back to the main database. The module also holds character-shift and
' checksum string helpers, a version bumper for a project's AssemblyInfo.vb, a reader for the
' second line of WelbeRa.ini, and a Win32 call that lets a form be dragged.
Imports System.Data.OleDB
Imports System.Data.Odbc
Imports System.Runtime.InteropServices

''' <summary>
''' A VB module's members are implicitly Shared, so every form sees the same oDB, confirma, counters
''' and readers; a call made from one form changes what another form sees next.
''' </summary>
Module Module1
#Region "Conexao"

    ''' <summary>
    ''' The command, table and report-setup helpers all run on oDB. Its target flips between
    ''' AbrirBanco and GeraRelatorio, and each switch closes it first because an OleDbConnection
    ''' rejects a new ConnectionString while it is open.
    ''' </summary>
    Public oDB As New OleDbConnection
    ''' <summary>
    ''' ExecutarComandoAcess runs on this connection, so the caller must set its connection string
    ''' and open it before that call.
    ''' </summary>
    Public oDBFDB As New OleDbConnection

    ''' <summary>
    ''' Adds one to the last number of the AssemblyVersion attribute in a sibling project's
    ''' AssemblyInfo.vb and leaves every other line as it was.
    ''' </summary>
    Public Sub AumentaVersao()
        ' The project folder is found by replacing "Compilados" in the startup path. If the path
        ' lacks that word, or the file is not at the result, the If below skips the whole routine
        ' without any message.
        Dim CaminhoBases As String = Replace(Application.StartupPath, "Compilados", "WelbeRa_Cadastro\My Project")
        If Dir(CaminhoBases & "\AssemblyInfo.vb", FileAttribute.Normal) <> "" Then

            ' Lines are held at indexes 0 to 100000. Contador counts how many were read and bounds
            ' the write loop below.
            Dim SalvaInfo(100000) As String
            Dim SeparaInfo(3) As String
            Dim Contador As Long = 0
            Dim Contador2 As Long
            Dim salvaversao As String

            ' A .bkp copy is taken before any rewrite, so the original text is still there if a
            ' later step fails part way.
            FileCopy(CaminhoBases & "\AssemblyInfo.vb", CaminhoBases & "\AssemblyInfo.bkp")

            ' File number 1 is shared with Caminhodafoto, so it must be free when this runs;
            ' opening a number already in use throws.
            FileOpen(1, CaminhoBases & "\AssemblyInfo.vb", OpenMode.Input)

            While Not EOF(1)

                SalvaInfo(Contador) = LineInput(1)

                Contador = Contador + 1

            End While

            FileClose(1)

            ' The new text goes to AssemblyInfo.txt first. It is copied over AssemblyInfo.vb only
            ' after the whole file has been written and closed.
            FileOpen(1, CaminhoBases & "\AssemblyInfo.txt", OpenMode.Output)

            For Contador2 = 0 To Contador - 1
                ' The 26-character prefix is exactly "<Assembly: AssemblyVersion".
                ' AssemblyFileVersion lines and all other lines fail the test and are copied
                ' unchanged.
                If Strings.Left(SalvaInfo(Contador2), 26) = "<Assembly: AssemblyVersion" Then
                    SeparaInfo = Strings.Split(SalvaInfo(Contador2), ".")
                    salvaversao = Replace(SeparaInfo(3), """)> ", "")
                    salvaversao = Val(salvaversao) + 1

                    ' Only the last field is carried over. The first three fields are written as
                    ' 1.0.0 whatever they held before.
                    PrintLine(1, "<Assembly: AssemblyVersion(" & """" & "1.0.0." & salvaversao & """" & ")> ")

                Else
                    ' LineInput drops the line ending and PrintLine adds one back, so each copied
                    ' line stays one line.
                    PrintLine(1, SalvaInfo(Contador2))
                End If
            Next
            FileClose(1)

            FileCopy(CaminhoBases & "\AssemblyInfo.txt", CaminhoBases & "\AssemblyInfo.vb")
        End If
    End Sub

    ''' <summary>
    ''' Points oDB at the main database given by RetornaStrConexao and opens it. The report routines
    ''' end with FecharBanco and then this call to hand oDB back.
    ''' </summary>
    Public Sub AbrirBanco()
        ' Closing first lets the connection string be replaced below. Close on a connection that
        ' is already closed raises no error, so this can be called whatever state oDB is in.
        FecharBanco()
        ' The path in caminho, padded with five spaces, is shown on frm_inicial before the open is
        ' tried, so it appears even when the open fails.
        frm_inicial.txtcaminhodabase.Text = "     " & caminho

        Try
            oDB.ConnectionString = RetornaStrConexao()
            oDB.Open()
        Catch ex As Exception
            ' A failed open is fatal: after the message, End stops the whole program, so no caller
            ' ever continues with oDB unopened.
            MsgBox("BASE DE DADOS NÃO ENCONTRADA", MsgBoxStyle.Critical, "Atenção")
            End
        End Try
    End Sub

    ''' <summary>
    ''' Unlike AbrirBanco, this does not close oDB first, so oDB must already be closed. Setting
    ''' ConnectionString on an open connection throws, and nothing here catches it.
    ''' </summary>
    Public Sub AbrirBancoAcess()

        oDB.ConnectionString = RetornaStrConexaoSAPEwin()
        oDB.Open()

    End Sub

    ''' <summary>
    ''' Closes oDB, the same connection FecharBanco closes; oDBFDB is left as it is.
    ''' </summary>
    Public Sub FecharBancoAcess()
        oDB.Close()
    End Sub

    Public Sub FecharBanco()
        oDB.Close()
    End Sub
#End Region

#Region "ABRIR RELATÓRIO"
    ''' <summary>
    ''' Switches oDB to the report database file, using the user and password taken from ArqIni.
    ''' Every ExecutarComando after this and before the next AbrirBanco runs against the report
    ''' file. Unlike AbrirBanco, a failed open is not caught here and reaches the caller.
    ''' </summary>
    Public Sub GeraRelatorio()
        FecharBanco()
        oDB.ConnectionString = "Provider=ZStyle IBOLE Provider;Data Source=C:\Torrazo\WELBERA\BD\Relatorios.fdb;UID=" & ArqIni(LinhaIni.Usuario) & ";password=" & ArqIni(LinhaIni.Senha)
        oDB.Open()
    End Sub
#End Region

#Region "ExecultarComando"
    ''' <summary>
    ''' Runs one non-query statement on oDB in its current target. Errors are swallowed, and the
    ''' only signal is confirma: 1 on success, 0 on any exception. Read confirma right after the
    ''' call, before another helper overwrites it.
    ''' </summary>
    Public Sub ExecutarComando(ByVal sSQL As String)

        Dim oCmd As OleDbCommand
        ' CreateCommand ties the command to oDB. If oDB is not open, ExecuteNonQuery throws, and
        ' the catch below turns that into confirma 0.
        oCmd = oDB.CreateCommand

        Try
            With oCmd
                .CommandText = sSQL
                .CommandType = CommandType.Text
                .ExecuteNonQuery()
            End With

            confirma = 1
            sSQL = ""

        Catch ex As Exception
            confirma = 0
            If Contadorvezes = 0 Then
            End If
        End Try
    End Sub
#End Region

#Region "ExecultarComando Para Abrir Relatorio"
    ''' <summary>
    ''' Has the same contract as ExecutarComando, but runs the text through ExecuteReader and closes
    ''' the reader at once. Any rows are thrown away; only success or failure comes back, through
    ''' confirma.
    ''' </summary>
    Public Sub ExecutarComandoRelatorio(ByVal sSQL As String)

        Dim oCmd As OleDbCommand
        oCmd = oDB.CreateCommand

        Try
            With oCmd
                .CommandText = sSQL
                .CommandType = CommandType.Text
                .ExecuteReader().Close()
            End With

            confirma = 1
            sSQL = ""

        Catch ex As Exception
            confirma = 0
            If Contadorvezes = 0 Then
            End If
        End Try
    End Sub
#End Region

#Region "ExecutarComando retorna dataTable em Select"

    ''' <summary>
    ''' Returns the first result table of a query. AbrirBanco runs first, so oDB is reset to the
    ''' main database and any earlier GeraRelatorio switch is undone; this function cannot read the
    ''' report file.
    ''' </summary>
    Public Function retTable(ByVal sSQL As String) As DataTable
        Dim oDataTable As New DataTable
        Dim oDataSet As New DataSet
        Dim oDataAdapter As New OleDbDataAdapter
        Dim oCmd As OleDbCommand

        AbrirBanco()

        oCmd = New OleDbCommand(sSQL, oDB)
        oDataAdapter.SelectCommand = oCmd
        ' Fill sits outside the Try, so a SQL or connection error goes to the caller instead of
        ' setting confirma.
        oDataAdapter.Fill(oDataSet)
        Try
            ' If the query produced no table, Tables(0) throws and confirma becomes 0. The
            ' function then falls off its end without a Return, so the caller gets Nothing.
            oDataTable = oDataSet.Tables(0)
            confirma = 1
            sSQL = ""
            Return (oDataTable)
        Catch ex As Exception
            confirma = 0
            If Contadorvezes = 0 Then
            End If
        End Try
    End Function

#End Region

#Region "ExecultarComando Para Base Acess"
    ''' <summary>
    ''' Works like ExecutarComando but runs on oDBFDB. On failure it also shows the error to the
    ''' user in a message box, besides setting confirma to 0.
    ''' </summary>
    Public Sub ExecutarComandoAcess(ByVal sSQL As String)

        Dim oCmd As OleDbCommand
        oCmd = oDBFDB.CreateCommand

        Try
            With oCmd
                .CommandText = sSQL
                .CommandType = CommandType.Text
                .ExecuteNonQuery()
            End With

            confirma = 1
            sSQL = ""

        Catch ex As Exception
            confirma = 0
            MsgBox(ex.Message & vbNewLine & "Se o problema continuar entre em contato com o departamento responsável.", MsgBoxStyle.Critical, "Atenção")
        End Try
    End Sub
#End Region

#Region "CarregarDataSet"

    ''' <summary>
    ''' Fills the module-wide oDataTable from a query on oDB as it stands. Unlike retTable it
    ''' neither opens nor switches the connection, so oDB must already be open on the intended
    ''' database. It never sets confirma.
    ''' </summary>
    Public Sub CarregarDataSet(ByVal sSQL As String)
        Dim oDataSet As New DataSet
        Dim oCmd As New OleDbCommand
        Dim oDataAdapter As New OleDbDataAdapter

        Try
            With oDataAdapter
                ' The mapping renames the adapter's default source table "Table", so the filled
                ' table is named Tabela1.
                .TableMappings.Add("Table", "Tabela1")
                oCmd = New OleDbCommand(sSQL, oDB)
                oCmd.CommandType = CommandType.Text
                .SelectCommand = oCmd
                .Fill(oDataSet)
                .Dispose()
            End With

            oDataSet.AcceptChanges()
            ' On success oDataTable is replaced. On any error the message box is shown and
            ' oDataTable keeps what an earlier call left in it.
            oDataTable = oDataSet.Tables(0)
            oDataSet.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "Se o problema continuar entre em contato com o departamento responsável.", MsgBoxStyle.Critical, "Atenção")
        End Try
    End Sub
#End Region

#Region "ExecultarComando Para Controle de Acesso Ao Sistema"
    ''' <summary>
    ''' Runs a non-query on oDB like ExecutarComando, but shows any error to the user. confirma is
    ''' still set to 1 or 0.
    ''' </summary>
    Public Sub Controlaacesso(ByVal sSQL As String)

        Dim oCmd As OleDbCommand
        oCmd = oDB.CreateCommand

        Try
            With oCmd
                .CommandText = sSQL
                .CommandType = CommandType.Text
                .ExecuteNonQuery()
            End With

            confirma = 1

        Catch ex As Exception
            confirma = 0
            MsgBox(ex.Message & vbNewLine & "Se o problema continuar entre em contato com o departamento responsável.", MsgBoxStyle.Critical, "Atenção")
        End Try

    End Sub

#End Region

#Region "Encrypt"
    ''' <summary>
    ''' Shifts each character code of the trimmed text by 23: up to encode, down when Decrypt is
    ''' True. "ABC" (65, 66, 67) becomes "XYZ" (88, 89, 90), and decoding "XYZ" gives "ABC" back.
    ''' </summary>
    Public Function Encrypt(ByVal EncryptString As String, ByVal Decrypt As Boolean) As String
        Dim Counter As Integer   ' For the counter used to go from 1 To Len(EncryptString).
        Dim Shift As Integer = 23 ' How many characters to shift the encryption.
        Dim TempString As String = String.Empty
        Dim RV As String = String.Empty

        ' Leading and trailing spaces are dropped in both directions before shifting. A space
        ' inside the text is encoded as code 55, "7". Empty input skips the loop and returns an
        ' empty string.
        TempString = RTrim(LTrim(EncryptString))
        For Counter = 1 To Len(TempString)
            Select Case Decrypt
                Case False
                    RV &= Chr(Asc(Mid(TempString, Counter, 1)) + Shift)
                Case True
                    RV &= Chr(Asc(Mid(TempString, Counter, 1)) - Shift)
            End Select
        Next
        Encrypt = RV
    End Function
#End Region

#Region "Encrypt2"
    ''' <summary>
    ''' Applies the same shift as Encrypt, but by 32 and with no trimming. Encoding "A" (65) gives
    ''' "a" (97), and decoding "a" gives "A". Text made by Encrypt does not decode here, because the
    ''' shifts differ.
    ''' </summary>
    Public Function Encrypt2(ByVal EncryptString As String, ByVal Decrypt As Boolean) As String
        Dim Counter As Integer   ' For the counter used to go from 1 To Len(EncryptString).
        Dim Shift As Integer = 32 ' How many characters to shift the encryption.
        Dim TempString As String = String.Empty
        Dim RV As String = String.Empty

        TempString = EncryptString
        For Counter = 1 To Len(TempString)
            Select Case Decrypt
                Case False
                    RV &= Chr(Asc(Mid(TempString, Counter, 1)) + Shift)
                Case True
                    RV &= Chr(Asc(Mid(TempString, Counter, 1)) - Shift)
            End Select
        Next
        Encrypt2 = RV
    End Function
#End Region

#Region "InverteStr"
    ''' <summary>
    ''' Builds the reversed text by walking from the last character to the first, so "abc" gives
    ''' "cba". For empty text or Nothing, Len is 0, the loop never runs and an empty string comes
    ''' back.
    ''' </summary>
    Function InverteStr(ByVal pTexto As String) As String

        Dim vTexto As String = String.Empty
        Dim vTamanho As Integer

        vTamanho = Len(pTexto)

        While vTamanho > 0
            vTexto = vTexto & Mid(pTexto, vTamanho, 1)
            vTamanho = vTamanho - 1
        End While

        Return vTexto
    End Function
#End Region

#Region "CriaTabela"
    ''' <summary>
    ''' Rebuilds the report database file from the DORSANEX_000.rpt template in the program's
    ''' Relatorios folder. It then either creates the tables or empties the report tables, and
    ''' finally returns oDB to the main database.
    ''' </summary>
    Sub CriaTabela()

        Dim Criar As String

        ' If Kill throws because there is no file to delete, the copy in the same Try is skipped.
        ' The second Try then makes the copy anyway; failures in both are ignored.
        Try
            Kill("C:\Torrazo\WELBERA\BD\Relatorios.fdb")
            FileCopy(Application.StartupPath & "\Relatorios\DORSANEX_000.rpt", "C:\Torrazo\WELBERA\BD\Relatorios.fdb")
        Catch ex As Exception

        End Try

        Try
            FileCopy(Application.StartupPath & "\Relatorios\DORSANEX_000.rpt", "C:\Torrazo\WELBERA\BD\Relatorios.fdb")
        Catch ex As Exception

        End Try

        Criar = ""

        ' After the copies above the file normally exists, so the Else branch is the usual path.
        ' This branch runs only when both copies failed, and its own FileCopy here is not caught.
        If Dir("C:\Torrazo\WELBERA\BD\Relatorios.fdb", FileAttribute.Normal) = "" Then
            FileCopy(Application.StartupPath & "\Relatorios\DORSANEX_000.rpt", "C:\Torrazo\WELBERA\BD\Relatorios.fdb")
            ' oDB is closed before GeraRelatorio so its connection string can be changed to the
            ' report file.
            FecharBanco()
            GeraRelatorio()
            Criar = ""
            ' Each CREATE goes through ExecutarComando, which swallows errors. A table that
            ' already exists, or fails to create, does not stop the statements after it; only the
            ' confirma from the last statement remains.
            Criar = "CREATE TABLE RELATORIO_MONITORAMENTO (EQUIPAMENTOUSADO VARCHAR(100), NOME VARCHAR(100), " _
                    & "CRACHA VARCHAR(100), GIROUCATRACA VARCHAR(100), DATA DATE, HORA VARCHAR(100), " _
                    & "FUNCIONARIO VARCHAR(100), VISITANTES VARCHAR(100), ENTRADASAIDA VARCHAR(100), " _
                    & "CODEMPRESA VARCHAR(100), RAZAO VARCHAR(100), ENDERECO VARCHAR(100), UF VARCHAR(100), " _
                    & "CNPJ VARCHAR(100), VERSAO VARCHAR(100))"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "CREATE TABLE RELATORIO_PRESENCA (NOME VARCHAR(100), MARCACAO VARCHAR(100), " _
                    & "DATA VARCHAR(100), HORA VARCHAR(100), EMPRESA VARCHAR(100), CNPJ VARCHAR(100), " _
                    & "ENDERECO VARCHAR(100), VERSAO VARCHAR(100))"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "CREATE TABLE RELATORIO_FUNCIONARIOS (CODIGO VARCHAR(100), NOME VARCHAR(100), " _
                    & "VERSAO VARCHAR(100), CRACHA VARCHAR(100), SETOR VARCHAR(100), ACESSO VARCHAR(100), " _
                    & "EMPRESA VARCHAR(100), ENDERECO VARCHAR(100), CNPJ VARCHAR(100), CODEMPRESA VARCHAR(100))"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "CREATE TABLE RELATORIO_EQUIPAMENTOS (NUMEROEQUIPAMENTO VARCHAR(100), DESCRICAO VARCHAR(100), " _
                  & "LOGICASENSORES VARCHAR(100), TIPOLEITOR VARCHAR(100), CATRACA VARCHAR(100), " _
                  & "EMPRESA VARCHAR(100), CNPJ VARCHAR(100), ENDERECO VARCHAR(100), CODEMPRESA VARCHAR(100), VERSAO VARCHAR(100))"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "CREATE TABLE RELATORIO_VISITANTE (CRACHA VARCHAR(100), NOME VARCHAR(100), VISITADO VARCHAR(100), VERSAO VARCHAR(100), DATA VARCHAR(100), " _
                  & "HORA VARCHAR(100), SENTIDO VARCHAR(100), CODEMPRESA VARCHAR(100), RAZAO VARCHAR(100), ENDERECO VARCHAR(100), CNPJ VARCHAR(100), EMPVISITADA VARCHAR(100))"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "CREATE TABLE RELATORIO_CRACHAS_USADO (CODIGOCRACHA VARCHAR(100), DESCRICAO VARCHAR(100)," _
                  & " CODIGO VARCHAR(100), VERSAO VARCHAR(100), USADO VARCHAR(100), CODEMPRESA VARCHAR(100), RAZAO VARCHAR(100), ENDERECO VARCHAR(100), CNPJ VARCHAR(100))"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "CREATE TABLE RELATORIO_CRACHAS_NAO_USADO (CODIGOCRACHA VARCHAR(100), DESCRICAO VARCHAR(100)," _
                  & " CODIGO VARCHAR(100), VERSAO VARCHAR(100), CODEMPRESA VARCHAR(100), RAZAO VARCHAR(100), ENDERECO VARCHAR(100), CNPJ VARCHAR(100))"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "CREATE TABLE CAD_EMPRESAS (CODEMPRESA VARCHAR(100),Versao VARCHAR(100), Endereco VARCHAR(100), RAZAO VARCHAR(100), CNPJ VARCHAR(100))"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "CREATE TABLE CAD_FUNCIONARIOS (CODEMPRESA VARCHAR(100), CODFUNC VARCHAR(100), DataRelatorio VARCHAR(100), NOME VARCHAR(100), SETOR VARCHAR(100), CRACHA VARCHAR(100))"
            ExecutarComando(Criar)

            Criar = ""
            ' MARCACOES holds a DATE column and 22 text columns, MARC1 to MARC22, per company and
            ' employee code.
            Criar = "CREATE TABLE MARCACOES (CODEMPRESA VARCHAR(100), CODFUNC VARCHAR(100), DATA DATE, " _
                     & "MARC1 VARCHAR(100), MARC2 VARCHAR(100), MARC3 VARCHAR(100), MARC4 VARCHAR(100), " _
                     & "MARC5 VARCHAR(100), MARC6 VARCHAR(100), MARC7 VARCHAR(100), MARC8 VARCHAR(100), " _
                     & "MARC9 VARCHAR(100), MARC10 VARCHAR(100), MARC11 VARCHAR(100), MARC12 VARCHAR(100), " _
                     & "MARC13 VARCHAR(100), MARC14 VARCHAR(100), MARC15 VARCHAR(100), MARC16 VARCHAR(100), " _
                     & "MARC17 VARCHAR(100), MARC18 VARCHAR(100), MARC19 VARCHAR(100), MARC20 VARCHAR(100), " _
                     & "MARC21 VARCHAR(100), MARC22 VARCHAR(100))"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "CREATE TABLE RELATORIO_REFEITORIO (CODEMPRESA VARCHAR(100), CODFUNCIONARIO VARCHAR(100), NOMEFUNCIONARIO VARCHAR(100), SETOR VARCHAR(100), EQUIPAMENTO VARCHAR(100), MARC VARCHAR(100))"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "create TABLE RELATORIO_TOTALREFEITORIOFUNC (CODIGOFUNC VARCHAR(100),NOME VARCHAR(100),SETOR VARCHAR(100),CODIGOSETOR VARCHAR(100),DESJEJUM VARCHAR(100),REFEICAO VARCHAR(100),CAFE VARCHAR(100),JANTA VARCHAR(100),TOTAL VARCHAR(100))"
            ExecutarComando(Criar)
        Else

            ' This path empties the 8 RELATORIO_ tables listed below. CAD_EMPRESAS,
            ' CAD_FUNCIONARIOS, MARCACOES and RELATORIO_TOTALREFEITORIOFUNC keep their rows here.
            FecharBanco()
            GeraRelatorio()

            Criar = ""
            Criar = "Delete From RELATORIO_MONITORAMENTO"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "Delete From RELATORIO_PRESENCA"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "Delete From RELATORIO_FUNCIONARIOS"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "Delete From RELATORIO_EQUIPAMENTOS"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "Delete From RELATORIO_VISITANTE"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "Delete From RELATORIO_CRACHAS_USADO"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "Delete From RELATORIO_CRACHAS_NAO_USADO"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "Delete From RELATORIO_REFEITORIO"
            ExecutarComando(Criar)

        End If
        ' Whichever branch ran, oDB ends on the main database, unless AbrirBanco's failure path
        ' ends the program.
        FecharBanco()
        AbrirBanco()
    End Sub
#End Region

#Region "CriaTabela 2"
    ''' <summary>
    ''' Prepares the report file like CriaTabela, and also clears the company, employee and mark
    ''' tables when the file already exists.
    ''' </summary>
    Sub CriaTabela2()

        Dim Criar As String = ""

        If Dir("C:\Torrazo\WELBERA\BD\Relatorios.fdb", FileAttribute.Normal) = "" Then
            FileCopy(Application.StartupPath & "\Relatorios\DORSANEX_000.rpt", "C:\Torrazo\WELBERA\BD\Relatorios.fdb")
            FecharBanco()
            GeraRelatorio()

            ' An exception from the copy or the reconnect inside this Try skips all the CREATE
            ' statements that follow. Errors from the statements themselves are swallowed by
            ' ExecutarComando instead.
            Try

                FileCopy(Application.StartupPath & "\Relatorios\DORSANEX_000.rpt", "C:\Torrazo\WELBERA\BD\Relatorios.fdb")
                FecharBanco()
                GeraRelatorio()

                Criar = ""
                ' Eleven tables are created on this path; RELATORIO_TOTALREFEITORIOFUNC is not
                ' among them.
                Criar = "CREATE TABLE RELATORIO_MONITORAMENTO (EQUIPAMENTOUSADO VARCHAR(100), NOME VARCHAR(100)," _
                        & "CRACHA VARCHAR(100), GIROUCATRACA VARCHAR(100), DATA DATE, HORA VARCHAR(100), " _
                        & "FUNCIONARIO VARCHAR(100), VISITANTES VARCHAR(100), ENTRADASAIDA VARCHAR(100), " _
                        & "CODEMPRESA VARCHAR(100), RAZAO VARCHAR(100), ENDERECO VARCHAR(100), UF VARCHAR(100), " _
                        & "CNPJ VARCHAR(100), VERSAO VARCHAR(100))"
                ExecutarComando(Criar)

                Criar = ""
                Criar = "CREATE TABLE RELATORIO_PRESENCA (NOME VARCHAR(100), MARCACAO VARCHAR(100), " _
                        & "DATA VARCHAR(100), HORA VARCHAR(100), EMPRESA VARCHAR(100), CNPJ VARCHAR(100), " _
                        & "ENDERECO VARCHAR(100), VERSAO VARCHAR(100))"
                ExecutarComando(Criar)

                Criar = ""
                Criar = "CREATE TABLE RELATORIO_FUNCIONARIOS (CODIGO VARCHAR(100), NOME VARCHAR(100), " _
                        & "VERSAO VARCHAR(100), CRACHA VARCHAR(100), SETOR VARCHAR(100), ACESSO VARCHAR(100), " _
                        & "EMPRESA VARCHAR(100), ENDERECO VARCHAR(100), CNPJ VARCHAR(100), CODEMPRESA VARCHAR(100))"
                ExecutarComando(Criar)

                Criar = ""
                Criar = "CREATE TABLE RELATORIO_EQUIPAMENTOS (NUMEROEQUIPAMENTO VARCHAR(100), DESCRICAO VARCHAR(100), " _
                      & "LOGICASENSORES VARCHAR(100), TIPOLEITOR VARCHAR(100), CATRACA VARCHAR(100), " _
                      & "EMPRESA VARCHAR(100), CNPJ VARCHAR(100), ENDERECO VARCHAR(100), CODEMPRESA VARCHAR(100), VERSAO VARCHAR(100))"
                ExecutarComando(Criar)

                Criar = ""
                Criar = "CREATE TABLE RELATORIO_VISITANTE (CRACHA VARCHAR(100), NOME VARCHAR(100), VISITADO VARCHAR(100), VERSAO VARCHAR(100), DATA VARCHAR(100), " _
                      & "HORA VARCHAR(100), SENTIDO VARCHAR(100), CODEMPRESA VARCHAR(100), RAZAO VARCHAR(100), ENDERECO VARCHAR(100), CNPJ VARCHAR(100), EMPVISITADA VARCHAR(100))"
                ExecutarComando(Criar)

                Criar = ""
                Criar = " CREATE TABLE RELATORIO_CRACHAS_USADO (CODIGOCRACHA " _
                      & " VARCHAR(100), DESCRICAO VARCHAR(100)," _
                      & " CODIGO VARCHAR(100), VERSAO VARCHAR(100), USADO VARCHAR(100), CODEMPRESA VARCHAR(100), RAZAO VARCHAR(100), ENDERECO VARCHAR(100), CNPJ VARCHAR(100))"
                ExecutarComando(Criar)

                Criar = ""
                Criar = " CREATE TABLE RELATORIO_CRACHAS_NAO_USADO (CODIGOCRACHA VARCHAR(100), DESCRICAO VARCHAR(100)," _
                      & " CODIGO VARCHAR(100), VERSAO VARCHAR(100), CODEMPRESA VARCHAR(100), RAZAO VARCHAR(100), ENDERECO VARCHAR(100), CNPJ VARCHAR(100))"
                ExecutarComando(Criar)

                Criar = ""
                Criar = "CREATE TABLE CAD_EMPRESAS (CODEMPRESA VARCHAR(100), Versao VARCHAR(100), Endereco VARCHAR(100), RAZAO VARCHAR(100), CNPJ VARCHAR(100))"
                ExecutarComando(Criar)

                Criar = ""
                Criar = "CREATE TABLE CAD_FUNCIONARIOS (CODEMPRESA VARCHAR(100), CODFUNC VARCHAR(100), DataRelatorio VARCHAR(100), NOME VARCHAR(100), SETOR VARCHAR(100), CRACHA VARCHAR(100))"
                ExecutarComando(Criar)

                Criar = ""
                Criar = "CREATE TABLE MARCACOES (CODEMPRESA VARCHAR(100), CODFUNC VARCHAR(100), DATA DATE, " _
                         & "MARC1 VARCHAR(100), MARC2 VARCHAR(100), MARC3 VARCHAR(100), MARC4 VARCHAR(100), " _
                         & "MARC5 VARCHAR(100), MARC6 VARCHAR(100), MARC7 VARCHAR(100), MARC8 VARCHAR(100), " _
                         & "MARC9 VARCHAR(100), MARC10 VARCHAR(100), MARC11 VARCHAR(100), MARC12 VARCHAR(100), " _
                         & "MARC13 VARCHAR(100), MARC14 VARCHAR(100), MARC15 VARCHAR(100), MARC16 VARCHAR(100), " _
                         & "MARC17 VARCHAR(100), MARC18 VARCHAR(100), MARC19 VARCHAR(100), MARC20 VARCHAR(100), " _
                         & "MARC21 VARCHAR(100), MARC22 VARCHAR(100))"
                ExecutarComando(Criar)

                Criar = ""
                Criar = "CREATE TABLE RELATORIO_REFEITORIO (CODEMPRESA VARCHAR(100), CODFUNCIONARIO VARCHAR(100), NOMEFUNCIONARIO VARCHAR(100), SETOR VARCHAR(100), EQUIPAMENTO VARCHAR(100), MARC VARCHAR(100))"
                ExecutarComando(Criar)

            Catch ex As Exception

            End Try
        Else

            ' oDB is closed so this connection does not hold the report file while CriaTabela
            ' deletes and recopies it. CriaTabela leaves oDB on the main database, so
            ' GeraRelatorio is needed again afterwards.
            FecharBanco()
            CriaTabela()

            GeraRelatorio()
            Criar = ""
            ' Clears the three tables that CriaTabela's Else branch leaves untouched.
            Criar = "Delete From CAD_EMPRESAS"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "Delete From CAD_FUNCIONARIOS"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "Delete From MARCACOES"
            ExecutarComando(Criar)

            Criar = ""
            ' These CREATEs run against a file CriaTabela has just recopied. Where a table exists,
            ' the statement fails quietly and only confirma changes. If RELATORIO_MONITORAMENTO is
            ' created here, its DATA column is VARCHAR, not the DATE used on the other create
            ' paths.
            Criar = "CREATE TABLE RELATORIO_MONITORAMENTO (EQUIPAMENTOUSADO VARCHAR(100), NOME VARCHAR(100), " _
                    & "CRACHA VARCHAR(100), GIROUCATRACA VARCHAR(100), DATA VARCHAR(100), HORA VARCHAR(100), " _
                    & "FUNCIONARIO VARCHAR(100), VISITANTES VARCHAR(100), ENTRADASAIDA VARCHAR(100), " _
                    & "CODEMPRESA VARCHAR(100), RAZAO VARCHAR(100), ENDERECO VARCHAR(100), UF VARCHAR(100), " _
                    & "CNPJ VARCHAR(100), VERSAO VARCHAR(100))"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "CREATE TABLE RELATORIO_PRESENCA (NOME VARCHAR(100), MARCACAO VARCHAR(100), " _
                    & "DATA VARCHAR(100), HORA VARCHAR(100), EMPRESA VARCHAR(100), CNPJ VARCHAR(100), " _
                    & "ENDERECO VARCHAR(100), VERSAO VARCHAR(100))"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "CREATE TABLE RELATORIO_FUNCIONARIOS (CODIGO VARCHAR(100), NOME VARCHAR(100), " _
                    & "VERSAO VARCHAR(100), CRACHA VARCHAR(100), SETOR VARCHAR(100), ACESSO VARCHAR(100), " _
                    & "EMPRESA VARCHAR(100), ENDERECO VARCHAR(100), CNPJ VARCHAR(100), CODEMPRESA VARCHAR(100))"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "CREATE TABLE RELATORIO_EQUIPAMENTOS (NUMEROEQUIPAMENTO VARCHAR(100), DESCRICAO VARCHAR(100), " _
                  & "LOGICASENSORES VARCHAR(100), TIPOLEITOR VARCHAR(100), CATRACA VARCHAR(100), " _
                  & "EMPRESA VARCHAR(100), CNPJ VARCHAR(100), ENDERECO VARCHAR(100), CODEMPRESA VARCHAR(100), VERSAO VARCHAR(100))"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "CREATE TABLE RELATORIO_VISITANTE (CRACHA VARCHAR(100), NOME VARCHAR(100), VISITADO VARCHAR(100), VERSAO VARCHAR(100), DATA VARCHAR(100), " _
                  & "HORA VARCHAR(100), SENTIDO VARCHAR(100), CODEMPRESA VARCHAR(100), RAZAO VARCHAR(100), ENDERECO VARCHAR(100), CNPJ VARCHAR(100), EMPVISITADA VARCHAR(100))"
            ExecutarComando(Criar)

            Criar = ""
            Criar = " CREATE TABLE RELATORIO_CRACHAS_USADO (CODIGOCRACHA VARCHAR(100), DESCRICAO VARCHAR(100)," _
                  & " CODIGO VARCHAR(100), VERSAO VARCHAR(100), USADO VARCHAR(100), CODEMPRESA VARCHAR(100), RAZAO VARCHAR(100), ENDERECO VARCHAR(100), CNPJ VARCHAR(100))"
            ExecutarComando(Criar)

            Criar = ""
            Criar = " CREATE TABLE RELATORIO_CRACHAS_NAO_USADO (CODIGOCRACHA VARCHAR(100), DESCRICAO VARCHAR(100)," _
                  & " CODIGO VARCHAR(100), VERSAO VARCHAR(100), CODEMPRESA VARCHAR(100), RAZAO VARCHAR(100), ENDERECO VARCHAR(100), CNPJ VARCHAR(100))"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "CREATE TABLE CAD_EMPRESAS (CODEMPRESA VARCHAR(100), Versao VARCHAR(100), Endereco VARCHAR(100), RAZAO VARCHAR(100), CNPJ VARCHAR(100))"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "CREATE TABLE CAD_FUNCIONARIOS (CODEMPRESA VARCHAR(100), CODFUNC VARCHAR(100), DataRelatorio VARCHAR(100), NOME VARCHAR(100), SETOR VARCHAR(100), CRACHA VARCHAR(100))"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "CREATE TABLE MARCACOES (CODEMPRESA VARCHAR(100), CODFUNC VARCHAR(100), DATA DATE, " _
                     & "MARC1 VARCHAR(100), MARC2 VARCHAR(100), MARC3 VARCHAR(100), MARC4 VARCHAR(100), " _
                     & "MARC5 VARCHAR(100), MARC6 VARCHAR(100), MARC7 VARCHAR(100), MARC8 VARCHAR(100), " _
                     & "MARC9 VARCHAR(100), MARC10 VARCHAR(100), MARC11 VARCHAR(100), MARC12 VARCHAR(100), " _
                     & "MARC13 VARCHAR(100), MARC14 VARCHAR(100), MARC15 VARCHAR(100), MARC16 VARCHAR(100), " _
                     & "MARC17 VARCHAR(100), MARC18 VARCHAR(100), MARC19 VARCHAR(100), MARC20 VARCHAR(100), " _
                     & "MARC21 VARCHAR(100), MARC22 VARCHAR(100))"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "CREATE TABLE RELATORIO_REFEITORIO (CODEMPRESA VARCHAR(100), CODFUNCIONARIO VARCHAR(100), NOMEFUNCIONARIO VARCHAR(100), SETOR VARCHAR(100), EQUIPAMENTO VARCHAR(100), MARC VARCHAR(100))"
            ExecutarComando(Criar)
        End If
        FecharBanco()
        AbrirBanco()

    End Sub
#End Region

#Region "Caminho Da Foto"

    ''' <summary>
    ''' Reads the photo folder into CaminhoFoto from the second line of WelbeRa.ini. A missing file
    ''' throws from FileOpen, and a file with fewer than two lines leaves CaminhoFoto unchanged.
    ''' </summary>
    Public Sub Caminhodafoto()
        Dim SalvaCaminhoFoto As String

        ' File number 1 is closed first, in case an earlier reader such as AumentaVersao left it
        ' open.
        FileClose(1)
        FileOpen(1, Application.StartupPath & "\WelbeRa.ini", OpenMode.Input)

        ' Contador is the module-wide String counter, so resetting it here also affects any other
        ' code that uses it. VB converts it to a number for the comparison and the increment.
        Contador = 1

        While Not EOF(1)

            SalvaCaminhoFoto = LineInput(1)

            If Contador = 2 Then
                ' Mid from position 31 skips the first 30 characters and keeps up to 200 after
                ' them. A second line of 30 characters or fewer gives an empty path.
                CaminhoFoto = Mid(SalvaCaminhoFoto, 31, 200)
            End If
            Contador = Contador + 1
        End While
        FileClose(1)
    End Sub

#End Region

#Region "Somar"

    ''' <summary>
    ''' Adds up the character codes of the text and returns the last two digits of the total. For
    ''' "AB", 65 + 66 = 131, and the result is "31"; a total of 100000 or more likewise keeps only
    ''' its last two digits.
    ''' </summary>
    Public Function DV(ByVal EncryptString As String)
        Dim Counter As Integer   ' For the counter used to go from 1 To Len(EncryptString).
        Dim TempString As String = String.Empty
        Dim RV As String = String.Empty
        Dim Verifica As String = String.Empty

        TempString = EncryptString
        For Counter = 1 To Len(TempString)

            RV = Asc(Mid(TempString, Counter, 1))

            ' Verifica keeps the running total as text, and Val turns it back into a number before
            ' each addition.
            Verifica = Val(Verifica) + Asc(Mid(TempString, Counter, 1))

        Next
        Return Right(Format(Verifica, "00000"), 2)
    End Function
#End Region

#Region "Salva Log"

    ''' <summary>
    ''' Appends a row to a Log table on whatever database oDB targets now. It goes through
    ''' ExecutarComando, so a failure shows only in confirma.
    ''' </summary>
    Public Sub Salva_Log(ByVal Log_Usuario As String, ByVal Log_Tela As String, ByVal Log_Descricao As String)
        ' Single quotes in the user, screen and description are doubled so they stay inside the
        ' SQL literals; it's goes in as 'it''s'. The date is Today in the current culture's short
        ' format, and the time is the text frm_inicial.txthora holds, inserted as is.
        ExecutarComando("Insert Into Log (Usuario,Data,Hora,Tela,Descricao) Values('" & Replace(Log_Usuario, "'", "''") & "','" & Today.ToShortDateString & "','" _
                        & frm_inicial.txthora.Text & "','" & Replace(Log_Tela, "'", "''") & "','" & Replace(Log_Descricao, "'", "''") & "')")
    End Sub

#End Region

#Region "Procedimento para criar a base temporaria"
    ''' <summary>
    ''' If the report file is missing, it is copied from the template and its 12 tables are created.
    ''' If it exists, two tables are created where absent and all 12 are emptied. Either way, oDB
    ''' ends on the main database.
    ''' </summary>
    Sub GeraBDTemp()
        Dim Criar As String

        Criar = ""

        'VERIFICA SE A BASE BD NAO EXISTE
        If Dir("C:\Torrazo\WELBERA\BD\Relatorios.fdb", FileAttribute.Normal) = "" Then

            'VERIFICA SE JA EXISTE PASTA C:\DPAECESSO
            If Not IO.Directory.Exists("C:\Torrazo\Welbera\BD") Then
                ' The folder is made before the copy, because FileCopy throws when the target
                ' folder does not exist.
                MkDir("C:\Torrazo\Welbera\BD")
            End If
            'COPIA A BASE DORSANEX_000 LOCALIZADA DENTRO DA PASTA ONDE ESTA INSTALADO O APLICATIVO
            'PARA DENTRO DE C:\DPAECESSO
            FileCopy(Application.StartupPath & "\Relatorios\DORSANEX_000.rpt", "C:\Torrazo\WELBERA\BD\Relatorios.fdb")

            'APOS DE COPIADO A BASE DORSANEX_000 PARA PASTA C:\DPAECESSO
            'A BASE DORSANEX_000 E RENOMEADA PARA Relatorios.fdb
            FecharBanco()
            ' This first GeraRelatorio is outside the Try, so a failed open here reaches the
            ' caller. The close and reopen inside the Try only skip the CREATE statements if they
            ' throw.
            GeraRelatorio()
            Try
                FecharBanco()
                GeraRelatorio()
                Criar = ""
                Criar = "CREATE TABLE RELATORIO_MONITORAMENTO (EQUIPAMENTOUSADO VARCHAR(100), NOME VARCHAR(100)," _
                        & "CRACHA VARCHAR(100), GIROUCATRACA VARCHAR(100), DATA DATE, HORA VARCHAR(100), " _
                        & "FUNCIONARIO VARCHAR(100), VISITANTES VARCHAR(100), ENTRADASAIDA VARCHAR(100), " _
                        & "CODEMPRESA VARCHAR(100), RAZAO VARCHAR(100), ENDERECO VARCHAR(100), UF VARCHAR(100), " _
                        & "CNPJ VARCHAR(100), VERSAO VARCHAR(100))"
                ExecutarComando(Criar)

                Criar = ""
                Criar = "CREATE TABLE RELATORIO_PRESENCA (NOME VARCHAR(100), MARCACAO VARCHAR(100), " _
                        & "DATA VARCHAR(100), HORA VARCHAR(100), EMPRESA VARCHAR(100), CNPJ VARCHAR(100), " _
                        & "ENDERECO VARCHAR(100), VERSAO VARCHAR(100))"
                ExecutarComando(Criar)

                Criar = ""
                Criar = "CREATE TABLE RELATORIO_FUNCIONARIOS (CODIGO VARCHAR(100), NOME VARCHAR(100), " _
                        & "VERSAO VARCHAR(100), CRACHA VARCHAR(100), SETOR VARCHAR(100), ACESSO VARCHAR(100), " _
                        & "EMPRESA VARCHAR(100), ENDERECO VARCHAR(100), CNPJ VARCHAR(100), CODEMPRESA VARCHAR(100))"
                ExecutarComando(Criar)

                Criar = ""
                Criar = "CREATE TABLE RELATORIO_EQUIPAMENTOS (NUMEROEQUIPAMENTO VARCHAR(100), DESCRICAO VARCHAR(100), " _
                      & "LOGICASENSORES VARCHAR(100), TIPOLEITOR VARCHAR(100), CATRACA VARCHAR(100), " _
                      & "EMPRESA VARCHAR(100), CNPJ VARCHAR(100), ENDERECO VARCHAR(100), CODEMPRESA VARCHAR(100), VERSAO VARCHAR(100))"
                ExecutarComando(Criar)

                Criar = ""
                Criar = "CREATE TABLE RELATORIO_VISITANTE (CRACHA VARCHAR(100), NOME VARCHAR(100), VISITADO VARCHAR(100), VERSAO VARCHAR(100), DATA VARCHAR(100), " _
                      & "HORA VARCHAR(100), SENTIDO VARCHAR(100), CODEMPRESA VARCHAR(100), RAZAO VARCHAR(100), ENDERECO VARCHAR(100), CNPJ VARCHAR(100), EMPVISITADA VARCHAR(100))"
                ExecutarComando(Criar)

                Criar = ""
                Criar = " CREATE TABLE RELATORIO_CRACHAS_USADO (CODIGOCRACHA " _
                      & " VARCHAR(100), DESCRICAO VARCHAR(100)," _
                      & " CODIGO VARCHAR(100), VERSAO VARCHAR(100), USADO VARCHAR(100), CODEMPRESA VARCHAR(100), RAZAO VARCHAR(100), ENDERECO VARCHAR(100), CNPJ VARCHAR(100))"
                ExecutarComando(Criar)

                Criar = ""
                Criar = " CREATE TABLE RELATORIO_CRACHAS_NAO_USADO (CODIGOCRACHA VARCHAR(100), DESCRICAO VARCHAR(100)," _
                      & " CODIGO VARCHAR(100), VERSAO VARCHAR(100), CODEMPRESA VARCHAR(100), RAZAO VARCHAR(100), ENDERECO VARCHAR(100), CNPJ VARCHAR(100))"
                ExecutarComando(Criar)

                Criar = ""
                Criar = "CREATE TABLE CAD_EMPRESAS (CODEMPRESA VARCHAR(100), Versao VARCHAR(100), Endereco VARCHAR(100), RAZAO VARCHAR(100), CNPJ VARCHAR(100))"
                ExecutarComando(Criar)

                Criar = ""
                Criar = "CREATE TABLE CAD_FUNCIONARIOS (CODEMPRESA VARCHAR(100), CODFUNC VARCHAR(100), DataRelatorio VARCHAR(100), NOME VARCHAR(100), SETOR VARCHAR(100), CRACHA VARCHAR(100))"
                ExecutarComando(Criar)

                Criar = ""
                Criar = "CREATE TABLE MARCACOES (CODEMPRESA VARCHAR(100), CODFUNC VARCHAR(100), DATA DATE, " _
                         & "MARC1 VARCHAR(100), MARC2 VARCHAR(100), MARC3 VARCHAR(100), MARC4 VARCHAR(100), " _
                         & "MARC5 VARCHAR(100), MARC6 VARCHAR(100), MARC7 VARCHAR(100), MARC8 VARCHAR(100), " _
                         & "MARC9 VARCHAR(100), MARC10 VARCHAR(100), MARC11 VARCHAR(100), MARC12 VARCHAR(100), " _
                         & "MARC13 VARCHAR(100), MARC14 VARCHAR(100), MARC15 VARCHAR(100), MARC16 VARCHAR(100), " _
                         & "MARC17 VARCHAR(100), MARC18 VARCHAR(100), MARC19 VARCHAR(100), MARC20 VARCHAR(100), " _
                         & "MARC21 VARCHAR(100), MARC22 VARCHAR(100))"


                ExecutarComando(Criar)
                Criar = ""
                Criar = "CREATE TABLE RELATORIO_REFEITORIO (CODEMPRESA VARCHAR(100), CODFUNCIONARIO VARCHAR(100), NOMEFUNCIONARIO VARCHAR(100), SETOR VARCHAR(100), EQUIPAMENTO VARCHAR(100), MARC VARCHAR(100))"
                ExecutarComando(Criar)

                Criar = ""
                ' RELATORIO_TOTALREFEITORIOFUNC is created on this path but not by CriaTabela2.
                Criar = "create TABLE RELATORIO_TOTALREFEITORIOFUNC (CODIGOFUNC VARCHAR(100),NOME VARCHAR(100),SETOR VARCHAR(100),CODIGOSETOR VARCHAR(100),DESJEJUM VARCHAR(100),REFEICAO VARCHAR(100),CAFE VARCHAR(100),JANTA VARCHAR(100),TOTAL VARCHAR(100))"
                ExecutarComando(Criar)
            Catch ex As Exception
            End Try
        Else
            FecharBanco()
            GeraRelatorio()

            ' These two tables are created before the deletes, so a file that lacks them gets them
            ' before the deletes run. Where they already exist, the CREATE fails and
            ' ExecutarComando just sets confirma to 0.
            Criar = ""
            Criar = "CREATE TABLE RELATORIO_REFEITORIO (CODEMPRESA VARCHAR(100), CODFUNCIONARIO VARCHAR(100), NOMEFUNCIONARIO VARCHAR(100), SETOR VARCHAR(100), EQUIPAMENTO VARCHAR(100), MARC VARCHAR(100))"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "create TABLE RELATORIO_TOTALREFEITORIOFUNC (CODIGOFUNC VARCHAR(100),NOME VARCHAR(100),SETOR VARCHAR(100),CODIGOSETOR VARCHAR(100),DESJEJUM VARCHAR(100),REFEICAO VARCHAR(100),CAFE VARCHAR(100),JANTA VARCHAR(100),TOTAL VARCHAR(100))"
            ExecutarComando(Criar)

            Criar = ""
            ' The 12 deletes run one at a time through ExecutarComando, so a missing table fails
            ' only its own statement.
            Criar = "Delete from CAD_EMPRESAS"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "Delete from CAD_FUNCIONARIOS"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "Delete from MARCACOES"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "Delete from RELATORIO_REFEITORIO"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "Delete from RELATORIO_TOTALREFEITORIOFUNC"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "Delete from RELATORIO_MONITORAMENTO"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "Delete from RELATORIO_PRESENCA"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "Delete from RELATORIO_FUNCIONARIOS"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "Delete from RELATORIO_EQUIPAMENTOS"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "Delete from RELATORIO_VISITANTE"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "Delete from RELATORIO_CRACHAS_USADO"
            ExecutarComando(Criar)

            Criar = ""
            Criar = "Delete from RELATORIO_CRACHAS_NAO_USADO"
            ExecutarComando(Criar)

        End If
        ' oDB is closed and reopened on the main database on both branches.
        FecharBanco()
        AbrirBanco()
    End Sub
#End Region

#Region "Apaga dados da base temporaria"
    ''' <summary>
    ''' Like CriaTabela and GeraBDTemp, this hands oDB back to the main database when done.
    ''' </summary>
    Sub LimpaBDTemp()
        Dim Criar As String

        Criar = ""

        ' Unlike GeraBDTemp, this does not check that the report file exists. If GeraRelatorio
        ' cannot open it, the exception reaches the caller and AbrirBanco at the end is never
        ' reached.
        FecharBanco()
        GeraRelatorio()

        Criar = ""
        ' Each of the 12 deletes goes through ExecutarComando, so a missing table fails only its
        ' own statement and the rest still run.
        Criar = "Delete from CAD_EMPRESAS"
        ExecutarComando(Criar)

        Criar = ""
        Criar = "Delete from CAD_FUNCIONARIOS"
        ExecutarComando(Criar)

        Criar = ""
        Criar = "Delete from MARCACOES"
        ExecutarComando(Criar)

        Criar = ""
        Criar = "Delete from RELATORIO_REFEITORIO"
        ExecutarComando(Criar)

        Criar = ""
        Criar = "Delete from RELATORIO_TOTALREFEITORIOFUNC"
        ExecutarComando(Criar)


        Criar = ""
        Criar = "Delete from RELATORIO_MONITORAMENTO"
        ExecutarComando(Criar)

        Criar = ""
        Criar = "Delete from RELATORIO_PRESENCA"
        ExecutarComando(Criar)

        Criar = ""
        Criar = "Delete from RELATORIO_FUNCIONARIOS"
        ExecutarComando(Criar)

        Criar = ""
        Criar = "Delete from RELATORIO_EQUIPAMENTOS"
        ExecutarComando(Criar)

        Criar = ""
        Criar = "Delete from RELATORIO_VISITANTE"
        ExecutarComando(Criar)

        Criar = ""
        Criar = "Delete from RELATORIO_CRACHAS_USADO"
        ExecutarComando(Criar)

        Criar = ""
        Criar = "Delete from RELATORIO_CRACHAS_NAO_USADO"
        ExecutarComando(Criar)
        AbrirBanco()
    End Sub

#End Region

#Region "Declaração de Variáveis"
    Public carregagrid As String
    Public Codigoaltera As String
    ''' <summary>
    ''' Set by Caminhodafoto from the second line of WelbeRa.ini.
    ''' </summary>
    Public CaminhoFoto As String
    Public VerificaHorario As String
    Public CodigoEscalaAcessoparaTeste As String
    Public Data As String
    ''' <summary>
    ''' Shown on frm_inicial by AbrirBanco.
    ''' </summary>
    Public caminho As String
    Public oDataRow As DataRow
    ''' <summary>
    ''' Filled by CarregarDataSet; retTable returns its own table and leaves this one alone.
    ''' </summary>
    Public oDataTable As DataTable
    Public sql As String
    Public NumeroEquipamento As String
    ''' <summary>
    ''' Result flag of the command helpers, set to 1 after success and 0 after a caught failure. It
    ''' is a String, so the numbers are stored as "1" and "0".
    ''' </summary>
    Public confirma As String
    Public bmap As Image
    Public CadastroEquipamento1 As Integer
    Public CadastroEquipamento2 As Integer
    Public CadastroEquipamento3 As Integer
    Public CadastroEquipamento4 As Integer
    Public CadastroEquipamento5 As Integer
    Public CadastroEquipamento6 As Integer
    Public CadastroEquipamento7 As Integer
    Public CadastroEquipamento8 As Integer
    Public CadastroEquipamento9 As Integer
    Public CadastroEquipamento10 As Integer
    Public NumerodoEquipamento As Integer
    Public Config As Integer
    Public CodigoCracha As String
    Public NomeFuncionario As String
    Public verificadora As String
    Public Modelo As String
    Public Cracha As String
    Public Verifica As String
    Public AumentaCodigoParametros As String
    Public EscalaFuncionario As String
    Public ContadorLinhas As String
    Public NumeroLinhas As String
    Public CodigoEscala As String
    Public TrabalhaFeriado As String
    ''' <summary>
    ''' A String used as a numeric counter by Caminhodafoto; VB converts it on each arithmetic use.
    ''' </summary>
    Public Contador As String
    Public Codigo As String
    Public LinhaUsada As String
    Public ContadorDias As Integer
    Public RefeitorioAcesso As String
    Public ContadorEquipamentos As String
    Public SalvaNome As String
    Public Codigoatulizaempresa As String
    Public Codigoatulizasetor As String
    Public Empresa As String
    Public ConfirmaCarregaEmpresa As String
    Public CodigodoHorario As String
    Public BaseFirebird As Integer
    Public CaminhoBase As String
    Public CodigoEscalaAltera As String
    Public CodigoEquipamento As Integer
    Public EquipamentoCadastrado1 As Integer
    Public EquipamentoCadastrado2 As Integer
    Public EquipamentoCadastrado3 As Integer
    Public EquipamentoCadastrado4 As Integer
    Public EquipamentoCadastrado5 As Integer
    Public EquipamentoCadastrado6 As Integer
    Public EquipamentoCadastrado7 As Integer
    Public EquipamentoCadastrado8 As Integer
    Public EquipamentoCadastrado9 As Integer
    Public EquipamentoCadastrado10 As Integer
    Public CrachaCadastrado As String
    Public NenhumValorEncontrado As String
    Public Funcao As String
    Public UTILIZAURNA As String
    Public x As String
    Public dadosArray() As String = {"11111111111", "22222222222", "33333333333", "44444444444", "55555555555", "66666666666", "77777777777", "88888888888", "99999999999"}
    Public V_FotoVisitante As String = String.Empty
    Public CodigoFuncionario As String
    Public NOMEMARCACAOFUNCIONARIO As String
#End Region

#Region "DECLARAÇÃO DE VARIÁVEIS RELATÓRIO"
    ''' <summary>
    ''' The As String clause applies to all three names in this declaration.
    ''' </summary>
    Public strMajorVersion, strMinorVersion, strRevisionVersion As String
    'DECLARAÇÃO DAS VARIÁVEIS DA BASE RELATORIO - USADAS GLOBALMENTE --------------------
    Public EQUIPAMENTOUSADO As String
    Public NOME As String
    Public CrachaUsado As String
    Public GIROUCATRACA As String
    Public DataMarcacao As String
    Public HORA As String
    Public FUNCIONARIO As String
    Public VISITANTES As String
    Public ENTRADASAIDA As String
    Public EMPRESAVISITADA As String
    Public EmpresaFuncionario As String
    Public NomeEmpresa As String 'string com o nome da empresa
    Public CNPJ As String
    Public ENDERECO As String
    Public UF As String
    Public Setor As String
    Public SalvaEquipamento1 As String
    Public SalvaEquipamento2 As String
    Public SalvaEquipamento3 As String
    Public SalvaEquipamento4 As String
    Public SalvaEquipamento5 As String
    Public SalvaEquipamento6 As String
    Public SalvaEquipamento7 As String
    Public SalvaEquipamento8 As String
    Public SalvaEquipamento9 As String
    Public SalvaEquipamento10 As String
    Public VISITADO As String
#End Region

#Region "Banco de Dados Acess com SAP ou EWIN"
    Public V_Situacao1 As String ' Resultado da função ValidaNumeroCGC, recebe variável cnpj

    Public V_CodEmpresa1 As String
    Public V_Len As String
    Public V_Razao1 As String
    Public V_Out1 As String
    Public V_DV1 As String
    Public V_CNPJ1 As String ' Recebe CNPJ Numérico
    Public V_IE1 As String 'recebe ie
#End Region

#Region "Variável da Leitura do Arquivo"
    Public linha As String 'String com as linhas do arquivo ou seja os dados de cada funcionário
#End Region

#Region "Declaração de Verificar Cracha"
    Public MostraCrachaCadastrado As Integer
    Public MostraEquipamentoCadastrado As Integer
    Public MostraSetorCadastrado As Integer
    Public MostraFuncionarioCadastrado As Integer
    Public MostraFeriadoCadastrado As Integer
#End Region

    Public Contadorvezes As String
    Public verificalinha As String
    Public Feriado As String
    Public Licenca As String
    Public EquipamentoSelecionado As String
    Public Ano As String
    Public Descricao As String
    Public Equipamento_Usado As String
    Public Hora_Ini As String
    Public Hora_Fim As String
    Public Data_Oca As String
    Public EmpresaCadastrada As Integer
    Public SalvarCaminhoFoto As String
    Public i As Double
    Public Cracha_Prov As String
    Public Data_ini_Prov As String
    Public Data_Fim_Prov As String
    Public AtualizaGrid As String
    Public CodigoAtuliza As String

#Region "Relatorios"

    ''' <summary>
    ''' Conexao, Comando and DR serve ExecultaPesquisaFireBird on the main database, apart from oDB.
    ''' </summary>
    Public Conexao As New OleDbConnection
    Public Comando As New OleDb.OleDbCommand
    Public Conexao2 As New OleDbConnection
    Public Comando2 As New OleDb.OleDbCommand

    ''' <summary>
    ''' Has 21 slots, indexes 0 to 20.
    ''' </summary>
    Public DadosRelatorio(20) As String
    Public strConn As String
    Public dbConn As OleDbConnection
    Public ContadorFunc As Integer

    Public DR As OleDbDataReader
    Public DR2 As OleDbDataReader
    Public ContadorGiros As Integer

    Public NumeroCracha As String

    'conexão
    Public Conexao3 As New OleDbConnection
    ''' <summary>
    ''' Each connection, command and reader set is separate, so one reader can stay open while
    ''' another query runs. An OleDbConnection serves only one open reader at a time.
    ''' </summary>
    Public Comando3 As New OleDb.OleDbCommand
    Public DR3 As OleDbDataReader

    'Sql
    Public Conexao4 As New OleDbConnection
    Public Comando4 As New OleDb.OleDbCommand
    Public DR4 As OleDbDataReader

    Public Conexao5 As New OleDbConnection
    Public Comando5 As New OleDb.OleDbCommand
    Public DR5 As OleDbDataReader

    Public Conexao6 As New OleDbConnection
    Public Comando6 As New OleDb.OleDbCommand
    Public DR6 As OleDbDataReader

    Public V_ExFuncVis As String = String.Empty

    ''' <summary>
    ''' Runs a query on the main database through Conexao and leaves the result in DR for the caller
    ''' to read and close. Closing Conexao at the start ends any reader from the previous call, so
    ''' DR is only usable until the next call. Open and query errors are not caught.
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
    ''' Does the same for the report file on Conexao2 and DR2, with the credentials GeraRelatorio
    ''' uses. Because it has its own connection, DR and DR2 can be read at the same time.
    ''' </summary>
    Public Sub ExecultaPesquisaFireBird2(ByVal Pesquisa As String)
        Conexao2.Close()
        Conexao2.ConnectionString = "Provider=ZStyle IBOLE Provider;Data Source=C:\Torrazo\WELBERA\BD\Relatorios.fdb;UID=" & ArqIni(LinhaIni.Usuario) & ";password=" & ArqIni(LinhaIni.Senha)

        Comando2.Connection = Conexao2
        Comando2.CommandText = Pesquisa

        Conexao2.Open()
        DR2 = Comando2.ExecuteReader
    End Sub

#End Region

    'declarações para mover o formulário
    <DllImport("user32.DLL", EntryPoint:="ReleaseCapture")> _
    Private Sub ReleaseCapture()
    End Sub
    <DllImport("user32.DLL", EntryPoint:="SendMessage")> _
    Private Sub SendMessage(ByVal hWnd As System.IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer)
    End Sub

    ''' <summary>
    ''' Lets the user drag the form. Mouse capture is released, then WM_SYSCOMMAND is sent to the
    ''' form's handle so the system moves the window with the mouse. It acts while the mouse button
    ''' is down, as in a MouseDown handler.
    ''' </summary>
    Public Sub moverForm(ByRef form As Form)
        ReleaseCapture()
        SendMessage(form.Handle, WM_SYSCOMMAND, MOUSE_MOVE, 0)
    End Sub

    ''' <summary>
    ''' 274 is &amp;H112, the WM_SYSCOMMAND message number.
    ''' </summary>
    Private Const WM_SYSCOMMAND As Integer = 274
    Private Const MOUSE_MOVE As Integer = &HF012

    Public CaminhoBancoSAP() As String

End Module
