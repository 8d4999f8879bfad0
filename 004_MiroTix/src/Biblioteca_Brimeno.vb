' Declares the program's interface to the EasyInner.dll device library and the kernel32 tick
' counter, along with the one-byte status constants those calls are checked against. Most
' functions return a Byte status in the same range as the RET_ constants, and RET_COMANDO_OK is
' zero. The public Ret field is one module-level Byte for the whole program, so separate callers
' that store results in it overwrite each other's value. Many setup and Inserir calls carry no
' device number. The calls that take Inner are the ones that address a single device, such as the
' Enviar, Apagar and biometric request and answer calls.
Option Strict Off
Option Explicit On
''' <summary>
''' As a Module, every declaration here is implicitly Shared, so code anywhere in the project can
''' call it without qualifying it by the module name.
''' </summary>
Module Biblioteca_Brimeno
	'ESTES VALORES DEVERAO SER DE 1 BYTE SOMENTE
	
	Public Ret As Byte
	
	''' <summary>
	''' These status codes fit the Byte range 0 to 255 that the library functions return. The value
	''' 7 is not assigned, so a returned 7 matches none of these names and has to be treated as an
	''' unknown code.
	''' </summary>
	Public Const RET_COMANDO_OK As Byte = 0
	Public Const RET_COMANDO_ERRO As Byte = 1
	Public Const RET_PORTA_NAOABERTA As Byte = 2
	Public Const RET_PORTA_JAABERTA As Byte = 3
	Public Const RET_DLL_INNER2K_NAO_ENCONTRADA As Byte = 4
	Public Const RET_DLL_INNERTCP_NAO_ENCONTRADA As Byte = 5
	Public Const RET_DLL_INNERTCP2_NAO_ENCONTRADA As Byte = 6
	Public Const RET_ERRO_GPF As Byte = 8
	Public Const RET_TIPO_CONEXAO_INVALIDA As Byte = 9
	''' <summary>
	''' This constant is typed as Byte, so it compares directly with the ByRef Origem byte that
	''' ReceberDadosOnLine fills. Its value 18 is outside the 0 to 9 span of the RET_ codes, so it
	''' cannot be confused with one of them.
	''' </summary>
	Public Const ORIGEM_TEMPLATE_CAPTURADO As Byte = 18

	''' <summary>
	''' This call takes no Inner or port number, so the connection type it sets is not tied to any
	''' one device. Its Byte return is a status like the RET_ codes.
	''' </summary>
	Public Declare Function DefinirTipoConexao Lib "EasyInner.dll" (ByVal Tipo As Byte) As Byte

	''' <summary>
	''' Porta is passed as a 32-bit Integer. FecharPortaComunicacao takes no argument and returns no
	''' status, so closing the port cannot report a failure to the caller.
	''' </summary>
	Public Declare Function AbrirPortaComunicacao Lib "EasyInner.dll" (ByVal Porta As Integer) As Byte
	Public Declare Sub FecharPortaComunicacao Lib "EasyInner.dll" ()
	''' <summary>
	''' GetTickCount returns the milliseconds since Windows started as an unsigned 32-bit count,
	''' which wraps to zero after 2^32 ms, about 49.7 days. After a wrap, a later reading can be
	''' smaller than an earlier one. With VB's default overflow checking, a plain UInteger
	''' subtraction of the two would then throw OverflowException.
	''' </summary>
	Public Declare Function GetTickCount Lib "kernel32.dll" () As UInteger
	Public Declare Function DefinirPadraoCartao Lib "EasyInner.dll" (ByVal Padrao As Byte) As Byte

	''' <summary>
	''' Quantidade is ByRef, so the library writes the count into the caller's Integer, while the
	''' Byte return carries the status separately.
	''' </summary>
	Public Declare Function ReceberQuantidadeBilhetes Lib "EasyInner.dll" (ByVal Inner As Integer, ByRef Quantidade As Integer) As Byte

	''' <summary>
	''' Each of these one-argument commands acts on the single device named by Inner and reports
	''' only a Byte status, with no other output.
	''' </summary>
	Public Declare Function AcionarRele1 Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function AcionarRele2 Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function EnviarComandoAcessoNegado Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function ManterRele1Acionado Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function ManterRele2Acionado Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function DesabilitarRele1 Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function DesabilitarRele2 Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function AcionarBipCurto Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function AcionarBipLongo Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function Ping Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function PingOnLine Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function ResetarModoOnLine Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function LigarBackLite Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function DesligarBackLite Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function LigarBipIntermitente Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function DesligarBipIntermitente Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function LiberarCatracaEntrada Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function LiberarCatracaSaida Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function LiberarCatracaEntradaInvertida Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function LiberarCatracaSaidaInvertida Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function LiberarCatracaDoisSentidos Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function DevolverCartao Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function EngolirCartao Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function LevantarParaOnLine Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	''' <summary>
	''' The reader and mode setup calls from here on take no Inner number, so they cannot reach a
	''' device by themselves. EnviarConfiguracoes is the call in this group that takes Inner.
	''' </summary>
	Public Declare Function ConfigurarLeitorProximidadeHIDAbaTrack2 Lib "EasyInner.dll" () As Byte
	Public Declare Function ConfigurarLeitorProximidadeMotorolaAbaTrack2 Lib "EasyInner.dll" () As Byte
	Public Declare Function ConfigurarLeitorProximidadeWiegand Lib "EasyInner.dll" () As Byte
	Public Declare Function ConfigurarLeitorProximidadeSmartCard Lib "EasyInner.dll" () As Byte
	Public Declare Function ConfigurarLeitorProximidadeAcura Lib "EasyInner.dll" () As Byte
	Public Declare Function ConfigurarLeitorProximidadeWiegandFacilityCode Lib "EasyInner.dll" () As Byte
	Public Declare Function ConfigurarLeitorProximidadeSmartCardAcura Lib "EasyInner.dll" () As Byte
	Public Declare Function ConfigurarInnerOffLine Lib "EasyInner.dll" () As Byte
	Public Declare Function ConfigurarInnerOnLine Lib "EasyInner.dll" () As Byte
	Public Declare Function HabilitarTeclado Lib "EasyInner.dll" (ByVal Habilita As Byte, ByVal Ecoar As Byte) As Byte
	''' <summary>
	''' With Option Strict Off, an Integer argument passed to one of these Byte parameters is
	''' narrowed implicitly. A value outside 0 to 255, such as a Tempo of 300, raises
	''' OverflowException before the library is ever called.
	''' </summary>
	Public Declare Function ConfigurarAcionamento1 Lib "EasyInner.dll" (ByVal Funcao As Byte, ByVal Tempo As Byte) As Byte
	Public Declare Function ConfigurarAcionamento2 Lib "EasyInner.dll" (ByVal Funcao As Byte, ByVal Tempo As Byte) As Byte
	Public Declare Function ConfigurarTipoLeitor Lib "EasyInner.dll" (ByVal Tipo As Byte) As Byte
	Public Declare Function ConfigurarLeitor1 Lib "EasyInner.dll" (ByVal Operacao As Byte) As Byte
	Public Declare Function ConfigurarLeitor2 Lib "EasyInner.dll" (ByVal Operacao As Byte) As Byte
	Public Declare Function DefinirCodigoEmpresa Lib "EasyInner.dll" (ByVal Codigo As Integer) As Byte
	Public Declare Function DefinirNivelAcesso Lib "EasyInner.dll" (ByVal Nivel As Byte) As Byte
	Public Declare Function UtilizarSenhaAcesso Lib "EasyInner.dll" (ByVal Utiliza As Byte) As Byte
	Public Declare Function DefinirTipoListaAcesso Lib "EasyInner.dll" (ByVal Tipo As Byte) As Byte
	Public Declare Function DefinirQuantidadeDigitosCartao Lib "EasyInner.dll" (ByVal Quantidade As Byte) As Byte
	Public Declare Function AvisarQuandoMemoriaCheia Lib "EasyInner.dll" (ByVal Avisa As Byte) As Byte
	Public Declare Function DefinirPorcentagemRevista Lib "EasyInner.dll" (ByVal Porcentagem As Byte) As Byte
	Public Declare Function RegistrarAcessoNegado Lib "EasyInner.dll" (ByVal TipoRegistro As Byte) As Byte
	Public Declare Function CartaoMasterLiberaAcesso Lib "EasyInner.dll" (ByVal Libera As Byte) As Byte
	Public Declare Function DefinirLogicaRele Lib "EasyInner.dll" (ByVal Logica As Byte) As Byte
	Public Declare Function DesabilitarBloqueioCatracaMicroSwitch Lib "EasyInner.dll" (ByVal Desabilita As Byte) As Byte
	Public Declare Function DefinirFuncaoDefaultLeitoresProximidade Lib "EasyInner.dll" (ByVal Funcao As Byte) As Byte
	''' <summary>
	''' Master is ByRef, so the Declare marshals it as a writable buffer and copies its contents
	''' back into the caller's string after the call. The ByVal String message parameters further
	''' down are copied in only.
	''' </summary>
	Public Declare Function DefinirNumeroCartaoMaster Lib "EasyInner.dll" (ByRef Master As String) As Byte
	Public Declare Function DefinirFormasPictogramasMillenium Lib "EasyInner.dll" (ByVal Forma As Byte) As Byte
	Public Declare Function DesabilitarBipCatraca Lib "EasyInner.dll" (ByVal Desabilita As Byte) As Byte
	''' <summary>
	''' Sensor, event and time are three independent Bytes, each limited to 0 to 255.
	''' </summary>
	Public Declare Function DefinirEventoSensor Lib "EasyInner.dll" (ByVal Sensor As Byte, ByVal Evento As Byte, ByVal Tempo As Byte) As Byte
	Public Declare Function PermitirCadastroInnerBioVerid Lib "EasyInner.dll" (ByVal Permite As Byte) As Byte
	Public Declare Function ReceberDataHoraDadosOnLine Lib "EasyInner.dll" (ByVal Recebe As Byte) As Byte
	Public Declare Function InserirQuantidadeDigitoVariavel Lib "EasyInner.dll" (ByVal Digito As Byte) As Byte
	Public Declare Function ConfigurarWiegandDoisLeitores Lib "EasyInner.dll" (ByVal Habilita As Byte, ByVal ExibirMensagem As Byte) As Byte
	Public Declare Function DefinirFuncaoDefaultSensorBiometria Lib "EasyInner.dll" (ByVal Funcao As Byte) As Byte
	Public Declare Function ConfigurarComportamentoIndexSearch Lib "EasyInner.dll" (ByVal IndexSearch As Byte) As Byte
	Public Declare Function EnviarConfiguracoes Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function DefinirMensagemApresentacaoEntrada Lib "EasyInner.dll" (ByVal ExibirData As Byte, ByRef Mensagem As String) As Byte
	Public Declare Function DefinirMensagemApresentacaoSaida Lib "EasyInner.dll" (ByVal ExibirData As Byte, ByRef Mensagem As String) As Byte
	Public Declare Function EnviarBufferEventosMudancaAuto Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	''' <summary>
	''' Each time is passed as a separate hour Byte and minute Byte. For example, 13:45 becomes
	''' Hora1 = 13 and Minuto1 = 45. Nothing in this declaration checks that an hour is below 24 or
	''' a minute below 60.
	''' </summary>
	Public Declare Function InserirHorarioMudancaEntrada Lib "EasyInner.dll" (ByVal Hora1 As Byte, ByVal Minuto1 As Byte, ByVal Hora2 As Byte, ByVal Minuto2 As Byte, ByVal Hora3 As Byte, ByVal Minuto3 As Byte) As Byte
	Public Declare Function InserirHorarioMudancaSaida Lib "EasyInner.dll" (ByVal Hora1 As Byte, ByVal Minuto1 As Byte, ByVal Hora2 As Byte, ByVal Minuto2 As Byte, ByVal Hora3 As Byte, ByVal Minuto3 As Byte) As Byte
	Public Declare Function HabilitaMudancaEventoSeta Lib "EasyInner.dll" (ByVal Habilita As Byte) As Byte
	''' <summary>
	''' Ano is a single Byte holding 0 to 255, so any year value above 255 must be reduced by the
	''' caller before the call, or the implicit conversion will overflow.
	''' </summary>
	Public Declare Function EnviarRelogio Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal Dia As Byte, ByVal Mes As Byte, ByVal Ano As Byte, ByVal Hora As Byte, ByVal Minuto As Byte, ByVal Segundo As Byte) As Byte
	''' <summary>
	''' The start and end of the period go straight to the device named by Inner in one call, with
	''' the same one-byte year limit as EnviarRelogio.
	''' </summary>
	Public Declare Function EnviarHorarioVerao Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal DiaInicio As Byte, ByVal MesInicio As Byte, ByVal AnoInicio As Byte, ByVal HoraInicio As Byte, ByVal MinutoInicio As Byte, ByVal DiaFim As Byte, ByVal MesFim As Byte, ByVal AnoFim As Byte, ByVal HoraFim As Byte, ByVal MinutoFim As Byte) As Byte
	''' <summary>
	''' ApagarHorariosAcesso and EnviarHorariosAcesso address a device through Inner, but
	''' InserirHorarioAcesso takes no Inner. The entries it adds can reach a device only through a
	''' call that names one, such as EnviarHorariosAcesso.
	''' </summary>
	Public Declare Function ApagarHorariosAcesso Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function InserirHorarioAcesso Lib "EasyInner.dll" (ByVal Horario As Byte, ByVal DiaSemana As Byte, ByVal FaixaDia As Byte, ByVal Hora As Byte, ByVal Minuto As Byte) As Byte
	Public Declare Function EnviarHorariosAcesso Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function ApagarListaAcesso Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	''' <summary>
	''' Cartao is ByRef String, so the card number goes to the library as a writable copy that is
	''' read back afterwards. This list can reach a device only through EnviarListaAcesso, which
	''' takes Inner.
	''' </summary>
	Public Declare Function InserirUsuarioListaAcesso Lib "EasyInner.dll" (ByRef Cartao As String, ByVal Horario As Byte) As Byte
	Public Declare Function EnviarListaAcesso Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	''' <summary>
	''' These message calls pass Mensagem ByVal. The Declare default character set converts the text
	''' to an ANSI copy on the way in, and nothing the library does to that copy comes back.
	''' </summary>
	Public Declare Function EnviarMensagemPadraoOnLine Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal ExibirData As Byte, ByVal Mensagem As String) As Byte
	Public Declare Function EnviarMensagemTemporariaOnLine Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal ExibirData As Byte, ByVal Mensagem As String, ByVal Tempo As Byte) As Byte
	Public Declare Function DefinirMensagemEntradaOffLine Lib "EasyInner.dll" (ByVal ExibirData As Byte, ByVal Mensagem As String) As Byte
	Public Declare Function DefinirMensagemSaidaOffLine Lib "EasyInner.dll" (ByVal ExibirData As Byte, ByVal Mensagem As String) As Byte
	Public Declare Function DefinirMensagemPadraoOffLine Lib "EasyInner.dll" (ByVal ExibirData As Byte, ByVal Mensagem As String) As Byte
	''' <summary>
	''' Unlike the neighbouring OffLine message setters, this one takes Mensagem ByRef, so the
	''' library can write back into the caller's string.
	''' </summary>
	Public Declare Function DefinirMensagemFuncaoOffLine Lib "EasyInner.dll" (ByRef Mensagem As String, ByVal Funcao As Byte, ByVal Habilitada As Byte) As Byte
	Public Declare Function EnviarMensagensOffLine Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function ApagarMensagensOffLine Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function ApagarHorariosSirene Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	''' <summary>
	''' The hour and minute are followed by one Byte flag per weekday and a final flag shared by the
	''' DomingoFeriado slot, so one entry describes a whole weekly pattern for a single time.
	''' </summary>
	Public Declare Function InserirHorarioSirene Lib "EasyInner.dll" (ByVal Hora As Byte, ByVal Minuto As Byte, ByVal Segunda As Byte, ByVal Terca As Byte, ByVal Quarta As Byte, ByVal Quinta As Byte, ByVal Sexta As Byte, ByVal Sabado As Byte, ByVal DomingoFeriado As Byte) As Byte
	Public Declare Function EnviarHorariosSirene Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	''' <summary>
	''' The type, date and time outputs are ByRef Bytes that the library fills. Cartao is a
	''' StringBuilder the library writes into, and its length is not passed. The caller must
	''' therefore give it enough capacity before the call.
	''' </summary>
	Public Declare Function ColetarBilhete Lib "EasyInner.dll" (ByVal Inner As Integer, ByRef Tipo As Byte, ByRef Dia As Byte, ByRef Mes As Byte, ByRef Ano As Byte, ByRef Hora As Byte, ByRef Minuto As Byte, ByVal Cartao As System.Text.StringBuilder) As Byte
	''' <summary>
	''' This call sends the keyboard and entry settings together with Inner in a single call.
	''' DefinirConfiguracaoTecladoOnLine takes similar values without Inner, so it needs a later
	''' call that names a device.
	''' </summary>
	Public Declare Function EnviarFormasEntradasOnLine Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal QtdeDigitosTeclado As Byte, ByVal EcoTeclado As Byte, ByVal FormaEntrada As Byte, ByVal TempoTeclado As Byte, ByVal PosicaoCursorTeclado As Byte) As Byte
	''' <summary>
	''' The origin, complement, card text and a timestamp with seconds all come back through ByRef
	''' outputs. Cartao follows the same capacity rule as in ColetarBilhete.
	''' </summary>
	Public Declare Function ReceberDadosOnLine Lib "EasyInner.dll" (ByVal Inner As Integer, ByRef Origem As Byte, ByRef Complemento As Byte, ByVal Cartao As System.Text.StringBuilder, ByRef Dia As Byte, ByRef Mes As Byte, ByRef Ano As Byte, ByRef Hora As Byte, ByRef Minuto As Byte, ByRef Segundo As Byte) As Byte
	''' <summary>
	''' The three sensor states come back as separate ByRef Bytes from one call to the device named
	''' by Inner.
	''' </summary>
	Public Declare Function LerSensoresInner Lib "EasyInner.dll" (ByVal Inner As Integer, ByRef StatusSensor1 As Byte, ByRef StatusSensor2 As Byte, ByRef StatusSensor3 As Byte) As Byte
	''' <summary>
	''' Mensagem is ByRef here, so the library can write into the caller's string. The 00 and FF
	''' variants share the same signature and differ only in which entry point they call.
	''' </summary>
	Public Declare Function EnviarMensagemImpressora00 Lib "EasyInner.dll" (ByVal Inner As Integer, ByRef Mensagem As String) As Byte
	Public Declare Function EnviarMensagemImpressoraFF Lib "EasyInner.dll" (ByVal Inner As Integer, ByRef Mensagem As String) As Byte
	Public Declare Function HabilitarMudancaOnLineOffLine Lib "EasyInner.dll" (ByVal Habilita As Byte, ByVal Tempo As Byte) As Byte
	Public Declare Function DefinirEntradasMudancaOffLine Lib "EasyInner.dll" (ByVal Teclado As Byte, ByVal Leitor1 As Byte, ByVal Leitor2 As Byte, ByVal Catraca As Byte) As Byte
	Public Declare Function DefinirEntradasMudancaOffLineComBiometria Lib "EasyInner.dll" (ByVal Teclado As Byte, ByVal Leitor1 As Byte, ByVal Leitor2 As Byte, ByVal Verificacao As Byte, ByVal identificacao As Byte) As Byte
	Public Declare Function DefinirMensagemPadraoMudancaOffLine Lib "EasyInner.dll" (ByVal ExibirData As Byte, ByVal Mensagem As String) As Byte
	Public Declare Function DefinirMensagemPadraoMudancaOnLine Lib "EasyInner.dll" (ByVal ExibirData As Byte, ByVal Mensagem As String) As Byte
	Public Declare Function DefinirEntradasMudancaOnLine Lib "EasyInner.dll" (ByVal Entrada As Byte) As Byte
	Public Declare Function DefinirConfiguracaoTecladoOnLine Lib "EasyInner.dll" (ByVal Digitos As Byte, ByVal EcoDisplay As Byte, ByVal Tempo As Byte, ByVal PosicaoCursor As Byte) As Byte
	Public Declare Function EnviarConfiguracoesMudancaAutomaticaOnLineOffLine Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function DefinirConfiguracoesFuncoes Lib "EasyInner.dll" (ByVal Funcao As Byte, ByVal Catraca As Byte, ByVal Rele1 As Byte, ByVal Rele2 As Byte, ByVal Lista As Byte, ByVal Biometria As Byte) As Byte
	Public Declare Function EnviarConfiguracoesFuncoes Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function SolicitarModeloBio Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	''' <summary>
	''' The biometric operations are split into a request or action call and a later Receber or
	''' Resultado call for the same Inner. The OnLine Byte is passed only on the answering side.
	''' </summary>
	Public Declare Function ReceberModeloBio Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal OnLine As Byte, ByRef Modelo As Integer) As Byte
	Public Declare Function SolicitarVersaoBio Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function ReceberVersaoBio Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal OnLine As Byte, ByRef VersaoAlta As Integer, ByRef VersaoBaixa As Integer) As Byte
	Public Declare Function SolicitarQuantidadeUsuariosBio Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function ReceberQuantidadeUsuariosBio Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal OnLine As Byte, ByRef Quantidade As Integer) As Byte
	''' <summary>
	''' This Sub takes no device and returns nothing, so it cannot report failure. TemProximoUsuario
	''' and TemProximoPacote likewise take no arguments, and they answer with an Integer rather than
	''' a Byte status.
	''' </summary>
	Public Declare Sub InicializarColetaListaUsuariosBio Lib "EasyInner.dll" ()
	Public Declare Function SolicitarListaUsuariosBio Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function ReceberPacoteListaUsuariosBio Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	Public Declare Function ReceberUsuarioLista Lib "EasyInner.dll" (ByVal Inner As Integer, ByRef Usuario As String) As Byte
	Public Declare Function TemProximoUsuario Lib "EasyInner.dll" () As Integer
	Public Declare Function TemProximoPacote Lib "EasyInner.dll" () As Integer
	Public Declare Sub SetarBioLight Lib "EasyInner.dll" (ByVal Light As Integer)
	''' <summary>
	''' Here Usuario goes in ByVal as a one-way copy. The insertion, verification and identification
	''' calls below take it ByRef, where the library can write into the caller's string.
	''' </summary>
	Public Declare Function SolicitarUsuarioCadastradoBio Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal Usuario As String) As Byte
	''' <summary>
	''' The template is written into the caller's 844-byte array.
	''' </summary>
	Public Declare Function ReceberUsuarioCadastradoBio Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal OnLine As Byte, ByVal Template() As Byte) As Byte
	Public Declare Function SolicitarExclusaoUsuario Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal Usuario As String) As Byte
	Public Declare Function UsuarioFoiExcluido Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal OnLine As Byte) As Byte
	Public Declare Function InserirUsuarioLeitorBio Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal Tipo As Byte, ByRef Usuario As String) As Byte
	Public Declare Function ResultadoInsercaoUsuarioLeitorBio Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal OnLine As Byte) As Byte
	Public Declare Function FazerVerificacaoBiometricaBio Lib "EasyInner.dll" (ByVal Inner As Integer, ByRef Usuario As String) As Byte
	Public Declare Function ResultadoVerificacaoBiometrica Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal OnLine As Byte) As Byte
	Public Declare Function FazerIdentificacaoBiometricaBio Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	''' <summary>
	''' Usuario is the only output besides the status, so the identified user comes back by the
	''' library rewriting the caller's ByRef string.
	''' </summary>
	Public Declare Function ResultadoIdentificacaoBiometrica Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal OnLine As Byte, ByRef Usuario As String) As Byte
	Public Declare Function SolicitarTemplateLeitor Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte
	''' <summary>
	''' These template calls pass the array with no length argument, so the library cannot learn its
	''' size. The caller must allocate the array at least as large as what will be written.
	''' </summary>
	Public Declare Function ReceberTemplateLeitor Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal OnLine As Byte, ByVal Template() As Byte) As Byte
	Public Declare Function ReceberTemplateCapturadoInner Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal Template() As Byte) As Byte
	Public Declare Function ConfigurarBio Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal HabilitaIdentificacao As Byte, ByVal HabilitaVerificacao As Byte) As Byte
	Public Declare Function ResultadoConfiguracaoBio Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal OnLine As Byte) As Byte
	''' <summary>
	''' The template to send is passed the same way, without a length. Its outcome is not in this
	''' call's arguments and comes from a separate call that takes the same Inner.
	''' </summary>
	Public Declare Function EnviarUsuarioBio Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal Template() As Byte) As Byte
	Public Declare Function UsuarioFoiEnviado Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal OnLine As Byte) As Byte
	Public Declare Function CompararDigitalLeitor Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal Template() As Byte) As Byte
	Public Declare Function ResultadoComparacaoDigitalLeitor Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal OnLine As Byte) As Byte
	''' <summary>
	''' IncluirUsuarioSemDigitalBio takes no Inner, so the cards added with it can reach a device
	''' only through a call that names one, such as EnviarListaUsuariosSemDigitalBio.
	''' </summary>
	Public Declare Function IncluirUsuarioSemDigitalBio Lib "EasyInner.dll" (ByRef Cartao As String) As Byte
	Public Declare Function EnviarListaUsuariosSemDigitalBio Lib "EasyInner.dll" (ByVal Inner As Integer) As Byte

	''' <summary>
	''' Three of the modem calls return a 32-bit Integer instead of a Byte, so their results are not
	''' confined to the 0 to 255 range of the RET_ constants.
	''' </summary>
	Public Declare Function AbrirPortaComunicacaoModem Lib "EasyInner.dll" (ByVal Porta As Integer) As Byte
	Public Declare Function EnviarStringInicializacaoModem Lib "EasyInner.dll" (ByRef Str_Renamed As String) As Integer
	Public Declare Function LerByteModem Lib "EasyInner.dll" () As Integer
	''' <summary>
	''' Porta, Tom and Inner are passed by value, while the initialization string and the phone
	''' number go ByRef as writable strings that are copied back after the call.
	''' </summary>
	Public Declare Function ConectarModem Lib "EasyInner.dll" (ByVal Porta As Integer, ByRef Str_Renamed As String, ByVal Tom As Integer, ByRef Telefone As String, ByVal Inner As Integer) As Integer

	''' <summary>
	''' These three Subs set an option for the device named by Inner using an Integer flag. They
	''' return no status, so a failure cannot be detected from the call itself.
	''' </summary>
	Public Declare Sub Utilizar215 Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal Utiliza As Integer)
	Public Declare Sub UtilizarCmdCurtoCatraca Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal Utiliza As Integer)
	Public Declare Sub UtilizarRelogioSegundos Lib "EasyInner.dll" (ByVal Inner As Integer, ByVal Utiliza As Integer)

End Module
