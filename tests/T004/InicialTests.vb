''' <summary>
''' Tests the online module's main screen: opening with the terminal grid, going online against the
''' terminal files, sending the off-line settings, login on closing, switching a terminal off,
''' handing the port over and getting it back, and the tray icon. It also tests the access decision
''' for single cards. The shared constructor empties the EasyInner folder once per process. Abre
''' builds a new database and a new screen for each test, and Dispose hides it and closes its three
''' connections. Online presses the start button and lets a timer end the loop when a condition
''' holds. Decide calls the screen's private loading and lookup methods directly to get a decision
''' for a single card.
''' </summary>
Public Class InicialTests
    Implements IDisposable
    ' The terminal stand-in's files (cards, stored tickets, log) under the current folder; its read positions live as long as
    ' the process, so the files are only appended to.
    Private Shared ReadOnly Inner As String = Path.Combine(Environment.CurrentDirectory, "EasyInner")

    Shared Sub New()
        ' This runs once per process before the first test, so each run starts with empty terminal
        ' files. Later tests only append to them.
        If Directory.Exists(Inner) Then Directory.Delete(Inner, True)
        Directory.CreateDirectory(Inner)
    End Sub

    ' A fresh database with turnstile 0001, employee 00000001 (card 1001) allowed on it, dismissed employee 00000002
    ' (card 1002), visitor 00000009 (card 5001) and a user ADM; the screen opened.
    Private Form As frm_Inicial

    Private Function Abre() As frm_Inicial
        Banco.Novo()
        Sql("update PARAMETROS set SOLICITALOGIN = '3'")
        Sql("insert into CAD_EQUIPAMENTO (CODIGO, NUMEROEQUIPAMENTO, DESCRICAO, ATIVO, GRUPO, ANTIPASSBACK, TIPOLEITOR, QTDDIGITOS, BIOMETRICO, UTILIZARELE, UTILIZAURNA, LOGICASENSORES, RELEUSADO, RELEUSADO2, MENSAGEM, MENSAGEMENTRADA, MENSAGEMSAIDA, ACIONAMENTO1, ACIONAMENTO2, TIPOEQUIPAMENTO, HABILITATECLADO, TEMPOACIONAMENTO1, TEMPOACIONAMENTO2, DEACORDOCOMCRACHA, LIBERAAMBOSENTIDOS, HABILITATECLADOOFFILINE, CATRACA, EQUIPAMENTOVISITANTE, REFEITORIO, CARTAOMESTRE, CONTROLASOMENTEENT, CAMINHOARQ, MENSAGEMOFF, PLACANOVA) " &
            "values ('0001', '0001', 'Portaria', 'S', '0001', '0', '0', '14', 'N', '1', 'N', '1', '1', '1', 'BEM VINDO', 'ENTRADA', 'SAIDA', '2', '3', 'Catraca', '0', '5', '5', '0', '0', '0', 'Sim', 'S', 'Nao', '', 'N', '', 'OFF-LINE', 'N')")
        Sql("insert into CAD_GRUPOEQUIPAMENTO (CODIGO, DESCRICAO, ANTIPASSBACK) values ('0001', 'Geral', '0')")
        Sql("insert into CAD_FUNCIONARIOS (CODIGO, NOME, CODEMPRESA, CRACHA, RECISAO, STATUS, ATIVAANTIPASSBACK, FOLGA_FERIADOS) values ('00000001', 'ANA', '0001', '0000000000001001', '0', '0', '1', 'N')")
        Sql("insert into CAD_FUNCIONARIOS (CODIGO, NOME, CODEMPRESA, CRACHA, RECISAO, STATUS, ATIVAANTIPASSBACK, FOLGA_FERIADOS) values ('00000002', 'BRUNO', '0001', '0000000000001002', '1', '0', '0', 'N')")
        Sql("insert into CAD_FUNCIONARIOS_EQUIP (COD_FUNCIONARIO, CODEQUIPAMENTO, HORARIO, QTDACESSOS, ESCALAACESSOOUPONTO) values ('00000001', '0001', 'Liv', '', '')")
        Sql("insert into CAD_VISITANTES (CODIGO, NOME, CRACHA, VISITADO) values ('00000009', 'VERA', '0000000000005001', 'ANA')")
        Sql("insert into CAD_SENHAS (CODIGO, LOGIN, SENHA) values ('1', 'ADM', '123')")
        ' The log is removed so each test sees only the commands its own screen sent.
        File.Delete(Path.Combine(Inner, "EasyInner.log"))
        Form = New frm_Inicial
        Form.Show()
        Return Form
    End Function

    ' Closing the screen would end the process (End), so it is hidden; its connections are closed for the next database.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Form is Nothing if the test never called Abre.
        Form?.Hide()
        Funcoes.oDB.Close()
        Funcoes.Conexao.Close()
        Funcoes.NovaConexao.Close()
        FirebirdSql.Data.FirebirdClient.FbConnection.ClearAllPools()
    End Sub

    ''' <summary>
    ''' The arguments are passed as given, so handler calls must supply sender and e themselves.
    ''' </summary>
    Private Shared Function Chama(ByVal f As Object, ByVal metodo As String, ByVal ParamArray args() As Object) As Object
        Return f.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, args)
    End Function

    Private Shared Function LogInner() As String
        Dim p = Path.Combine(Inner, "EasyInner.log")
        ' Before anything is logged the text is empty, so Contains checks stay False until the
        ' first command.
        Return If(File.Exists(p), File.ReadAllText(p), "")
    End Function

    ' Online (button), until `pronto` holds or 20 s pass; then the loop ends as the Off-Line button goes off.
    Private Shared Sub Online(ByVal f As frm_Inicial, ByVal pronto As Func(Of Boolean))
        Dim fim = Now.AddSeconds(20), t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' Both the Stop and the disabling of cmdParar depend on the
                               ' condition. Disabling cmdParar is what ends the online loop.
                               If pronto() OrElse Now > fim Then t.Stop() : f.cmdParar.Enabled = False
                           End Sub
        t.Start()
        ' The click returns only after the loop has ended, so the test goes on with the passes
        ' already recorded.
        f.cmdIniciar.PerformClick()
    End Sub

    ' The decision for a card read on terminal 1, reader `leitor`, at `hora`: "LIBERADO <direction>" or the message shown.
    Private Shared Function Decide(ByVal f As frm_Inicial, ByVal cartao As String, Optional ByVal leitor As String = "1", Optional ByVal hora As String = "12:00") As String
        ' Settings are reloaded first, so rows the test changed after Abre apply to this decision.
        Chama(f, "CarregaConfiguracoesEquipamento")
        Funcoes.LeitorUsado = leitor : Funcoes.SentidoCracha = leitor : Funcoes.HoraGiro = hora
        ' Reader "2" starts as Saida and any other reader as Entrada. The result reports
        ' DadosGiro(1, 3) after the lookup, so the lookup may change the direction.
        Funcoes.DadosGiro(1, 3) = If(leitor = "2", "Saida", "Entrada")
        ' Motivo is cleared so a message left by an earlier decision cannot be returned for this
        ' one.
        Funcoes.Motivo(1) = ""
        Chama(f, "PesquisaDadosFunc", cartao, "1")
        Return If(Funcoes.LiberaAcesso(1), "LIBERADO " & Funcoes.DadosGiro(1, 3), Funcoes.Motivo(1))
    End Function

    <Fact>
    Public Sub AbreComOsTerminaisNaGrade()
        Dim f = Abre()
        Assert.Equal(1, f.GridEquipamentos.RowCount)
        Assert.Equal({"0001", "Portaria", True}, {f.GridEquipamentos.Rows(0).Cells(1).Value, f.GridEquipamentos.Rows(0).Cells(2).Value, f.GridEquipamentos.Rows(0).Cells(3).Value})
        ' A settings row without a digit count keeps the count read before.
        Sql("update CAD_CONFIG_CATRACA set QTDDIGITOS = null, FORMACOMUNICACAO = '3'")
        Chama(f, "CarregaConfiguracoesEquipamentoPadrao")
        Assert.Equal({"3", "06"}, {Funcoes.EquipConfigPadrao(1), Funcoes.EquipConfigPadrao(8)})
    End Sub

    <Fact>
    Public Sub OnlineColetaBilhetesLiberaOCadastradoRecusaDesconhecidoEDemitidoERegistraAsPassagens()
        Dim f = Abre()
        ' Two stored tickets from yesterday, for card 1001 and for the unknown card 8888, are read
        ' before the card reads.
        File.AppendAllText(Path.Combine(Inner, "bilhetes.txt"), "1 2 1001 " & Today.AddDays(-1).ToString("dd/MM/yy") & " 08:00" & vbLf & "1 1 8888 " & Today.AddDays(-1).ToString("dd/MM/yy") & " 08:20" & vbLf)
        ' Reads for ANA (1001), an unknown card (9999), the dismissed BRUNO (1002) and the visitor
        ' VERA (5001, with a further field 2).
        File.AppendAllText(Path.Combine(Inner, "cartoes.txt"), "1 1001" & vbLf & "1 9999" & vbLf & "1 1002" & vbLf & "1 5001 2" & vbLf)
        ' Six monitoring rows are expected: the two tickets and the four reads.
        Online(f, Function() Sql("select count(*) from AUX_MONITORAMENTO").Rows(0)(0) >= 6)
        Dim log = LogInner()
        Assert.Contains("1 EnviarRelogio ", log)
        Assert.Contains("1 LiberarCatracaEntrada" & vbLf & "1 EnviarMensagemTemporariaOnLine 0 3 ANA", log)
        Assert.Contains("1 EnviarMensagemTemporariaOnLine 0 3  NAO CADASTRADO " & vbLf & "1 AcionarBipCurto", log)
        Assert.Contains("1 EnviarMensagemTemporariaOnLine 0 3 BLOQUEADO" & vbLf & "1 AcionarBipCurto", log)
        Dim m = Sql("select NOME, ENTRADASAIDA, DESCRICAO, EQUIPAMENTO from AUX_MONITORAMENTO order by AUTONUME").Rows
        ' The rows follow AUTONUME. The two tickets come first, then the reads in the order of
        ' cartoes.txt.
        Assert.Equal({"ANA", "Saida", "OFF-LINE", "0001"}, m(0).ItemArray)
        ' An unknown card's ticket takes no one's name.
        Assert.Equal({"", "Entrada", "NAO CADASTRADO", "0001"}, m(1).ItemArray)
        Assert.Equal({"ANA", "Entrada", "Girou a catraca!", "0001"}, m(2).ItemArray)
        Assert.Equal({"", "Entrada", "NAO CADASTRADO", "0001"}, m(3).ItemArray)
        Assert.Equal({"BRUNO", "Entrada", "BLOQUEADO", "0001"}, m(4).ItemArray)
        Assert.Equal({"VERA", "Entrada", "Girou a catraca!", "0001"}, m(5).ItemArray)
        ' The online pass is dated today, although the ticket for the same card was from
        ' yesterday.
        Assert.Equal(Today, Sql("select FORMATODATA from EQUIPAMENTO where CRACHA = '0000000000001001' and GIROUCATRACA = 'Girou a catraca!'").Rows(0)(0))
        ' A visitor's passage keeps the person visited, for 001's visitor monitoring report.
        Assert.Equal({"VERA", "ANA"}, Sql("select NOME, VISITADO from EQUIPAMENTO where VISITANTES = '1'").Rows(0).ItemArray)
        ' ANA has two counted accesses and VERA one. The unknown and dismissed cards leave no
        ' CONTROLE row.
        Assert.Equal({"00000001|2|Entrada", "00000009|1|Entrada"}, Sql("select CODFUNCIONARIO, QTD_ACESSO, SENTIDO from CONTROLE order by 1").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray())
    End Sub

    <Fact>
    Public Sub OffLineDevolveAConfiguracaoEAsMensagensOffLine()
        Dim f = Abre()
        ' The test waits until going online has sent the entry forms, then sends the off-line
        ' setup directly.
        Online(f, Function() LogInner().Contains("EnviarFormasEntradasOnLine"))
        Chama(f, "EnviaConfigOffline")
        ' The log ends with a line feed, so the last element is empty and the last two commands
        ' are at Length - 3 and Length - 2.
        Dim log = LogInner().Split(vbLf)
        Assert.StartsWith("1 EnviarConfiguracoes: ConfigurarInnerOffLine;", log(log.Length - 3))
        ' The entry, exit and default off-line messages are the terminal row's MENSAGEMENTRADA,
        ' MENSAGEMSAIDA and MENSAGEMOFF.
        Assert.Equal("1 EnviarMensagensOffLine: DefinirMensagemEntradaOffLine 1 ENTRADA; DefinirMensagemSaidaOffLine 1 SAIDA; DefinirMensagemPadraoOffLine 1 OFF-LINE;", log(log.Length - 2))
    End Sub

    <Fact>
    Public Sub ComSenhaSoParaFecharOOffLinePedeLoginECancelarMantemOnline()
        Dim f = Abre()
        Sql("update PARAMETROS set SOLICITALOGIN = '1'")
        Dim versao = ""
        Ao("frm_login", Sub(d)
                            versao = CType(d, frm_login).txtversao.Text
                            ' Button2 cancels the login.
                            CType(d, frm_login).Button2.PerformClick()
                        End Sub)
        ' The screen is not online here, so the stop button is enabled by hand before it is
        ' clicked.
        f.cmdParar.Enabled = True
        f.cmdParar.PerformClick()
        ' The login was prepared (version shown), not hidden at once.
        Assert.StartsWith("Modulo Online v.: " & GetType(frm_Inicial).Assembly.GetName().Version.ToString(), versao)
        ' Cancelling the login leaves the stop button enabled.
        Assert.True(f.cmdParar.Enabled)
    End Sub

    <Fact>
    Public Sub DesativaOTerminalComSenha()
        Dim f = Abre()
        Ao("frm_SenhaAtivo", Sub(d)
                                 Dim s = CType(d, frm_SenhaAtivo)
                                 s.txtlogin.Text = "ADM" : s.txtsenha.Text = "123"
                                 s.Button1.PerformClick()
                             End Sub)
        ' Column 3 of row 0 is the terminal's active flag. Clicking it asks for the password of
        ' ADM, the user that Abre inserts.
        Chama(f, "GridEquipamentos_CellContentClick", f.GridEquipamentos, New DataGridViewCellEventArgs(3, 0))
        ' The new active state is saved in CAD_EQUIPAMENTO and shown in the grid.
        Assert.Equal("N", Sql("select ATIVO from CAD_EQUIPAMENTO where NUMEROEQUIPAMENTO = '0001'").Rows(0)(0))
        Assert.Equal(False, f.GridEquipamentos.Rows(0).Cells(3).Value)
    End Sub

    <Fact>
    Public Sub EntregaAPortaAoCadastroDeBiometriaEReconecta()
        Dim f = Abre()
        Dim esperar = Path.Combine(Application.StartupPath, "Esperar.txt"), terminou = Path.Combine(Application.StartupPath, "Terminou.txt")
        Dim passo = 0
        Online(f, Function()
                      ' n counts how many times the entry forms have been sent, which is one per
                      ' connection to the terminal.
                      Dim n = LogInner().Split({"EnviarFormasEntradasOnLine"}, StringSplitOptions.None).Length - 1
                      ' After the first connection, Esperar.txt asks for the port.
                      If passo = 0 And n = 1 Then File.WriteAllText(esperar, "") : passo = 1
                      ' Once the module has removed Esperar.txt, Terminou.txt hands the port back.
                      If passo = 1 AndAlso Not File.Exists(esperar) Then File.WriteAllText(terminou, "") : passo = 2
                      ' A second send of the entry forms shows the module connected again after
                      ' the hand-back.
                      Return passo = 2 And n = 2
                  End Function)
        ' The module removes Terminou.txt when it takes the port back.
        Assert.False(File.Exists(terminou))
        Assert.Equal(2, passo)
    End Sub

    <Fact>
    Public Sub NaBandejaVoltaComDuploClique()
        Dim f = Abre()
        f.Hide()
        ' A double-click on the tray icon shows the hidden screen in the Normal state.
        Chama(f, "NotifyIcon_MouseDoubleClick", f.NotifyIcon, New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
        Assert.True(f.Visible)
        Assert.Equal(FormWindowState.Normal, f.WindowState)
    End Sub

    <Fact>
    Public Sub SemOTerminalNoCadastroOEquipamentoEstaBloqueado()
        Dim f = Abre()
        ' With no CAD_FUNCIONARIOS_EQUIP row linking ANA to terminal 0001, her card is refused
        ' with "EQUIP. BLOQUEADO".
        Sql("delete from CAD_FUNCIONARIOS_EQUIP")
        Assert.Equal("EQUIP. BLOQUEADO", Decide(f, "1001"))
    End Sub

    <Fact>
    Public Sub EscalaDeAcessoLiberaSoDentroDoHorario()
        Dim f = Abre()
        Sql("update CAD_FUNCIONARIOS_EQUIP set HORARIO = 'Con', ESCALAACESSOOUPONTO = '0007'")
        ' An access window from 11:00 to 13:00 on every day: 12:00 falls inside it and 14:00
        ' outside.
        Sql("insert into CAD_ESCALADEACESSO_HOR (CODESCALAACESSO, CODEMPRESA, HORA_INI, HORA_FIM, DOM, SEG, TER, QUA, QUI, SEX, SAB) values ('0007', '0001', '11:00', '13:00', 'S', 'S', 'S', 'S', 'S', 'S', 'S')")
        Assert.Equal("LIBERADO Entrada", Decide(f, "1001", hora:="12:00"))
        Assert.Equal(" FORA DO HORARIO  ", Decide(f, "1001", hora:="14:00"))
    End Sub

    <Fact>
    Public Sub EscalaDePontoLiberaNaToleranciaDaEntrada()
        Dim f = Abre()
        Sql("update CAD_EQUIPAMENTO set EQUIPAMENTOVISITANTE = 'N'")
        Sql("update CAD_FUNCIONARIOS set ESCALA = '0003', FOLGA_FERIADOS = 'S' where CODIGO = '00000001'")
        Sql("update CAD_FUNCIONARIOS_EQUIP set HORARIO = 'Con', ESCALAACESSOOUPONTO = 'Pont'")
        ' Schedule 0005 every day, with ten-minute tolerances around each time.
        Sql("insert into CAD_ESCALAS (CODIGO, CODEMPRESA, TIPO, SEM_DOM, SEM_SEG, SEM_TER, SEM_QUA, SEM_QUI, SEM_SEX, SEM_SAB, TOLERANCIAENTRADAANTES, TOLERANCIAENTRADADEPOIS, TOLERANCIASAIDAANTES, TOLERANCIASAIDADEPOIS, TOLERANCIAINTERVALOANTES, TOLERANCIAINTERVALODEPOIS) " &
            "values ('0003', '0001', '1', '0005', '0005', '0005', '0005', '0005', '0005', '0005', '00:10', '00:10', '00:10', '00:10', '00:10', '00:10')")
        Sql("insert into CAD_HORARIOS (CODIGO, CODEMPRESA, ""1PERIODOINI"", ""1PERIODOFIM"", ""2PERIODOINI"", ""2PERIODOFIM"", QUEBRA) values ('0005', '0001', '08:00', '12:00', '13:00', '17:00', '')")
        ' 08:05 is within ten minutes of the 08:00 start. 10:00 lies inside the first period but
        ' far from every schedule time, and it is refused. A pass is therefore judged by the
        ' tolerance around the times, not by being inside a period.
        Assert.Equal("LIBERADO Entrada", Decide(f, "1001", hora:="08:05"))
        Assert.Equal(" FORA DO HORARIO  ", Decide(f, "1001", hora:="10:00"))
        ' A one-period schedule: a pass outside its window is refused, its empty second period compared with nothing.
        Sql("update CAD_HORARIOS set ""1PERIODOFIM"" = '17:00', ""2PERIODOINI"" = '', ""2PERIODOFIM"" = ''")
        ' Under 08:00 to 17:00, 12:00 is more than ten minutes from both times, so it is refused.
        Assert.Equal(" FORA DO HORARIO  ", Decide(f, "1001", hora:="12:00"))
    End Sub

    ' A rotating schedule whose slots hold no days gives the day no schedule: the card is refused, the screen goes on.
    <Fact>
    Public Sub EscalaDeRevezamentoSemDiasRecusa()
        Dim f = Abre()
        Sql("update CAD_FUNCIONARIOS set ESCALA = '0003', FOLGA_FERIADOS = 'S' where CODIGO = '00000001'")
        Sql("update CAD_FUNCIONARIOS_EQUIP set HORARIO = 'Con', ESCALAACESSOOUPONTO = 'Pont'")
        ' Thirty slot pairs, REV_DIAS1 and REV_HORARIO1 up to 30, each filled with empty strings.
        ' Only the start date, today, is set.
        Dim slots = Enumerable.Range(1, 30).Select(Function(i) "REV_DIAS" & i & ", REV_HORARIO" & i)
        Sql("insert into CAD_ESCALAS (CODIGO, CODEMPRESA, TIPO, REV_INICIO, " & String.Join(", ", slots) & ") values ('0003', '0001', '2', @p0" & String.Concat(Enumerable.Repeat(", '', ''", 30)) & ")", Today.ToString("dd/MM/yyyy"))
        ' Only a refusal is checked, so any message other than a pass is accepted.
        Assert.NotEqual("LIBERADO Entrada", Decide(f, "1001"))
    End Sub

    ' A terminal row with neither schedule nor access limit (both left null) means free access.
    <Fact>
    Public Sub TerminalSemHorarioNemLimiteLibera()
        Dim f = Abre()
        ' Both columns null, with no other row limiting ANA's access.
        Sql("update CAD_FUNCIONARIOS_EQUIP set HORARIO = null, QTDACESSOS = null")
        Assert.Equal("LIBERADO Entrada", Decide(f, "1001"))
    End Sub

    <Fact>
    Public Sub AcessoOcasionalDoDiaLiberaOuBloqueia()
        Dim f = Abre()
        Sql("delete from CAD_FUNCIONARIOS_EQUIP")
        ' An occasional access for today, from 08:00 to 18:00 on terminal 0001. It lets ANA pass
        ' at 12:00 without any terminal link.
        Sql("insert into LIB_OCASIONAL (CODFUNC, DATA, HORARIO, EQUIPAMENTO_OCA, HORARIO_INI, HORARIO_FIM, QTD_ACESSOS) values ('00000001', @p0, 'Lib', '0001', '08:00', '18:00', 'Liv')", Today.ToString("dd/MM/yyyy"))
        Assert.Equal("LIBERADO Entrada", Decide(f, "1001"))
        Sql("update LIB_OCASIONAL set HORARIO = 'Blo'")
        ' Setting HORARIO to 'Blo' turns the same row into a refusal, with the message padded by
        ' spaces.
        Assert.Equal("    BLOQUEADO   ", Decide(f, "1001"))
    End Sub

    <Fact>
    Public Sub AntiPassbackRecusaQuemJaEntrou()
        Dim f = Abre()
        Sql("update CAD_GRUPOEQUIPAMENTO set ANTIPASSBACK = '1'")
        ' With anti-passback on for group 0001, today's Entrada in CONTROLE refuses a second entry
        ' with "AC. JA CONCEDIDO".
        Sql("insert into CONTROLE (CODFUNCIONARIO, DATA, QTD_ACESSO, EQUIPAMENTO, SENTIDO, GRUPOSENTIDO) values ('00000001', @p0, '1', '0001', 'Entrada', '0001')", Today)
        Assert.Equal("AC. JA CONCEDIDO", Decide(f, "1001"))
        ' Out last time: the entry reader lets in and records an entry.
        Sql("update CONTROLE set SENTIDO = 'Saida'")
        Assert.Equal("LIBERADO Entrada", Decide(f, "1001"))
    End Sub

    <Fact>
    Public Sub VisitanteEntraPeloLeitor2ESaiDepoisDeEntrar()
        Dim f = Abre()
        ' VERA has no CONTROLE row yet, so reader 2 lets her in as Entrada even though Decide
        ' presets Saida for that reader.
        Assert.Equal("LIBERADO Entrada", Decide(f, "5001", "2"))
        Sql("insert into CONTROLE (CODFUNCIONARIO, DATA, QTD_ACESSO, EQUIPAMENTO, SENTIDO, GRUPOSENTIDO) values ('00000009', @p0, '1', '0001', 'Entrada', '0001')", Today)
        ' After an Entrada is recorded today, the same reader gives Saida.
        Assert.Equal("LIBERADO Saida", Decide(f, "5001", "2"))
    End Sub
End Class
