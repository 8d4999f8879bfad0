Partial Public Class frm_Inicial
    Inherits System.Windows.Forms.Form

    'Operação dos leitores (ConfigurarLeitor1/2) pelo acionamento 0 a 3: desativado, entrada e saída, entrada, saída
    Private Enum Perifericos
        Leitor_Facial_College = 0
        Leitor_LetoDuo = 1
        DpaiD_AD3 = 2
        DpaiD_AD4 = 3
        'Lógica dos sensores invertida: entrada e saída trocadas
        Web_cam = 0
        Leitor_Facial = 1
        ''' <summary>
        ''' Here setting 2 yields 3 and setting 3 yields 2, while 0 and 1 pass unchanged. For
        ''' example, a device with column 5 not 1 and column 11 set to 2 is configured with 3.
        ''' </summary>
        Wiegand_Clock_Data = 3
        Leitor_Proximidade = 2
    End Enum

    'Origem informada pelo equipamento quando a catraca gira
    Private Const GIRO_ENTRADA As Byte = 10
    ''' <summary>
    ''' During polling, any origin below GIRO_ENTRADA counts as a card read. Origins 10 and 11 are
    ''' acted on only while a turnstile turn is being monitored, and are otherwise ignored.
    ''' </summary>
    Private Const GIRO_SAIDA As Byte = 11

    ''' <summary>
    ''' Sends the offline configuration and messages to each device in NumEquipamentos order and
    ''' logs Off-Line for each, whatever EnviaCfgOffline returns. The port is closed only after the
    ''' last device. Contador is not declared locally, so this loop shares its index with the other
    ''' device loops.
    ''' </summary>
    Private Sub EnviaConfigOffline()
        For Contador = 1 To QtdEquipamentos
            Call EnviaCfgOffline(NumEquipamentos(Contador))
            Call AdicionaListLog(NumEquipamentos(Contador), EquipConfig(NumEquipamentos(Contador), 24), "Off-Line")
        Next
        FecharPortaComunicacao()
    End Sub

    ''' <summary>
    ''' The calls before the last one only fill Ret, each overwriting the previous value, so the
    ''' caller sees only the result of EnviarConfiguracoes.
    ''' </summary>
    Private Function ConfiguraInner(ByVal Numero As Integer, ByVal OnLine As Boolean) As Byte
        ' This must run first, because it sets TipoLeitoroffline and TipoLeitor2offline, which the
        ' ConfigurarLeitor1 and ConfigurarLeitor2 calls below send in both modes.
        VerificaConfig(Numero)
        If OnLine Then
            Ret = ConfigurarInnerOnLine()
            ' Online, the two acionamentos come from the device's columns 11 and 12 and the
            ' keyboard flag from column 14. Offline, they come from default settings 9 and 10 and
            ' from column 20. Columns 15 and 16 are passed in both modes.
            Ret = ConfigurarAcionamento1(Val(EquipConfig(Numero, 11)), Val(EquipConfig(Numero, 15)))
            Ret = ConfigurarAcionamento2(Val(EquipConfig(Numero, 12)), Val(EquipConfig(Numero, 16)))
            Ret = HabilitarTeclado(Val(EquipConfig(Numero, 14)), 1)
        Else
            Ret = ConfigurarInnerOffLine()
            Ret = ConfigurarAcionamento1(Val(EquipConfigPadrao(9)), Val(EquipConfig(Numero, 15)))
            Ret = ConfigurarAcionamento2(Val(EquipConfigPadrao(10)), Val(EquipConfig(Numero, 16)))
            Ret = HabilitarTeclado(Val(EquipConfig(Numero, 20)), 1)
        End If
        Ret = ConfigurarTipoLeitor(Val(EquipConfig(Numero, 17)))
        Ret = ConfigurarLeitor1(TipoLeitoroffline)
        Ret = ConfigurarLeitor2(TipoLeitor2offline)
        ' The card digit count is the program-wide default setting 8, the same one sent with the
        ' online entry forms.
        Ret = DefinirQuantidadeDigitosCartao(Val(EquipConfigPadrao(8)))
        Return EnviarConfiguracoes(Numero)
    End Function

    ''' <summary>
    ''' Builds on the offline ConfiguraInner, adding the entry, exit and default offline messages
    ''' from columns 9, 10 and 29. The configuration result in Ret is overwritten, so only the
    ''' result of EnviarMensagensOffLine is returned.
    ''' </summary>
    Private Function EnviaCfgOffline(ByVal Numero As Integer) As Byte
        Ret = ConfiguraInner(Numero, False)
        Ret = DefinirMensagemEntradaOffLine(1, EquipConfig(Numero, 9))
        Ret = DefinirMensagemSaidaOffLine(1, EquipConfig(Numero, 10))
        Ret = DefinirMensagemPadraoOffLine(1, EquipConfig(Numero, 29))
        Return EnviarMensagensOffLine(Numero)
    End Function

    ''' <summary>
    ''' Advances each device by at most one state per pass and keeps that state in
    ''' typInnersCadastrados(Numero).EstadoAtual. Most states move on through Passa, which sends the
    ''' device back to ESTADO_CONECTAR when Ret is not OK. States that assign EstadoAtual directly
    ''' skip that check. The loop holds the UI thread and stays responsive only through DoEvents.
    ''' </summary>
    Private Sub MaquinaEstadosInners()
        Dim Tempo As Single, Numero As Integer, Bilhete As typeBilhete
        Dim Origem, Complemento, Dia, Mes, Ano, Hora, Minuto, Segundo As Byte
        Dim Cartao As New System.Text.StringBuilder(32)
        ' Index 0 is Nothing so that Timers(Contador) lines up with the 1-based list position.
        ' Only ten timers exist, which is why a card read is acted on only when Contador is at
        ' most 10.
        Dim Timers() As System.Windows.Forms.Timer = {Nothing, TimerEquip1, TimerEquip2, TimerEquip3, TimerEquip4, TimerEquip5, TimerEquip6, TimerEquip7, TimerEquip8, TimerEquip9, TimerEquip10}

        'O loop segue enquanto o botão Off-Line estiver ativo
        Do While Not Parar And cmdParar.Enabled
            ' Lets the form handle clicks, including cmdParar, and lets Windows Forms timers such
            ' as the per-device search timers raise Tick between passes.
            Application.DoEvents()
            Sleep(20)
            ' Dir returns an empty string when the file is absent, so the port is handed over only
            ' while Esperar.txt exists.
            If Dir(Application.StartupPath & "\Esperar.txt") <> "" Then EntregaPorta()

            For Contador = 1 To QtdEquipamentos
                Numero = NumEquipamentos(Contador)
                ' Tempo is read once per device and compared with TempoPing and TempoColeta, which
                ' are stored in the same units.
                Tempo = Retornar_SegundosSys()
                ' Reset here because some states call Passa without assigning Ret, such as
                ' ESTADO_CONECTAR after a good Ping. Without this reset, the previous device's
                ' failure would send this device back to connecting.
                Ret = RET_COMANDO_OK
                Select Case typInnersCadastrados(Numero).EstadoAtual

                    Case enumEstadosInner.ESTADO_CONECTAR
                        ' TempoPing is 0 after EntregaPorta, so the first Ping is immediate. After
                        ' a failed Ping, the device stays in this state until Tempo reaches the
                        ' new TempoPing, 5 later.
                        If Tempo >= typInnersCadastrados(Numero).TempoPing Then
                            typInnersCadastrados(Numero).TempoPing = Tempo + 5
                            If Ping(Numero) = RET_COMANDO_OK Then
                                Call AdicionaListLog(Numero, EquipConfig(Numero, 24), "Conectado")
                                Passa(Numero, enumEstadosInner.ESTADO_ENVIAR_CFG_OFFLINE)
                            End If
                        End If

                    Case enumEstadosInner.ESTADO_ENVIAR_CFG_OFFLINE
                        Ret = EnviaCfgOffline(Numero)
                        Passa(Numero, enumEstadosInner.ESTADO_ENVIAR_CFG_MUDANCA_ONLINE_OFFLINE)

                    Case enumEstadosInner.ESTADO_ENVIAR_CFG_MUDANCA_ONLINE_OFFLINE
                        ' The automatic online/offline switch is turned on only when default
                        ' setting 5 is 2. Column 21 set to S passes 1, the same flag that later
                        ' chooses the turnstile path.
                        Ret = HabilitarMudancaOnLineOffLine(IIf(EquipConfigPadrao(5) = "2", 1, 0), Val(EquipConfigPadrao(6)))
                        Ret = DefinirEntradasMudancaOffLine(Val(EquipConfig(Numero, 20)), TipoLeitoroffline, TipoLeitor2offline, IIf(EquipConfig(Numero, 21) = "S", 1, 0))
                        Ret = DefinirMensagemPadraoMudancaOffLine(1, EquipConfig(Numero, 29))
                        Ret = DefinirMensagemPadraoMudancaOnLine(1, EquipConfig(Numero, 8))
                        ' 1 + column 14 is also the entry value sent in
                        ' ESTADO_CONFIGURAR_ENTRADAS_ONLINE, so both modes agree.
                        Ret = DefinirEntradasMudancaOnLine(1 + Val(EquipConfig(Numero, 14)))
                        Ret = EnviarConfiguracoesMudancaAutomaticaOnLineOffLine(Numero)
                        Passa(Numero, enumEstadosInner.ESTADO_COLETAR_BILHETES)

                    Case enumEstadosInner.ESTADO_COLETAR_BILHETES
                        'Bilhetes guardados pelo equipamento enquanto estava off-line, um por volta
                        If ColetarBilhete(Numero, Bilhete.Tipo, Bilhete.Dia, Bilhete.Mes, Bilhete.Ano, Bilhete.Hora, Bilhete.Minuto, Cartao) = RET_COMANDO_OK Then
                            Bilhete.Cartao = Cartao.ToString
                            ' Ticket type 2 is an exit, and any other type is logged as an entry.
                            BilheteSentido = IIf(Bilhete.Tipo = 2, "Saida", "Entrada")
                            HoraGiro = Format(Bilhete.Hora, "00") & ":" & Format(Bilhete.Minuto, "00")
                            ' The year is stored as two digits, so Ano 24 gives 2024. ApagaOffline
                            ' must run before RegistraGiro, because it searches the card and fills
                            ' DadosFunc and DadosGiro, which RegistraGiro writes out.
                            Call ApagaOffline(Numero, DateSerial(2000 + Bilhete.Ano, Bilhete.Mes, Bilhete.Dia).ToShortDateString, Bilhete.Cartao, BilheteSentido)
                            ' An unknown card, with DadosFunc(2) empty, is logged with the reason
                            ' the search left in Motivo. A known card is logged as OFF-LINE.
                            Call RegistraGiro(Numero, Bilhete.Cartao, If(DadosFunc(2) = "", Trim(Motivo(Numero)), "OFF-LINE"), DateSerial(2000 + Bilhete.Ano, Bilhete.Mes, Bilhete.Dia))
                        Else
                            ' Ret is not assigned from ColetarBilhete, so any other result,
                            ' whether an empty buffer or a failure, moves on to the online
                            ' configuration instead of reconnecting.
                            Passa(Numero, enumEstadosInner.ESTADO_ENVIAR_CFG_ONLINE)
                        End If

                    Case enumEstadosInner.ESTADO_ENVIAR_CFG_ONLINE
                        Ret = ConfiguraInner(Numero, True)
                        Passa(Numero, enumEstadosInner.ESTADO_ENVIAR_DATA_HORA)

                    Case enumEstadosInner.ESTADO_ENVIAR_DATA_HORA
                        ' The year is sent mod 100, for example 2024 as 24, matching the 2000 +
                        ' Ano used when tickets are collected.
                        Ret = EnviarRelogio(Numero, Now.Day, Now.Month, Now.Year Mod 100, Now.Hour, Now.Minute, Now.Second)
                        Passa(Numero, enumEstadosInner.ESTADO_ENVIAR_MSG_PADRAO)

                    Case enumEstadosInner.ESTADO_ENVIAR_MSG_PADRAO
                        Ret = EnviarMensagemPadraoOnLine(Numero, 1, EquipConfig(Numero, 8))
                        Passa(Numero, enumEstadosInner.ESTADO_CONFIGURAR_ENTRADAS_ONLINE)

                    Case enumEstadosInner.ESTADO_CONFIGURAR_ENTRADAS_ONLINE
                        Ret = EnviarFormasEntradasOnLine(Numero, Val(EquipConfigPadrao(8)), 1, 1 + Val(EquipConfig(Numero, 14)), 10, 17)
                        ' Passa runs first and already redirects a failure to ESTADO_CONECTAR. The
                        ' device turns green and is logged On-Line only on success.
                        Passa(Numero, enumEstadosInner.ESTADO_POLLING)
                        If Ret = RET_COMANDO_OK Then
                            Verde(Numero)
                            Call AdicionaListLog(Numero, EquipConfig(Numero, 24), "On-Line")
                        End If

                    Case enumEstadosInner.ESTADO_POLLING
                        Ret = ReceberDadosOnLine(Numero, Origem, Complemento, Cartao, Dia, Mes, Ano, Hora, Minuto, Segundo)
                        ' A successful read with an origin below 10 is a card. For a device past
                        ' the tenth list position, the read is dropped and handled like an empty
                        ' poll, since there is no timer for it.
                        If Ret = RET_COMANDO_OK And Origem < GIRO_ENTRADA And Contador <= 10 Then
                            'Entrega o cartão à pesquisa pelo timer do equipamento
                            LeitorUsado = Origem
                            SentidoCracha = Origem
                            SentidoCodBarras = Origem
                            HoraGiro = Format(Hora, "00") & ":" & Format(Minuto, "00")
                            DataGiro = Today.ToShortDateString
                            ' Origin 2 is an exit, and any other reader origin is an entry.
                            DadosGiro(Numero, 3) = IIf(Origem = 2, "Saida", "Entrada")
                            ' Cleared so that a denial reason left by the previous card is not
                            ' shown for this one.
                            Motivo(Numero) = ""
                            TimerCartao(Contador) = Cartao.ToString
                            TimerRelogio(Contador) = Numero
                            ' Set to False before the timer starts, so ESTADO_AGUARDA_PESQUISA
                            ' waits for this card's search rather than an earlier one that already
                            ' finished.
                            TerminouPesquisa(Numero) = False
                            Call AdicionaListLog(Numero, EquipConfig(Numero, 24), "Cartão " & Cartao.ToString)
                            ' Assigned directly, bypassing Passa. Ret is OK at this point anyway.
                            typInnersCadastrados(Numero).EstadoAtual = enumEstadosInner.ESTADO_AGUARDA_PESQUISA
                            Timers(Contador).Start()
                        ElseIf Ret = 128 Or Ret = RET_COMANDO_OK Then
                            If Tempo >= typInnersCadastrados(Numero).TempoPing Then typInnersCadastrados(Numero).EstadoAtual = enumEstadosInner.ESTADO_ENVIA_PING_ON_LINE
                        Else
                            ' Ret is not OK here, so Passa logs the loss and turns the device red.
                            Passa(Numero, enumEstadosInner.ESTADO_CONECTAR)
                        End If

                    Case enumEstadosInner.ESTADO_ENVIA_PING_ON_LINE
                        ' While online, the device is pinged when Tempo reaches TempoPing, 10
                        ' after the last ping.
                        typInnersCadastrados(Numero).TempoPing = Tempo + 10
                        Ret = PingOnLine(Numero)
                        Passa(Numero, enumEstadosInner.ESTADO_POLLING)

                    Case enumEstadosInner.ESTADO_AGUARDA_PESQUISA
                        ' There is no time limit. The device stays here, and is not polled, until
                        ' TerminouPesquisa(Numero) is True.
                        If TerminouPesquisa(Numero) Then typInnersCadastrados(Numero).EstadoAtual = enumEstadosInner.ESTADO_VALIDAR_DADOS

                    Case enumEstadosInner.ESTADO_VALIDAR_DADOS
                        ' Column 21 set to S chooses the turnstile path, and any other value
                        ' drives a relay.
                        If LiberaAcesso(Numero) Then
                            Passa(Numero, IIf(EquipConfig(Numero, 21) = "S", enumEstadosInner.ESTADO_LIBERA_GIRO_CATRACA, enumEstadosInner.ESTADO_LIBERA_GIRO_CATRACA2))
                        Else
                            Ret = EnviarMensagemTemporariaOnLine(Numero, 0, Motivo(Numero), 3)
                            Call AdicionaListLog(Numero, EquipConfig(Numero, 24), Trim(Motivo(Numero)))
                            ' The card comes from TimerCartao by list position, the slot filled
                            ' when the card was read.
                            Call RegistraGiro(Numero, TimerCartao(Contador), Trim(Motivo(Numero)), Today)
                            Passa(Numero, enumEstadosInner.ESTADO_ENVIAR_BIPCURTO)
                        End If

                    Case enumEstadosInner.ESTADO_ENVIAR_BIPCURTO
                        Ret = AcionarBipCurto(Numero)
                        Passa(Numero, enumEstadosInner.ESTADO_POLLING)

                    Case enumEstadosInner.ESTADO_LIBERA_GIRO_CATRACA
                        ' Both directions are released when the read asked for Ambos or column 19
                        ' is 1. Otherwise, column 5 set to 1 uses the plain release for the read's
                        ' direction, and any other value uses the inverted one.
                        If DadosGiro(Numero, 3) = "Ambos" Or EquipConfig(Numero, 19) = "1" Then
                            Ret = LiberarCatracaDoisSentidos(Numero)
                        ElseIf DadosGiro(Numero, 3) = "Saida" Then
                            If EquipConfig(Numero, 5) = "1" Then Ret = LiberarCatracaSaida(Numero) Else Ret = LiberarCatracaSaidaInvertida(Numero)
                        Else
                            If EquipConfig(Numero, 5) = "1" Then Ret = LiberarCatracaEntrada(Numero) Else Ret = LiberarCatracaEntradaInvertida(Numero)
                        End If
                        Passa(Numero, enumEstadosInner.ESTADO_ENVIAR_MSG_OK)

                    Case enumEstadosInner.ESTADO_LIBERA_GIRO_CATRACA2
                        'Sem catraca: aciona o relé e registra a passagem
                        EquipamentoUsado = Numero
                        ' Column 6 set to 1 pulses relay 1. Otherwise relay 2 is used and
                        ' TimerRele2 is started.
                        If EquipConfig(Numero, 6) = "1" Then
                            Ret = AcionarRele1(Numero)
                        Else
                            Ret = AcionarRele2(Numero)
                            V_Rele2Desativa = Numero
                            TimerRele2.Start()
                        End If
                        ' The passage is recorded here only when the relay command succeeded,
                        ' since this path has no turn to wait for.
                        If Ret = RET_COMANDO_OK Then Call Girou(Numero, TimerCartao(Contador), "Registro - OK!")
                        Passa(Numero, enumEstadosInner.ESTADO_ENVIAR_MSG_OK)

                    Case enumEstadosInner.ESTADO_ENVIAR_MSG_OK
                        Ret = EnviarMensagemTemporariaOnLine(Numero, 0, Trim(DadosGiro(Numero, 1)), 3)
                        ' Gives the turnstile until Tempo advances by 10 more to report a turn.
                        typInnersCadastrados(Numero).TempoColeta = Tempo + 10
                        ' The relay path has already recorded its passage, so only the turnstile
                        ' path goes on to monitoring.
                        Passa(Numero, IIf(EquipConfig(Numero, 21) = "S", enumEstadosInner.ESTADO_MONITORA_GIRO_CATRACA, enumEstadosInner.ESTADO_POLLING))

                    Case enumEstadosInner.ESTADO_MONITORA_GIRO_CATRACA
                        ' Card reads arriving now are not acted on. Only turn events 10 and 11 end
                        ' the wait early.
                        Ret = ReceberDadosOnLine(Numero, Origem, Complemento, Cartao, Dia, Mes, Ano, Hora, Minuto, Segundo)
                        If Ret = RET_COMANDO_OK And (Origem = GIRO_ENTRADA Or Origem = GIRO_SAIDA) Then
                            ' The direction the turnstile actually turned replaces the one taken
                            ' from the reader before Girou records it.
                            DadosGiro(Numero, 3) = IIf(Origem = GIRO_ENTRADA, "Entrada", "Saida")
                            Call Girou(Numero, TimerCartao(Contador), "Girou a catraca!")
                            typInnersCadastrados(Numero).EstadoAtual = enumEstadosInner.ESTADO_POLLING
                        ElseIf Tempo >= typInnersCadastrados(Numero).TempoColeta Then
                            Call AdicionaListLog(Numero, EquipConfig(Numero, 24), "Não girou a catraca")
                            typInnersCadastrados(Numero).EstadoAtual = enumEstadosInner.ESTADO_POLLING
                        End If

                End Select
            Next
        Loop
    End Sub

    ''' <summary>
    ''' Reads the shared Ret left by the state that just ran. Sem comunicação is logged only when
    ''' leaving a state other than ESTADO_CONECTAR, so a device that is already reconnecting is not
    ''' logged again.
    ''' </summary>
    Private Sub Passa(ByVal Numero As Integer, ByVal Proximo As enumEstadosInner)
        'Sem resposta do equipamento: volta a conectar
        If Ret <> RET_COMANDO_OK Then
            If typInnersCadastrados(Numero).EstadoAtual <> enumEstadosInner.ESTADO_CONECTAR Then Call AdicionaListLog(Numero, EquipConfig(Numero, 24), "Sem comunicação")
            Proximo = enumEstadosInner.ESTADO_CONECTAR
            Vermelho(Numero)
        End If
        typInnersCadastrados(Numero).EstadoAtual = Proximo
    End Sub

    ''' <summary>
    ''' RegistraGiro must run before ApagaOffline, which searches the card again and rewrites
    ''' DadosGiro for this device.
    ''' </summary>
    Private Sub Girou(ByVal Numero As Integer, ByVal Cartao As String, ByVal Texto As String)
        Call AdicionaListLog(Numero, EquipConfig(Numero, 24), Texto)
        Call RegistraGiro(Numero, Cartao, Texto, Today)
        'Controle (anti-passback e quantidade de acessos), como nos bilhetes off-line
        BilheteSentido = DadosGiro(Numero, 3)
        Call ApagaOffline(Numero, Today.ToShortDateString, Cartao, BilheteSentido)
    End Sub

    'Passagem ou recusa para o monitoramento e para os relatórios
    Private Sub RegistraGiro(ByVal Numero As Integer, ByVal Cartao As String, ByVal Texto As String, ByVal Data As Date)
        ' Values are in placeholder order: the first insert uses the first eight, and the second
        ' uses all eleven. The card is padded to 16 digits, so 123 becomes 0000000000000123, and
        ' device 7 becomes 0007. The host from DadosFunc(5) is written only for a visitor, where
        ' DadosGiro(Numero, 8) is 1.
        Dim Valores() As Object = {Format(Numero, "0000"), Format(Val(Cartao), "0000000000000000"), DadosGiro(Numero, 2), Trim(DadosGiro(Numero, 1)), Data, HoraGiro, DadosGiro(Numero, 3), Texto, DadosGiro(Numero, 7), DadosGiro(Numero, 8), If(DadosGiro(Numero, 8) = "1", DadosFunc(5), "")}
        Dim Sql As String, oCmd As OleDb.OleDbCommand, k As Integer
        If oDB.State = ConnectionState.Closed Then AbrirBancoFDB()
        For Each Sql In New String() {"Insert Into AUX_MONITORAMENTO (EQUIPAMENTO, CRACHA, CODFUNCIONARIO, NOME, DATA, HORA, ENTRADASAIDA, DESCRICAO) Values (?, ?, ?, ?, ?, ?, ?, ?)", _
                                      "Insert Into EQUIPAMENTO (EQUIPAMENTOUSADO, CRACHA, CODIGOFUNC, NOME, FORMATODATA, HORA, ENTRADASAIDA, GIROUCATRACA, FUNCIONARIO, VISITANTES, VISITADO) Values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"}
            oCmd = New OleDb.OleDbCommand(Sql, oDB)
            ' Counts the question marks as the length lost when they are removed, giving 8 for the
            ' first statement and 11 for the second. OleDb binds ? by position, so the order in
            ' which parameters are added matters, not their names.
            For k = 0 To Len(Sql) - Len(Replace(Sql, "?", "")) - 1
                ' A Nothing value is sent as an empty string.
                oCmd.Parameters.AddWithValue("@p" & k, If(Valores(k), ""))
            Next
            oCmd.ExecuteNonQuery()
        Next
    End Sub

    'O cadastro de biometria (002) pede a porta com Esperar.txt e a devolve com Terminou.txt
    Private Sub EntregaPorta()
        Call Log("Porta liberada para outro programa")
        ' The port is closed before the other program is told it can use it.
        FecharPortaComunicacao()
        ' Deleted so that the next pass of the state machine does not hand the port over again.
        Kill(Application.StartupPath & "\Esperar.txt")
        ' Blocks the state machine, with no time limit, until Terminou.txt appears, checking every
        ' 100 ms.
        Do While Dir(Application.StartupPath & "\Terminou.txt") = ""
            Application.DoEvents()
            Sleep(100)
        Loop
        Kill(Application.StartupPath & "\Terminou.txt")
        ' Reopened with the port named in default setting 2.
        Ret = AbrirPortaComunicacao(EquipConfigPadrao(2))
        For Contador = 1 To QtdEquipamentos
            ' Every device restarts from connecting with TempoPing at 0, so each one is pinged on
            ' the next pass.
            typInnersCadastrados(NumEquipamentos(Contador)).EstadoAtual = enumEstadosInner.ESTADO_CONECTAR
            typInnersCadastrados(NumEquipamentos(Contador)).TempoPing = 0
        Next
    End Sub

End Class
