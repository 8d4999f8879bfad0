''' <summary>
''' Holds the program's shared state and helpers: global connections, commands, readers, arrays and
''' setting strings that other code reads and writes directly. Connection settings come from an .ini
''' file next to the executable. ArqIni parses that file, RetornaStrConexao turns the result into a
''' provider string, and the open, execute and query routines build on it. VerificaSolicitacoSenha
''' and RetornaStrConexaoSAPEwin both close and reopen the shared Conexao, Comando and DR, so
''' neither should run while a reader on that connection is still in use. The remaining routines are
''' text helpers for hour and minute conversion, zero padding, log files, character shifting and
''' bumping the assembly version.
''' </summary>
Module Funcoes
    Public NovaConexao As New OleDb.OleDbConnection
    Public NovoDR As OleDb.OleDbDataReader
    Public NovoComando As New OleDb.OleDbCommand
    Public cmd As OleDb.OleDbCommand
    Public dbConn As OleDb.OleDbConnection
    ''' <summary>
    ''' Connection used by AbrirBancoFDB and ExecutarComando; both read its State and set its
    ''' connection string each time they open it.
    ''' </summary>
    Public oDB As New OleDb.OleDbConnection
    Public NumEquipamentos(254) As Integer
    Public EquipConfig(255, 100) As String
    ''' <summary>
    ''' Slot 4 is filled by RetornaStrConexaoSAPEwin, which first stores the raw "path|type" text
    ''' from the database and then overwrites it with the path part alone.
    ''' </summary>
    Public EquipConfigPadrao(100) As String
    Public dbAdaptr As New OleDb.OleDbDataAdapter
    Public LiberaAcesso(99) As Boolean
    Public LiberaAcessoMestre(99) As Boolean
    ''' <summary>
    ''' Conexao, Comando and DR are shared by VerificaSolicitacoSenha and RetornaStrConexaoSAPEwin,
    ''' which each close Conexao before reusing it.
    ''' </summary>
    Public Conexao As New OleDb.OleDbConnection
    Public Comando As New OleDb.OleDbCommand
    Public DR As OleDb.OleDbDataReader
    Public DR2 As OleDb.OleDbDataReader
    Public tRow As DataRow
    Public tTbl As DataTable
    Public DadosFunc(20) As String
    Public DadosGiro(254, 20) As String
    Public Motivo(99) As String
    Public talImagem(2) As Bitmap
    Public Monitoragiro(255) As Boolean
    ''' <summary>
    ''' Set as a side effect on every call to RetornaStrConexao, to the database path or server read
    ''' from the .ini file.
    ''' </summary>
    Public CaminhodaBase As String
    Public AntipassbackFUNC As String
    Public EntradaSaida As String
    Public Cartao As String
    ''' <summary>
    ''' The integer 0 is converted implicitly, so the field starts as the string "0".
    ''' </summary>
    Public AcessoLiberado As String = 0
    Public AcessoHospital(10) As String


    'Parametros
    Public QtdEquipamentos As Integer
    Public TipoLeitoroffline As Integer
    Public TipoLeitor2offline As Integer

    Public Contador As Byte
    Public HoraGiro As String
    Public DataGiro As String
    Public Data As String
    Public BilheteSentido As String
    Public Rev_Inicio As String
    Public Rev_Dias1 As String
    Public Rev_Horario1 As String
    Public Rev_Dias2 As String
    Public Rev_Horario2 As String
    Public Rev_Dias3 As String
    Public Rev_Horario3 As String
    Public Rev_Dias4 As String
    Public Rev_Horario4 As String
    Public Rev_Dias5 As String
    Public Rev_Horario5 As String
    Public Rev_Dias6 As String
    Public Rev_Horario6 As String
    Public Rev_Dias7 As String
    Public Rev_Horario7 As String
    Public Rev_Dias8 As String
    Public Rev_Horario8 As String
    Public Rev_Dias9 As String
    Public Rev_Horario9 As String
    Public Rev_Dias10 As String
    Public Rev_Horario10 As String
    Public Rev_Dias11 As String
    Public Rev_Horario11 As String
    Public Rev_Dias12 As String
    Public Rev_Horario12 As String
    Public Rev_Dias13 As String
    Public Rev_Horario13 As String
    Public Rev_Dias14 As String
    Public Rev_Horario14 As String
    Public Rev_Dias15 As String
    Public Rev_Horario15 As String
    Public Rev_Dias16 As String
    Public Rev_Horario16 As String
    Public Rev_Dias17 As String
    Public Rev_Horario17 As String
    Public Rev_Dias18 As String
    Public Rev_Horario18 As String
    Public Rev_Dias19 As String
    Public Rev_Horario19 As String
    Public Rev_Dias20 As String
    Public Rev_Horario20 As String
    Public Rev_Dias21 As String
    Public Rev_Horario21 As String
    Public Rev_Dias22 As String
    Public Rev_Horario22 As String
    Public Rev_Dias23 As String
    Public Rev_Horario23 As String
    Public Rev_Dias24 As String
    Public Rev_Horario24 As String
    Public Rev_Dias25 As String
    Public Rev_Horario25 As String
    Public Rev_Dias26 As String
    Public Rev_Horario26 As String
    Public Rev_Dias27 As String
    Public Rev_Horario27 As String
    Public Rev_Dias28 As String
    Public Rev_Horario28 As String
    Public Rev_Dias29 As String
    Public Rev_Horario29 As String
    Public Rev_Dias30 As String
    Public Rev_Horario30 As String

    Public HorarioUsado As String
    Public Contador2 As String
    Public ContadorRele As Integer
    Public ToleranciaEntradaAntes As String
    Public ToleranciaEntradaDepois As String
    Public ToleranciaIntervaloAntes As String
    Public ToleranciaIntervaloDepois As String
    Public ToleranciaSaidaAntes As String
    Public ToleranciaSaidaDepois As String
    Public Datadapesquisa As String
    Public TotalDias As String
    Public Datahoje As String
    Public QtdDias As String
    Public HorarioOcasional As String
    Public HorarioFinal As String
    Public HorarioInicial As String
    Public QtdAcessos As String
    Public ConfirmaCrachaCadastrado As String
    Public HorarioIncial As String
    Public QUANTIDADEPASSAGENS As String
    Public NumeroEquipamento As String
    Public Entrada As String
    Public Entradaintervalo As String
    Public Saidaintervalo As String
    Public Saida As String
    Public V_ViradaDoDia As String
    Public HorarioNoturno As String
    Public LeitorUsado As String
    Public LiberaSentido As String
    Public SentidoCracha As String
    Public Ordem As String
    Public EquipamentoRota As String
    Public HoraAtual As String
    Public Offline As String
    Public CaminhoFoto As String
    Public SentidoCodBarras As String
    Public EquipamentoUsado As String
    Public HoraInicial As String
    Public ComandoRota As String
    Public SenhaOK As String
    Public V_Eq As String
    Public V_HabDesab As String
    Public CaminhoBanco() As String
    ''' <summary>
    ''' Result of splitting the stored "path|type" value; index 0 is the path, and index 1 exists
    ''' only when a type was given.
    ''' </summary>
    Public CaminhoBancoSAP() As String

    ''' <summary>
    ''' Increments the last part of AssemblyVersion in the project's AssemblyInfo.vb, which is found
    ''' relative to the startup folder. The file is backed up first, rewritten through a .txt copy,
    ''' and then copied back over the original.
    ''' </summary>
    Public Sub AumentaVersao()
        Dim sArquivo As String
        Dim arquivo() As String
        Dim sTexto() As String
        Dim i As Long

        ' Only the first occurrence of "Compilados" in the startup path is replaced, so the path
        ' works only when the program runs from a folder of that name beside the project tree.
        sArquivo = Replace(Application.StartupPath, "Compilados", "MiroTix\MiroTix\My Project", 1, , )

        Dim Versao As String

        If Dir(sArquivo & "\AssemblyInfo.vb") <> "" Then
            ReDim arquivo(3)
            ' Lines are read into a fixed buffer of 100001 slots, so a longer file would overflow
            ' it.
            ReDim sTexto(100000)
            FileCopy(sArquivo & "\AssemblyInfo.vb", sArquivo & "\AssemblyInfo.bkp")

            FileOpen(1, sArquivo & "\AssemblyInfo.vb", OpenMode.Input)
            i = 0
            Do While Not EOF(1)
                sTexto(i) = LineInput(1)
                i = i + 1
            Loop
            FileClose(1)

            FileOpen(1, sArquivo & "\AssemblyInfo.txt", OpenMode.Output)

            For n = 0 To i - 1
                If Left(sTexto(n), 26) = "<Assembly: AssemblyVersion" Then
                    arquivo = Split(sTexto(n), ".")
                    Versao = Replace(arquivo(3), """)> ", "", 1, , )
                    Versao = Val(Versao) + 1
                    PrintLine(1, "<Assembly: AssemblyVersion(""1.0.0." & Versao & """)> ")
                Else
                    PrintLine(1, sTexto(n))
                End If
            Next n
            FileClose(1)

            FileCopy(sArquivo & "\AssemblyInfo.txt", sArquivo & "\AssemblyInfo.vb")
        End If
    End Sub

    ''' <summary>
    ''' Closes oDB if it is open, then reopens it with a freshly built connection string. If opening
    ''' fails, it shows a message and End terminates the whole application.
    ''' </summary>
    Public Sub AbrirBancoFDB()
        If oDB.State = ConnectionState.Open Then oDB.Close()
        Try
            oDB.ConnectionString = RetornaStrConexao()
            oDB.Open()
        Catch ex As Exception
            MsgBox("BASE DE DADOS NÃO ENCONTRADA", MsgBoxStyle.Critical, "Atenção")
            End
        End Try
    End Sub

    ''' <summary>
    ''' Runs a statement that returns no rows on oDB, opening the connection first only when its
    ''' state is Closed. Any failure is written to the log with card 0 and equipment 0 and not
    ''' rethrown, so callers get no signal that it failed.
    ''' </summary>
    Public Sub ExecutarComando(ByVal sSQL As String)
        If oDB.State = ConnectionState.Closed Then
            oDB.ConnectionString = RetornaStrConexao()
            oDB.Open()
        End If

        ' Cria variável para acessar o banco
        Dim oCmd As OleDb.OleDbCommand = oDB.CreateCommand()
        Try
            ' Executa comando
            With oCmd
                .CommandText = sSQL
                .CommandType = CommandType.Text
                .ExecuteNonQuery()
            End With
        Catch ex As Exception
            Logao(ex.Message, 0, 0, False)
        End Try

    End Sub

    ''' <summary>
    ''' Appends one line to Logao.txt in the startup folder: date, time, equipment, the card as a
    ''' 16-digit zero-padded number, and the text cut to exactly 100 characters (padded if shorter).
    ''' When Pula is true, an extra line break follows.
    ''' </summary>
    Public Sub Logao(ByVal Parametro As String, ByVal Cartao As String, ByVal Equipamento As Integer, ByVal Pula As Boolean)
        Try
            FileOpen(25, Application.StartupPath & "\Logao.txt", OpenMode.Append)
            ' Val turns a non-numeric card into 0, so such cards are logged as sixteen zeros.
            PrintLine(25, Today.ToShortDateString & " - " & Date.Now.ToLongTimeString & " - " & Equipamento & " - " & _
            Format(Val(Trim(Cartao)), "0000000000000000") & " - " & Left(Parametro.PadRight(200, " "c), 100) & IIf(Pula, vbCrLf, ""))
            FileClose(25)
        Catch ex As Exception
            ' If the main log cannot be written, file number 25 is closed and the same line goes
            ' to Logao_bkp.txt under file number 20. An error there is not caught.
            FileClose(25)
            FileOpen(20, Application.StartupPath & "\Logao_bkp.txt", OpenMode.Append)
            PrintLine(20, Today.ToShortDateString & " - " & Date.Now.ToLongTimeString & " - " & Equipamento & " - " & _
            Format(Val(Trim(Cartao)), "0000000000000000") & " - " & Left(Parametro.PadRight(200, " "c), 100) & IIf(Pula, vbCrLf, ""))
            FileClose(20)
        End Try

    End Sub

