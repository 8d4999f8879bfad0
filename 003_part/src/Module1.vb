''' <summary>
''' Holds program-wide state as public module fields, along with helpers that run one shared OleDb
''' connection, oDB, which points at either the main database or a separate report file depending on
''' which open routine ran last. The statement helpers run SQL on a connection and report success
''' through the confirma field. On an error they show a message box instead of throwing, while
''' CarregarDataSet leaves its result in oDataTable. CriaTabela switches oDB to the report file,
''' creates or empties its tables, then reopens the main database, so callers cannot assume oDB's
''' target across that call. The remaining routines shift, reverse or checksum strings, bump the
''' assembly version in the project's AssemblyInfo.vb, read the photo path from an ini file, insert
''' log rows and drag a borderless form.
''' </summary>
Module Module1
    Public Dinamico As String
    Public AtualizaGrid As String
    Public EmpresaCadastrada As String
    Public CodigoAtuliza As String
    ''' <summary>
    ''' Set by Caminhodafoto from the second line of the ini file; left unchanged when that file has
    ''' fewer than two lines.
    ''' </summary>
    Public CaminhoFoto As String
    Public Condominio As String
    Public EmpresaVisitado As String
    Public ContadorVezes As String
    Public VerificaHorario As String
    Public CodigoEscalaAcessoparaTeste As String
    Public Data As String
    Public caminho As String
    Public oDataRow As System.Data.DataRow
    ''' <summary>
    ''' Written by CarregarDataSet; callers read query results from here rather than from a return
    ''' value.
    ''' </summary>
    Public oDataTable As System.Data.DataTable
    Public sql As String
    Public NumeroEquipamento As String
    ''' <summary>
    ''' Set to 1 on success and 0 on failure by ExecutarComando, ExecutarComandoAcess and
    ''' Controlaacesso; being a String, it actually holds "1" or "0", and it keeps the value from
    ''' the most recent of those calls.
    ''' </summary>
    Public confirma As String
    Public bmap As Image
    Public CadastroEquipamento1 As String
    Public CadastroEquipamento2 As String
    Public CadastroEquipamento3 As String
    Public CadastroEquipamento4 As String
    Public CadastroEquipamento5 As String
    Public CadastroEquipamento6 As String
    Public CadastroEquipamento7 As String
    Public CadastroEquipamento8 As String
    Public CadastroEquipamento9 As String
    Public CadastroEquipamento10 As String
    Public NumerodoEquipamento As Integer
    Public Config As Integer
    Public CodigoCracha As Integer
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
    ''' Reused by Caminhodafoto as its line counter; as a String, every comparison and increment
    ''' there goes through implicit numeric conversion.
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
    Public x As String
    Public CodigoFuncionario As String
    Public NOMEMARCACAOFUNCIONARIO As String
    Public strMajorVersion As String
    Public strMinorVersion As String
    Public strRevisionVersion As String
    Public EQUIPAMENTOUSADO As String
    Public NOME As String
    Public CrachaUsado As String
    Public GIROUCATRACA As String
    Public DataMarcacao As String
    Public HORA As String
    Public FUNCIONARIO As String
    Public VISITANTES As String
    Public ENTRADASAIDA As String
    Public EmpresaFuncionario As String
    Public NomeEmpresa As String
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
    Public V_Situacao1 As String
    Public V_CodEmpresa1 As String
    Public V_Len As String
    Public V_Razao1 As String
    Public V_Out1 As String
    Public V_DV1 As String
    Public V_CNPJ1 As String
    Public V_IE1 As String
    Public linha As String
    Public MostraCrachaCadastrado As Integer
    Public MostraEquipamentoCadastrado As Integer
    Public MostraSetorCadastrado As Integer
    Public MostraFuncionarioCadastrado As Integer
    Public MostraFeriadoCadastrado As Integer
    Public carregagrid As Integer
    Public verificalinha As String
    Public Feriado As String
    Public Licenca As String
    Public EquipamentoSelecionado As String
    Public SalvarCaminhoFoto As String
    Public DataHoje As String
    Public CaminhoBancoSAP() As String
    Public DR As OleDb.OleDbDataReader
    Public DR2 As OleDb.OleDbDataReader
    Public EmprVisitDinamico As String = String.Empty
    ''' <summary>
    ''' The single connection behind AbrirBanco, AbrirBancoAcess, GeraRelatorio, ExecutarComando,
    ''' Controlaacesso and CarregarDataSet; which database it targets depends on the open routine
    ''' that ran last.
    ''' </summary>
    Public oDB As New OleDb.OleDbConnection
    ''' <summary>
    ''' Read in this module only by ExecutarComandoAcess, and it must already be open when that
    ''' runs.
    ''' </summary>
    Public oDBFDB As New OleDb.OleDbConnection
    Public Comando As New OleDb.OleDbCommand
    Public Conexao As New OleDb.OleDbConnection
    Public dadosArray() As String = {"11111111111", "22222222222", "33333333333", "44444444444", "55555555555", "66666666666", "77777777777", "88888888888", "99999999999"}
    Public formOrigemEmpVis As String = String.Empty
    Public V_Marca As String = String.Empty
    Public V_Modelo As String = String.Empty
    Public V_VerificacaoSimples As String = String.Empty
    Public V_ExFuncVis As String = String.Empty
    Public V_FotoVisitante As String = String.Empty

    Public Sub AumentaVersao()
        ' Builds the project folder by substituting one folder name inside the startup path; if
        ' that name is absent the path is unchanged and the Dir check below decides whether
        ' anything happens.
        Dim strBackupPath As String = Replace(Application.StartupPath, "Compilados", "WelbeRa_Portaria\WelbeRaPortaria\WelbeRaPortaria\My Project")
        Dim inFile As Long
        Dim outFile As Long
        ' Holds the whole file in memory at indexes 0 to 100000, so at most 100001 lines can be
        ' read.
        Dim strLines(100000) As String
        Dim strVersion(3) As String
        Dim strTemp As String

        ' Does nothing at all when AssemblyInfo.vb is not found.
        If Dir(strBackupPath & "\AssemblyInfo.vb") <> "" Then

            ' The backup is taken before reading, so the .bkp file keeps the content as it was
            ' before the increment.
            FileCopy(strBackupPath & "\AssemblyInfo.vb", strBackupPath & "\AssemblyInfo.bkp")

            ' Uses file number 1, the same number Caminhodafoto uses, so the two must not overlap.
            FileOpen(1, strBackupPath & "\AssemblyInfo.vb", OpenMode.Input)

            inFile = 0

            Do While Not EOF(1)

                ' inFile ends as the number of lines read, which bounds the write loop below.
                strLines(inFile) = LineInput(1)

                inFile += 1

            Loop

            FileClose(1)

            ' Rewritten content goes to a .txt file first and is copied over the .vb file only
            ' after it is fully written and closed.
            FileOpen(1, strBackupPath & "\AssemblyInfo.txt", OpenMode.Output)

            For outFile = 0 To inFile - 1

                ' Only lines starting with this exact 26-character prefix are rewritten; an
                ' AssemblyFileVersion line differs within those 26 characters and is copied
                ' unchanged.
                If Left(strLines(outFile), 26) = "<Assembly: AssemblyVersion" Then
                    strVersion = Split(strLines(outFile), ".")

                    strTemp = Replace(strVersion(3), """)> ", "")

                    ' Val reads leading digits only, so 41 becomes 42 even if the trailing space
                    ' was missing and the suffix stayed; a piece with no leading digits gives 0
                    ' and so 1.
                    strTemp = Val(strTemp) + 1

                    ' Major, minor and build are always written as 1.0.0 whatever the file had;
                    ' only the last number carries over.
                    PrintLine(1, "<Assembly: AssemblyVersion(""1.0.0." & strTemp & """)> ")

                Else
                    PrintLine(1, strLines(outFile))

                End If

            Next

            FileClose(1)

            FileCopy(strBackupPath & "\AssemblyInfo.txt", strBackupPath & "\AssemblyInfo.vb")

        End If
    End Sub

    Public Sub AbrirBanco()
        ' Closing first lets the connection string be replaced, because OleDbConnection refuses a
        ' new ConnectionString while open; Close on an already closed connection does nothing.
        FecharBanco()

        ' Only shows the caminho field, padded with five spaces, on the start form; the connection
        ' string itself comes from funcoes.RetornaStrConexao.
        frm_inicial.txtcaminhodabase.Text = "     " & caminho
        oDB.ConnectionString = funcoes.RetornaStrConexao()
        oDB.Open()

    End Sub

    Public Sub AbrirBancoAcess()
        ' Unlike AbrirBanco, this does not close oDB first, so oDB must already be closed or
        ' setting ConnectionString throws.
        oDB.ConnectionString = funcoes.RetornaStrConexaoSAPEwin()
        oDB.Open()
    End Sub

    Public Sub FecharBancoAcess()
        oDB.Close()
    End Sub

    Public Sub FecharBanco()
        oDB.Close()
    End Sub

    Public Sub GeraRelatorio()
        FecharBanco()
        ' Points oDB at the report database with user and password read through ArqIni; from here
        ' until AbrirBanco runs again, ExecutarComando and CarregarDataSet act on the report file.
        oDB.ConnectionString = "Provider=ZStyle IBOLE Provider;Data Source=C:\RELATORIOS.FDB;UID=" & ArqIni(LinhaIni.Usuario) & ";password=" & ArqIni(LinhaIni.Senha)
        oDB.Open()
    End Sub

    ''' <summary>
    ''' Runs a non-query on oDB, which must be open; errors are shown and swallowed, so confirma is
    ''' the caller's only way to learn the outcome.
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
            confirma = 1
            sSQL = ""
        Catch ex As Exception
            confirma = 0
            MessageBox.Show(ex.Message & Chr(13) + Chr(10) & "Se o problema continuar entre em contato com o departamento responsável.", "Atenção", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Same behaviour as ExecutarComando, including confirma and the error message, but on oDBFDB
    ''' instead of oDB.
    ''' </summary>
    Public Sub ExecutarComandoAcess(ByVal sSQL As String)
        Dim cmd As OleDb.OleDbCommand
        cmd = oDBFDB.CreateCommand

        Try
            With cmd
                .CommandText = sSQL
                .CommandType = CommandType.Text
                .ExecuteNonQuery()
            End With
            confirma = 1
            sSQL = ""
        Catch ex As Exception
            confirma = 0
            MessageBox.Show(ex.Message & Chr(13) + Chr(10) & "Se o problema continuar entre em contato com o departamento responsável.", "Atenção", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' DataAdapter.Fill opens oDB itself when it is closed and closes it again afterwards, so this
    ''' works whether oDB is open or closed.
    ''' </summary>
    Public Sub CarregarDataSet(ByVal sSQL As String)
        Dim dataSet As New System.Data.DataSet
        Dim cmd As New OleDb.OleDbCommand
        Dim dataAdapter As New OleDb.OleDbDataAdapter


        Try
            With dataAdapter
                ' Renames the adapter's default result table to Tabela1; the table is still picked
                ' by index 0 below, so the name does not affect callers.
                .TableMappings.Add("Table", "Tabela1")

                cmd = New OleDb.OleDbCommand(sSQL, oDB)
                cmd.CommandType = CommandType.Text
                .SelectCommand = cmd

                .Fill(dataSet)
                .Dispose()
            End With
            dataSet.AcceptChanges()
            oDataTable = dataSet.Tables(0)
            dataSet.Dispose()

        Catch ex As Exception
            ' On any failure oDataTable becomes a new table with no columns or rows instead of
            ' Nothing, so callers looping over its Rows simply see no data.
            oDataTable = New System.Data.DataTable
            MessageBox.Show(ex.Message & Chr(13) + Chr(10) & "Se o problema continuar entre em contato com o departamento responsável.", "Atenção", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Behaves like ExecutarComando on oDB, including setting confirma and showing any error.
    ''' </summary>
    Public Sub Controlaacesso(ByVal sSQL As String)
        Dim cmd As OleDb.OleDbCommand
        cmd = oDB.CreateCommand

        Try
            With cmd
                .CommandText = sSQL
                .CommandType = CommandType.Text
                .ExecuteNonQuery()
            End With
            confirma = 1
        Catch ex As Exception
            confirma = 0
            MessageBox.Show(ex.Message & Chr(13) + Chr(10) & "Se o problema continuar entre em contato com o departamento responsável.", "Atenção", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Trims both ends, then moves each character code by 23, up when Decrypt is False and down
    ''' when True; for example "A" (65) becomes "X" (88) and back. Spaces removed by the trim are
    ''' not restored on decoding.
    ''' </summary>
    Public Function Encrypt(ByVal EncryptString As String, ByVal Decrypt As Boolean) As String
        Dim key As Integer = 23
        Dim EncStr As String
        Dim temp As String
        Dim I As Integer

        EncStr = String.Empty
        temp = String.Empty

        EncStr = RTrim(LTrim(EncryptString))

        For I = 1 To Len(EncStr)
            Select Case Decrypt

                Case False
                    temp &= Chr(Asc(Mid(EncStr, I, 1)) + key)

                Case True
                    temp &= Chr(Asc(Mid(EncStr, I, 1)) - key)
            End Select
        Next I

        Return temp
    End Function

    ''' <summary>
    ''' Like Encrypt but with a shift of 32 and no trimming, so edge spaces are shifted too; "A"
    ''' (65) encodes to "a" (97), and decoding "a" gives "A".
    ''' </summary>
    Public Function Encrypt2(ByVal EncryptString As String, ByVal Decrypt As Boolean) As String
        Dim key As Integer = 32
        Dim EncStr As String
        Dim temp As String
        Dim I As Integer

        EncStr = String.Empty
        temp = String.Empty

        EncStr = EncryptString

        For I = 1 To Len(EncStr)
            Select Case Decrypt

                Case False
                    temp &= Chr(Asc(Mid(EncStr, I, 1)) + key)

                Case True
                    temp &= Chr(Asc(Mid(EncStr, I, 1)) - key)
            End Select
        Next I

        Return temp
    End Function

    ''' <summary>
    ''' Walks from the last character to the first, so "abc" gives "cba"; an empty string skips the
    ''' loop and returns empty.
    ''' </summary>
    Public Function InverteStr(ByVal pTexto As String) As String
        Dim fTexto As String
        fTexto = String.Empty
        Dim indice As Integer

        indice = Len(pTexto)

        Do While indice > 0
            fTexto += Mid(pTexto, indice, 1)
            indice = indice - 1
        Loop

        Return fTexto
    End Function

    ''' <summary>
    ''' When the report file is missing, creates it from a file shipped in the Relatorios folder and
    ''' builds all seven report tables; otherwise deletes every row from those same seven tables.
    ''' Either way it finishes with oDB reopened on the main database.
    ''' </summary>
    Public Sub CriaTabela()
        Dim comandoSql As String
        comandoSql = ""

        If Dir("C:\RELATORIOS.FDB") = "" Then
            ' The copied file becomes the report database that GeraRelatorio opens just below.
            FileCopy(Application.StartupPath + "\Relatorios\DORSANEX_000.rpt", "C:\RELATORIOS.FDB")
            FecharBanco()
            GeraRelatorio()
            comandoSql = ""
            ' Every column in every report table is VARCHAR(100), so dates, times and codes are
            ' stored as text.
            comandoSql = "CREATE TABLE RELATORIO_MONITORAMENTO (" & _
                "   EQUIPAMENTOUSADO VARCHAR(100), " & _
                "   NOME VARCHAR(100), " & _
                "   CRACHA VARCHAR(100), " & _
                "   GIROUCATRACA VARCHAR(100), " & _
                "   DATA VARCHAR(100), " & _
                "   HORA VARCHAR(100), " & _
                "   FUNCIONARIO VARCHAR(100), " & _
                "   VISITANTES VARCHAR(100), " & _
                "   ENTRADASAIDA VARCHAR(100), " & _
                "   CODEMPRESA VARCHAR(100), " & _
                "   RAZAO VARCHAR(100), " & _
                "   ENDERECO VARCHAR(100)," & _
                " UF VARCHAR(100), " & _
                "   CNPJ VARCHAR(100), " & _
                "   VERSAO VARCHAR(100))" & _
                "    "
            ' A failed CREATE only shows a message and sets confirma to 0; the remaining
            ' statements still run.
            ExecutarComando(comandoSql)

            comandoSql = ""
            comandoSql = "CREATE TABLE RELATORIO_PRESENCA ( " & _
                "   NOME VARCHAR(100), " & _
                "   MARCACAO VARCHAR(100), " & _
                "   DATA VARCHAR(100), " & _
                "   HORA VARCHAR(100), " & _
                "   EMPRESA VARCHAR(100), " & _
                "   CNPJ VARCHAR(100), " & _
                "   ENDERECO VARCHAR(100), " & _
                "   VERSAO VARCHAR(100))"
            ExecutarComando(comandoSql)

            comandoSql = ""
            comandoSql = "CREATE TABLE RELATORIO_FUNCIONARIOS ( " & _
                "   CODIGO VARCHAR(100), " & _
                "   NOME VARCHAR(100), " & _
                "   VERSAO VARCHAR(100), " & _
                "   CRACHA VARCHAR(100), " & _
                "   SETOR VARCHAR(100), " & _
                "   ACESSO VARCHAR(100), " & _
                "   EMPRESA VARCHAR(100), " & _
                "   ENDERECO VARCHAR(100), " & _
                "   CNPJ VARCHAR(100), " & _
                "   CODEMPRESA VARCHAR(100))"
            ExecutarComando(comandoSql)

            comandoSql = ""
            comandoSql = "CREATE TABLE RELATORIO_EQUIPAMENTOS ( " & _
                "   NUMEROEQUIPAMENTO VARCHAR(100), " & _
                "   DESCRICAO VARCHAR(100), " & _
                "   LOGICASENSORES VARCHAR(100), " & _
                "   TIPOLEITOR VARCHAR(100), " & _
                "   CATRACA VARCHAR(100), " & _
                "   EMPRESA VARCHAR(100), " & _
                "   CNPJ VARCHAR(100), " & _
                "   ENDERECO VARCHAR(100), " & _
                "   CODEMPRESA VARCHAR(100), " & _
                "   VERSAO VARCHAR(100))"
            ExecutarComando(comandoSql)

            comandoSql = ""
            comandoSql = "CREATE TABLE RELATORIO_VISITANTE ( " & _
                "   CRACHA VARCHAR(100), " & _
                "   NOME VARCHAR(100), " & _
                "   VISITADO VARCHAR(100), " & _
                "   VERSAO VARCHAR(100), " & _
                "   DATA VARCHAR(100), " & _
                "   HORA VARCHAR(100), " & _
                "   SENTIDO VARCHAR(100), " & _
                "   CODEMPRESA VARCHAR(100), " & _
                "   RAZAO VARCHAR(100), " & _
                "   ENDERECO VARCHAR(100), " & _
                "   CNPJ VARCHAR(100))"
            ExecutarComando(comandoSql)

            comandoSql = ""
            comandoSql = " CREATE TABLE RELATORIO_CRACHAS_USADO ( " & _
                "   CODIGOCRACHA  VARCHAR(100), " & _
                "   DESCRICAO     VARCHAR(100), " & _
                "   CODIGO     VARCHAR(100), " & _
                "   VERSAO VARCHAR(100), " & _
                "        " & _
                "   USADO VARCHAR(100), " & _
                "   CODEMPRESA VARCHAR(100), " & _
                "   RAZAO VARCHAR(100), " & _
                "   ENDERECO VARCHAR(100), " & _
                "   CNPJ VARCHAR(100))"
            ExecutarComando(comandoSql)

            comandoSql = ""
            comandoSql = " CREATE TABLE RELATORIO_CRACHAS_NAO_USADO ( " & _
                "   CODIGOCRACHA  VARCHAR(100), " & _
                "   DESCRICAO     VARCHAR(100), " & _
                "   CODIGO     VARCHAR(100), " & _
                "   VERSAO VARCHAR(100), " & _
                "   CODEMPRESA VARCHAR(100), " & _
                "   RAZAO VARCHAR(100), " & _
                "   ENDERECO VARCHAR(100), " & _
                "   CNPJ VARCHAR(100))"
            ExecutarComando(comandoSql)

        Else
            FecharBanco()
            GeraRelatorio()
            comandoSql = ""
            ' Rows are deleted rather than tables dropped, keeping the structure created on the
            ' first run.
            comandoSql = "Delete From RELATORIO_MONITORAMENTO"
            ExecutarComando(comandoSql)

            comandoSql = ""
            comandoSql = "Delete From RELATORIO_PRESENCA"
            ExecutarComando(comandoSql)

            comandoSql = ""
            comandoSql = "Delete From RELATORIO_FUNCIONARIOS"
            ExecutarComando(comandoSql)

            comandoSql = ""
            comandoSql = "Delete From RELATORIO_EQUIPAMENTOS"
            ExecutarComando(comandoSql)

            comandoSql = ""
            comandoSql = "Delete From RELATORIO_VISITANTE"
            ExecutarComando(comandoSql)

            comandoSql = ""
            comandoSql = "Delete From RELATORIO_CRACHAS_USADO"
            ExecutarComando(comandoSql)

            comandoSql = ""
            comandoSql = "Delete From RELATORIO_CRACHAS_NAO_USADO"
            ExecutarComando(comandoSql)

        End If
        ' Closing and reopening through AbrirBanco returns oDB to the main database, so later
        ' calls do not write to the report file.
        FecharBanco()
        AbrirBanco()
    End Sub

    Public Sub Caminhodafoto()
        Dim FilePath As String ' Define a variable to store the file path.
        ' Closes file number 1 first in case it was left open, since FileOpen fails on a number
        ' already in use.
        FileClose(1)  ' Close file.
        ' Open path for reading.
        FileOpen(1, Application.StartupPath & "\WelbeRa.ini", OpenMode.Input)
        ' Read all lines from text file and save as variable.
        Contador = "1"
        Do While Not EOF(1)
            FilePath = LineInput(1)

            ' Only the second line is used: its characters from position 31 onward, up to 500 of
            ' them, become CaminhoFoto.
            If Contador = 2 Then
                CaminhoFoto = Mid(FilePath, 31, 500)
            End If

            Contador = Contador + 1
        Loop
        FileClose(1)  ' Close file.
    End Sub

    ''' <summary>
    ''' Adds up the character codes, formats the sum with the pattern 00000 and returns the last two
    ''' characters; for "AB" the sum is 65+66=131, so the result is "31".
    ''' </summary>
    Public Function DV(ByVal EncryptString As String)
        Dim IniOfEven As String
        Dim tempOfEven As String
        Dim strIncrement As Integer
        tempOfEven = String.Empty
        Dim tempOfEven2 As String
        IniOfEven = String.Empty
        tempOfEven = EncryptString
        For strIncrement = 1 To Len(tempOfEven)
            tempOfEven2 = Asc(Mid(tempOfEven, strIncrement, 1))
            IniOfEven = Val(IniOfEven) + Asc(Mid(tempOfEven, strIncrement, 1))
        Next strIncrement
        Return Right(Format(IniOfEven, "00000"), 2)
    End Function

    ''' <summary>
    ''' Inserts one Log row with today's date as a short date string and the time text from
    ''' cad_visitas.txthora, whichever screen is logging. Single quotes are doubled so each value
    ''' stays inside its SQL literal. Because it goes through ExecutarComando, it writes to
    ''' whichever database oDB currently points at.
    ''' </summary>
    Public Sub Salva_Log(ByVal Log_Usuario As String, ByVal Log_Tela As String, ByVal Log_Descricao As String)
        ExecutarComando("Insert Into Log (Usuario,Data,Hora,Tela,Descricao) Values('" & Replace(Log_Usuario, "'", "''") & "','" & Today.ToShortDateString & "','" & Replace(cad_visitas.txthora.Text, "'", "''") & "','" & Replace(Log_Tela, "'", "''") & "','" & Replace(Log_Descricao, "'", "''") & "')")
    End Sub

    Private Declare Function ReleaseCapture Lib "user32" () As Boolean
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    ' Lets the mouse drag a borderless form (WM_SYSCOMMAND, SC_MOVE + HTCAPTION).
    Public Sub moverForm(ByRef form As Form)
        ' Releasing the capture held by the clicked control lets the move command sent next start
        ' a mouse-driven drag of the window.
        ReleaseCapture()
        SendMessage(form.Handle, &H112, &HF012, 0)
    End Sub
End Module