#Region "Converte Hora para minuto/Minuto para hora"
    ''' <summary>
    ''' Left-pads with zeros to sTamanho characters, so "5" with 2 gives "05". Empty text, or text
    ''' already longer than sTamanho, is returned unchanged.
    ''' </summary>
    Public Function AjustaTamanho(ByVal sTexto As String, ByVal sTamanho As Short) As String
        AjustaTamanho = sTexto
        If sTexto <> "" And Len(sTexto) <= sTamanho Then
            While Len(AjustaTamanho) <> sTamanho
                AjustaTamanho = "0" & AjustaTamanho
            End While
        End If
    End Function

    ''' <summary>
    ''' Turns a minute count into "HH:MM". For example, "125" gives 2 hours and 5 minutes, which
    ''' becomes "02:05". Hours of 100 or more keep all their digits, because AjustaTamanho does not
    ''' truncate.
    ''' </summary>
    Public Function MintoHor(ByVal sMinuto As String) As String
        On Error GoTo erro
        Dim hora As String
        ' For a negative value the first character (the sign) is stripped and re-added at the end,
        ' so "-75" becomes "75", then "01:15", then "-01:15".
        If Int(CDbl(sMinuto)) < 0 Then
            hora = Right(sMinuto, Len(sMinuto) - 1)
            MintoHor = AjustaTamanho(Int(Int(CDbl(hora)) / 60), 2) & ":" & AjustaTamanho(Int(CDbl(hora)) Mod 60, 2)
            MintoHor = "-" & MintoHor
        Else
            hora = AjustaTamanho(Int(Int(CDbl(sMinuto)) / 60), 2)
            MintoHor = MintoHor & AjustaTamanho(Int(CDbl(sMinuto)) Mod 60, 2)
            MintoHor = hora & ":" & MintoHor

        End If
' Text that CDbl cannot convert jumps here, and the function returns its default value instead of
' a time.
erro:

    End Function

#End Region

    ''' <summary>
    ''' The loop runs from 0 through Qtd, so the result has Qtd + 1 spaces: 3 gives four spaces, and
    ''' 0 gives one.
    ''' </summary>
    Public Function TamnhoFixoString(ByVal Qtd As Integer) As String
        Dim i As Integer
        i = 0
        TamnhoFixoString = ""
        While i <= Qtd
            TamnhoFixoString = TamnhoFixoString & " "
            i = i + 1
        End While
    End Function

    ''' <summary>
    ''' Turns "HH:MM" into minutes, so "08:30" gives 8*60+30 = 510. Empty text counts as "00:00" and
    ''' gives 0.
    ''' </summary>
    Public Function ConverteMin(ByVal Hora As String) As Long
        Dim horaFinal As Long
        If Hora = "" Then
            Hora = "00:00"
        End If
        ' A 6-character value is treated as three hour digits, so "100:15" gives 100*60+15 = 6015.
        ' Any other length takes only the first two characters as hours.
        If Len(Hora) = 6 Then
            horaFinal = Val(Left(Hora, 3) * 60) + Val(Right(Hora, 2))
        Else
            horaFinal = Val(Left(Hora, 2) * 60) + Val(Right(Hora, 2))
        End If
        Return horaFinal
    End Function


    ''' <summary>
    ''' Reads SOLICITALOGIN from the first PARAMETROS row. A missing row, an empty value or an error
    ''' while reading it gives 3, which always returns False. "fechar" returns True for 1 or 2,
    ''' "abrir" returns True for 0 or 2, and any other Verificacao returns False.
    ''' </summary>
    Public Function VerificaSolicitacoSenha(ByVal Verificacao As String)
        Dim ACESSO As String
        Dim Sql As String
        ACESSO = 3
        Sql = "Select SOLICITALOGIN from PARAMETROS"
        Conexao.Close()
        Conexao.ConnectionString = RetornaStrConexao()
        Comando.Connection = Conexao
        Comando.CommandText = Sql
        Conexao.Open()
        DR = Comando.ExecuteReader
        If DR.Read Then
            Try
                ACESSO = IIf(DR("SOLICITALOGIN") = "", 3, DR("SOLICITALOGIN"))
            Catch ex As Exception
                ACESSO = 3
            End Try
        End If
        DR.Close()
        Conexao.Close()

        If ACESSO = 3 Then
            Return False
        End If

        If Verificacao = "fechar" Then
            If ACESSO = 1 Or ACESSO = 2 Then
                Return True
            Else
                Return False
            End If
        Else
            If Verificacao = "abrir" Then
                If ACESSO = 0 Or ACESSO = 2 Then
                    Return True
                Else
                    Return False
                End If
            End If
        End If

        Return False
    End Function

    Public Enum LinhaIni
        TipoBD
        CaminhoBD
        CaminhoFoto
        CaminhoSAPEwin
        Usuario
        Senha
    End Enum
    ''' <summary>
    ''' Builds the provider string from the .ini settings, re-reading the file on each ArqIni call.
    ''' With type "SQL", CaminhoBD is used as the server name. With any other type, including the
    ''' empty type when the file is missing, CaminhoBD is treated as a folder and a fixed database
    ''' file name is appended to it.
    ''' </summary>
    Public Function RetornaStrConexao() As String
        CaminhodaBase = ArqIni()(LinhaIni.CaminhoBD)
        If ArqIni()(LinhaIni.TipoBD) = "SQL" Then
            Return "Provider=SQLOLEDB;" & _
            "Server=" & ArqIni()(LinhaIni.CaminhoBD) & ";" & _
            "Database=WelbeRa" & ";" & _
            "Uid=" & ArqIni()(LinhaIni.Usuario) & ";" & _
            "Pwd=" & ArqIni()(LinhaIni.Senha) & ";"
        Else
            Return "Provider=ZStyle IBOLE Provider;Data Source=" & _
                ArqIni()(LinhaIni.CaminhoBD) & "\WELBERA.FDB;UID=" & ArqIni()(LinhaIni.Usuario) & ";" & _
                "password=" & ArqIni()(LinhaIni.Senha)
        End If
    End Function

    Public Function ArqIni() As String()
        Dim vCaminho(6) As String
        If Dir(Application.StartupPath & "\WelbeRa.ini") <> "" Then
            Dim oRead As New System.IO.StreamReader(Application.StartupPath & "\WelbeRa.ini")
            Dim Acc As Integer = 1
            Do While Not oRead.EndOfStream()
                If Acc = 1 Then
                    Dim vDados = Split(Mid(oRead.ReadLine, 31, 200), "|")
                    If vDados.Length > 1 Then
                        vCaminho(LinhaIni.CaminhoBD) = vDados(0)
                        vCaminho(LinhaIni.TipoBD) = vDados(1)
                    Else
                        vCaminho(LinhaIni.CaminhoBD) = vDados(0)
                        vCaminho(LinhaIni.TipoBD) = "FDB"
                    End If
                ElseIf Acc = 2 Then
                    vCaminho(LinhaIni.CaminhoFoto) = Mid(oRead.ReadLine, 31, 200)
                ElseIf Acc = 3 Then
                    vCaminho(LinhaIni.CaminhoSAPEwin) = Mid(oRead.ReadLine, 31, 200)
                ElseIf Acc = 4 Then
                    vCaminho(LinhaIni.Usuario) = oRead.ReadLine
                ElseIf Acc = 5 Then
                    ' The stored password is shifted back by Encrypt with Decrypt set to True.
                    vCaminho(LinhaIni.Senha) = Encrypt(oRead.ReadLine, True)
                Else
                    oRead.ReadLine()
                End If
                Acc = Acc + 1

            Loop
            oRead.Close()
            ' An .ini file with no user line gets default credentials chosen by the database type.
            If vCaminho(LinhaIni.Usuario) = "" Then 'Garante para versões antigas do .ini
                If vCaminho(LinhaIni.TipoBD) = "SQL" Then
                    vCaminho(LinhaIni.Usuario) = "sa"
                    vCaminho(LinhaIni.Senha) = "<SQL_SA_PASSWORD>"
                Else
                    vCaminho(LinhaIni.Usuario) = "SYSDBA"
                    vCaminho(LinhaIni.Senha) = "masterkey"
                End If
            End If
            Return vCaminho

        Else
            ' With no .ini file every entry is empty, so RetornaStrConexao builds a file-type
            ' string with an empty path.
            vCaminho(LinhaIni.CaminhoBD) = ""
            vCaminho(LinhaIni.TipoBD) = ""
            vCaminho(LinhaIni.CaminhoFoto) = ""
            vCaminho(LinhaIni.CaminhoSAPEwin) = ""
            vCaminho(LinhaIni.Senha) = ""
            vCaminho(LinhaIni.Usuario) = ""
            Return vCaminho
        End If
    End Function

    ''' <summary>
    ''' Reads CaminhoBase from the first CAD_CONFIG_CATRACA row as "path|type" and returns a
    ''' connection string for that second database. Only when there are exactly two parts and the
    ''' type is "SQL" does it use the .ini server and credentials. Every other case opens the path
    ''' as a password-protected file database.
    ''' </summary>
    Public Function RetornaStrConexaoSAPEwin() As String
        Dim Sql As String
        Sql = "Select * from CAD_CONFIG_CATRACA"
        Conexao.Close()
        Conexao.ConnectionString = RetornaStrConexao()
        Comando.Connection = Conexao
        Comando.CommandText = Sql
        Conexao.Open()
        DR = Comando.ExecuteReader
        If DR.Read Then
            EquipConfigPadrao(4) = DR("CaminhoBase") & ""
        End If
        Conexao.Close()
        CaminhoBancoSAP = EquipConfigPadrao(4).Split("|"c)
        EquipConfigPadrao(4) = CaminhoBancoSAP(0)
        If CaminhoBancoSAP.Length = 2 Then
            If CaminhoBancoSAP(1) = "SQL" Then
                Return "Provider=SQLOLEDB;" & _
                "Server=" & ArqIni()(LinhaIni.CaminhoBD) & ";" & _
                "Database=SAP" & ";" & _
                "Uid=" & ArqIni()(LinhaIni.Usuario) & ";" & _
                "Pwd=" & ArqIni()(LinhaIni.Senha) & ";"
            Else
                Return "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                "Data Source=" & CaminhoBancoSAP(0) & "; Jet OLEDB:database Password = <JET_DB_PASSWORD>"
            End If
        Else
            Return "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                "Data Source=" & CaminhoBancoSAP(0) & "; Jet OLEDB:database Password = <JET_DB_PASSWORD>"
        End If

    End Function

    ''' <summary>
    ''' Shifts every character code of the trimmed text by 23: down when Decrypt is True, up
    ''' otherwise. For example, "B" (66) becomes "Y" (89) going up, and shifting down turns it back
    ''' into "B".
    ''' </summary>
    Public Function Encrypt(ByVal EncryptString As String, ByVal Decrypt As Boolean) As String
        Dim EncryptKey As Integer = 23
        Dim Temp As String = ""
        EncryptString = RTrim(LTrim(EncryptString))

        For L% = 1 To Len((EncryptString))
            Select Case Decrypt
                Case True
                    Temp = Temp & Chr(Asc(Mid(EncryptString, L%, 1)) - EncryptKey)
                Case False
                    Temp = Temp & Chr(Asc(Mid(EncryptString, L%, 1)) + EncryptKey)
            End Select
        Next L%
        Return Temp
    End Function

End Module
