' Handles badge checks, direction control at the turnstiles, and starting and stopping online
' communication with the equipment for the main form. VerificarCartaoUtilizado looks up a badge
' among employees and visitors and resets its Usado flag in Cad_Crachas when neither holds it.
' InserirBancoReceita writes one visit record to the Receita database on SQLOLEDB. ANTIPASSBACK
' reads the last direction stored in Controle through the shared reader DR. It then either denies
' the pass through Motivo and LiberaAcesso, or writes the direction for this pass into DadosGiro.
' The Online path loads settings, opens the communication port and enters MaquinaEstadosInners,
' while the Offline path sends the offline configuration and ends the process.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Data
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Data.OleDb

Partial Public Class frm_Inicial
    Inherits System.Windows.Forms.Form


#Region "Funcoes"


#Region "ConfiguraçõesEquipamento"


#End Region

    ''' <summary>
    ''' The same connection is opened and closed once per lookup, and the Usado update runs through
    ''' ExecutarComando only after both DataSets are filled.
    ''' </summary>
    Private Sub VerificarCartaoUtilizado(ByVal CodigoCracha As String)

        Dim OleDbCommand As OleDbCommand
        Dim OleDbDataAdapter As OleDbDataAdapter
        Dim OleDbConnection As OleDbConnection
        Dim strConexao As String
        Dim dsFuncionario, dsVisitante As DataSet
        Dim MySQL As String


        strConexao = RetornaStrConexao()

        OleDbConnection = New OleDbConnection(strConexao)

        OleDbConnection.Open()
        'Funcionarios
        dsFuncionario = New DataSet
        OleDbDataAdapter = New OleDbDataAdapter
        With OleDbDataAdapter
            ' Mapping the default source name "Table" makes the filled table carry the name
            ' Cad_Funcionarios, and it is still read as Tables(0) below.
            .TableMappings.Add("Table", "Cad_Funcionarios")
            MySQL = "Select * from Cad_Funcionarios where Cracha  = ?"
            OleDbCommand = New OleDbCommand(MySQL, OleDbConnection)
            OleDbCommand.CommandType = CommandType.Text
            ' OleDb binds "?" placeholders by position, so the parameter name is ignored. A
            ' Nothing badge is sent as an empty string so the parameter always has a value.
            OleDbCommand.Parameters.AddWithValue("@Cracha", If(CodigoCracha, ""))
            .SelectCommand = OleDbCommand
            .Fill(dsFuncionario)
            .Dispose()
        End With
        dsFuncionario.AcceptChanges()
        OleDbConnection.Close()

        OleDbConnection.Open()
        'Visitantes
        dsVisitante = New DataSet
        With OleDbDataAdapter
            .TableMappings.Add("Table", "Cad_Visitantes")
            MySQL = "Select * from Cad_Visitantes where Cracha  = ?"
            OleDbCommand = New OleDbCommand(MySQL, OleDbConnection)
            OleDbCommand.CommandType = CommandType.Text
            OleDbCommand.Parameters.AddWithValue("@Cracha", If(CodigoCracha, ""))
            .SelectCommand = OleDbCommand
            .Fill(dsVisitante)
            .Dispose()
        End With
        dsVisitante.AcceptChanges()
        OleDbConnection.Close()

        ' The reset happens only when the badge is in neither table. For example, a badge found in
        ' one visitor row gives counts 0 and 1, so Usado is left unchanged. `And` evaluates both
        ' counts.
        If dsFuncionario.Tables(0).Rows.Count < 1 And dsVisitante.Tables(0).Rows.Count < 1 Then

            MySQL = ""
            MySQL = MySQL & " UPDATE Cad_Crachas"
            MySQL = MySQL & " SET Usado = 'N'  "
            ' Single quotes are doubled so the badge stays inside the SQL literal. For example,
            ' O'1 becomes 'O''1'.
            MySQL = MySQL & " WHERE CODIGOCRACHA  = '" & Replace(CodigoCracha, "'", "''") & "'  "
            ExecutarComando(MySQL)

        End If

    End Sub
    ''' <summary>
    ''' Inserts one row into Acessos. Text arguments that are Nothing are stored as empty strings,
    ''' and the dates are sent as formatted text rather than date values.
    ''' </summary>
    Private Sub InserirBancoReceita(Nome As String, Rg As String, TipoDoc As String, CPF As String, AServico As String, Visitado As String, Setor As String, Assunto As String, _
                                    DataEntrada As DateTime, HoraEntrada As String, DataSaida As Date, HoraSaida As String)

        Dim DtQuery As String

        Dim bdConnection As New OleDb.OleDbConnection
        Dim restComand As New OleDbCommand
        Dim bd As OleDb.OleDbConnection, comando As OleDb.OleDbCommand

        bd = New OleDbConnection
        comando = bd.CreateCommand

        ' Server, user and password come from three ArqIni entries, and the database name is fixed
        ' as Receita.
        bdConnection.ConnectionString = "Provider=SQLOLEDB;Server=" & ArqIni()(LinhaIni.CaminhoBD) & ";Database=Receita;" & _
                                        "Uid=" & ArqIni()(LinhaIni.Usuario) & ";Pwd=" & ArqIni()(LinhaIni.Senha) & ";"

        bdConnection.Open()

        ' The placeholders are positional, so the order of the AddWithValue calls decides the
        ' columns. The second value, TipoDoc, fills Tipo_Doc, the third, Rg, fills Numero_Doc,
        ' AServico fills Empresa_Origem and Setor fills Departamento.
        DtQuery = "Insert Into Acessos (Nome, Tipo_Doc, Numero_Doc, CPF, Empresa_Origem, Visitado, Departamento, Assunto, Data_Entrada, Hora_Entrada, Data_Saida, Hora_Saida) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"

        restComand = New OleDbCommand(DtQuery, bdConnection)
        restComand.Parameters.AddWithValue("@Nome", If(Nome, ""))
        restComand.Parameters.AddWithValue("@TipoDoc", If(TipoDoc, ""))
        restComand.Parameters.AddWithValue("@Rg", If(Rg, ""))
        restComand.Parameters.AddWithValue("@CPF", If(CPF, ""))
        restComand.Parameters.AddWithValue("@AServico", If(AServico, ""))
        restComand.Parameters.AddWithValue("@Visitado", If(Visitado, ""))
        restComand.Parameters.AddWithValue("@Setor", If(Setor, ""))
        restComand.Parameters.AddWithValue("@Assunto", If(Assunto, ""))
        ' Dates are sent month first, so day 5 of month 3 becomes 03/05 followed by the year.
        restComand.Parameters.AddWithValue("@DataEntrada", Format(DataEntrada, "MM/dd/yyyy"))
        ' CDate parses HoraEntrada with the current culture, and text it cannot parse throws
        ' before the insert runs. A 24-hour result such as 2:30 PM gives "14:30".
        restComand.Parameters.AddWithValue("@HoraEntrada", Format(CDate(HoraEntrada), "HH:mm"))
        restComand.Parameters.AddWithValue("@DataSaida", Format(DataSaida, "MM/dd/yyyy"))
        ' Unlike HoraEntrada, HoraSaida is passed through as given without reformatting.
        restComand.Parameters.AddWithValue("@HoraSaida", If(HoraSaida, ""))
        restComand.ExecuteNonQuery()
        restComand.Dispose()
        bdConnection.Close()

    End Sub

    ''' <summary>
    ''' Tipo picks the identity column. Func matches CodFuncionario with DadosFunc(2) padded to
    ''' eight digits, so "123" becomes '00000123'. Acomp and Colab match a numeric ID taken from
    ''' DadosFunc(10) or DadosFunc(11). GrupoSentido ties the lookup to EquipConfig(Equip, 1).
    ''' </summary>
    Private Sub ANTIPASSBACK(ByVal Equip As String, Optional Tipo As String = "Func")
        If Tipo = "Func" Then
            'Realiza pesquisa para verficar se existe situação de funcionário
            ExecutaPesquisaFireBird("Select Sentido From Controle where CodFuncionario = '" & Format(Val(DadosFunc(2)), "00000000") & "' and GrupoSentido = '" & Replace(CStr(EquipConfig(Equip, 1)), "'", "''") & "'")
        ElseIf Tipo = "Acomp" Then
            ' Format with "0" turns Val into a whole number written without quotes, and text that
            ' is not numeric becomes 0.
            ExecutaPesquisaFireBird("Select Sentido From Controle where ID_ACOMPANHANTE = " & Format(Val(DadosFunc(10)), "0") & " and GrupoSentido = '" & Replace(CStr(EquipConfig(Equip, 1)), "'", "''") & "'")
        ElseIf Tipo = "Colab" Then
            ExecutaPesquisaFireBird("Select Sentido From Controle where ID_COLABORADOR = " & Format(Val(DadosFunc(11)), "0") & " and GrupoSentido = '" & Replace(CStr(EquipConfig(Equip, 1)), "'", "''") & "'")
        End If

        ' A row means a direction is already recorded for this person and group. Only the first
        ' row is read.
        If DR.Read() Then

            'ANTI-PASSBACK TOTAL (GRUPO)
            If LeitorUsado = 2 Then
                'Se não estiver setorizado, só tem uma saida
                If EquipConfig(Equip, 17) = 0 Then
                    'Anti-Passback Rígido
                    If EquipConfig(Equip, 5) = 1 Then
                        'Caso seja saída
                        If DadosGiro(Equip, 3) = "Saida" Then
                            ' When LeitorUsado is 2 and EquipConfig(Equip, 17) is 0, each branch
                            ' denies the pass if the stored direction equals the requested one.
                            ' The inner choice matters only for a request that is neither Entrada
                            ' nor Saida. With EquipConfig(Equip, 5) = 1 such a request becomes
                            ' "Entrada", and otherwise it becomes "Saida".
                            If DR("Sentido") = DadosGiro(Equip, 3) Then
                                ' Motivo and LiberaAcesso are per-equipment results for the
                                ' caller. Exit Sub leaves DadosGiro(Equip, 3) as it was.
                                Motivo(Equip) = "AC. JA CONCEDIDO"
                                LiberaAcesso(Equip) = False
                                Exit Sub
                            Else
                                DadosGiro(Equip, 3) = "Saida"
                            End If
                            'Caso seja entrada
                        Else
                            If DR("Sentido") = DadosGiro(Equip, 3) Then
                                Motivo(Equip) = "AC. JA CONCEDIDO"
                                LiberaAcesso(Equip) = False
                                Exit Sub
                            Else
                                DadosGiro(Equip, 3) = "Entrada"
                            End If
                        End If
                    Else
                        If DadosGiro(Equip, 3) = "Entrada" Then
                            'Caso seja Entrada
                            If DR("Sentido") = DadosGiro(Equip, 3) Then
                                Motivo(Equip) = "AC. JA CONCEDIDO"
                                LiberaAcesso(Equip) = False
                                Exit Sub
                            Else
                                DadosGiro(Equip, 3) = "Entrada"
                            End If
                        Else
                            If DR("Sentido") = DadosGiro(Equip, 3) Then
                                Motivo(Equip) = "AC. JA CONCEDIDO"
                                LiberaAcesso(Equip) = False
                                Exit Sub
                            Else
                                DadosGiro(Equip, 3) = "Saida"
                            End If
                        End If
                    End If
                Else
                    'Anti-Passback Rígido
                    If EquipConfig(Equip, 11) = 2 Then
                        'Caso seja Entrada
                        If DR("Sentido") = "Entrada" Then
                            ' In this branch EquipConfig(Equip, 11) = 2 blocks a second Entrada
                            ' and 3 blocks a second Saida. Any other value blocks nothing, and the
                            ' direction then flips.
                            Motivo(Equip) = "AC. JA CONCEDIDO"
                            LiberaAcesso(Equip) = False
                            Exit Sub
                        End If
                        'Anti-Passback Rígido de Saída
                    ElseIf EquipConfig(Equip, 11) = 3 Then
                        'Caso seja Saída
                        If DR("Sentido") = "Saida" Then
                            Motivo(Equip) = "AC. JA CONCEDIDO"
                            LiberaAcesso(Equip) = False
                            Exit Sub
                        End If
                    End If
                    ' The flip sets this pass opposite to the stored one. Stored "Entrada" gives
                    ' "Saida", and any other stored text gives "Entrada".
                    If DR("Sentido") = "Entrada" Then
                        DadosGiro(Equip, 3) = "Saida"
                    Else
                        DadosGiro(Equip, 3) = "Entrada"
                    End If
                End If
                'Tratamento de Anti-Passback Médio (Dois sensores antipassback) ou Normal (Antipassback com Equipamento Múltiplo)
            Else
                'Caso não seja por iButton, onde não existe identificação do Leitor 1 e 2, e quando utilizar o
                If EquipConfig(Equip, 17) = 0 And LeitorUsado <> 12 Then
                    'Verifica se é o sensor de entrada ou se esse ajuste está desligado
                    If SentidoCracha = 1 Or SentidoCracha = "" Then
                        ' A SentidoCracha of 1 or empty is treated as the entry reader. A stored
                        ' "Entrada" then denies a repeated entry, and otherwise the pass becomes
                        ' an entry.
                        If DR("Sentido") = "Entrada" Then
                            Motivo(Equip) = "AC. JA CONCEDIDO"
                            LiberaAcesso(Equip) = False
                            Exit Sub
                        Else
                            DadosGiro(Equip, 3) = "Entrada"
                        End If
                    Else
                        'verifica se é o sensor de saida
                        If DR("Sentido") = "Saida" Then
                            Motivo(Equip) = "AC. JA CONCEDIDO"
                            LiberaAcesso(Equip) = False
                            Exit Sub
                        Else
                            DadosGiro(Equip, 3) = "Saida"
                        End If
                    End If
                    'Verifica se o Antipassback não e output
                Else
                    ' With LeitorUsado 12 no denial is checked here and only the flip below runs.
                    ' For other readers EquipConfig(Equip, 12) plays the role that column 11 plays
                    ' above.
                    If LeitorUsado <> 12 Then
                        If EquipConfig(Equip, 12) = 2 Then
                            If DR("Sentido") = "Entrada" Then
                                Motivo(Equip) = "AC. JA CONCEDIDO"
                                LiberaAcesso(Equip) = False
                                Exit Sub
                            End If
                        ElseIf EquipConfig(Equip, 12) = 3 Then
                            If DR("Sentido") = "Saida" Then
                                Motivo(Equip) = "AC. JA CONCEDIDO"
                                LiberaAcesso(Equip) = False
                                Exit Sub
                            End If
                        End If
                    End If
                    If DR("Sentido") = "Entrada" Then
                        DadosGiro(Equip, 3) = "Saida"
                    Else
                        DadosGiro(Equip, 3) = "Entrada"
                    End If
                End If
            End If
        Else
            'Esse trecho foi criado para equipamentos que possuem 2 ou 12 leitores, porém o anti-passback não necessariamente está linkado 
            'Estava dando erro resetando o sentido de entrada em equipamentos de setor único, por exemplo, 1 entrada e 1 saida, porém se passar 2 ou mais vezes seguidas pela entrada, havia um reset no sentido
            If LeitorUsado = 2 Or LeitorUsado = 12 Then
                ' Without a Controle row, a direction already set in DadosGiro is kept for readers
                ' 2 and 12. An empty one becomes "Entrada" unless EquipConfig(Equip, 11) is 3.
                If EquipConfig(Equip, 11) <> 3 Then
                    If DadosGiro(Equip, 3) = "" Then
                        DadosGiro(Equip, 3) = "Entrada"
                    End If
                End If
            Else
                ' Any other reader is forced to "Saida" unless EquipConfig(Equip, 11) is 2, in
                ' which case the direction is left as it was.
                If EquipConfig(Equip, 11) <> 2 Then
                    DadosGiro(Equip, 3) = "Saida"
                End If
            End If
        End If

    End Sub


#End Region

#Region "Ações"


#Region "Parar"
    ''' <summary>
    ''' When a password is required for closing, frm_login runs modally, and an AcessoLiberado of 0
    ''' afterwards cancels the stop with nothing changed.
    ''' </summary>
    Private Sub cmdParar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdParar.Click


        If VerificaSolicitacoSenha("fechar") = True Then
            frm_login.ShowDialog()
            If AcessoLiberado = 0 Then
                Exit Sub
            End If
        End If

        Call Log("Clicou no botão Offline")
        cmdParar.Enabled = False
        ' The offline configuration is sent to the equipment before the log lines are written and
        ' before Parar is set.
        EnviaConfigOffline()

        txtLog.Items.Add("'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''")
        txtLog.Items.Add("COMUNICAÇÃO COM OS EQUIPAMENTOS PAUSADA COM SUCESSO!")
        txtLog.Items.Add("EQUIPAMENTOS OFF-LINE!")
        txtLog.Items.Add("'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''|")

        ' Setting Text to the last item's text selects the matching entry in the list.
        txtLog.Text = txtLog.Items(txtLog.Items.Count - 1)

        ' Parar is set before the one-second pause and the End statement, which terminates the
        ' whole process without the normal form closing.
        Parar = True

        Sleep(1000)

        ' The tray icon is hidden explicitly because End skips the usual form shutdown.
        NotifyIcon.Visible = False

        End
    End Sub
#End Region

#Region "Iniciar"

#Region "Botoes"
    ''' <summary>
    ''' Manual start. It stops TimerInicial and hides btnOnlineAuto, then runs the same start
    ''' sequence as FuncaoBotaoOnline.
    ''' </summary>
    Private Sub cmdIniciar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIniciar.Click
        TimerInicial.Stop()

        btnOnlineAuto.Visible = False
        FuncaoBotaoOnline()
    End Sub

    Private Sub FuncaoBotaoOnline()

        Call Log("Clicou no botão Online")

        ' HoraInicial is text built from the short date and the long time in the current culture.
        HoraInicial = Today.ToShortDateString + " " + Date.Now.ToLongTimeString

        txtLog.Items.Clear()
        Parar = False

        ' DATATROCA holds yesterday's date as a string.
        DATATROCA = CStr(DateAdd("d", -1, Today.ToShortDateString))

        'Verifica existencia do Controle.txt
        If Dir(Application.StartupPath & "\Controle.txt") = "" Then
            ' Controle.txt is created only when it is missing, with yesterday's date as its single
            ' line, and an existing file is left untouched. The fixed file number 25 must not
            ' already be open.
            FileOpen(25, Application.StartupPath & "\Controle.txt", OpenMode.Output)
            PrintLine(25, DATATROCA)
            FileClose(25)
        End If


        ' Equipment settings are loaded before IniciaOnline, which reads EquipConfigPadrao to
        ' choose the connection type and port.
        CarregaConfiguracoesEquipamento()


        IniciaOnline()

    End Sub
#End Region

    ''' <summary>
    ''' The buttons switch to the online state before the port is tried, and they stay that way if
    ''' opening fails. Of the Ret values, only the result of AbrirPortaComunicacao is checked.
    ''' </summary>
    Private Sub IniciaOnline()


        cmdIniciar.Enabled = False
        cmdParar.Enabled = True

        Ret = DefinirTipoConexao(EquipConfigPadrao(1))
        Ret = DefinirPadraoCartao(1)

        ' Any port left open is closed first, so the open below starts from a closed state.
        FecharPortaComunicacao()

        Ret = AbrirPortaComunicacao(EquipConfigPadrao(2))

        ' A return of 0 from AbrirPortaComunicacao leads to the reader settings being applied and
        ' MaquinaEstadosInners starting. Any other value ends the routine silently.
        If Ret = 0 Then

            'Define a frase do leitor 2, e o 1 caso seja bio
            Utilizar215(1, 0)
            'Comando teclado
            UtilizarCmdCurtoCatraca(1, 0)

            UtilizarRelogioSegundos(1, 0)

            MaquinaEstadosInners()

        End If


    End Sub

#End Region


#Region "ConfiguraçõesEquipamento"

    ''' <summary>
    ''' Each row of Cad_Config_Catraca overwrites the same slots, so the last row read wins. Slot 4
    ''' is not written here.
    ''' </summary>
    Private Sub CarregaConfiguracoesEquipamentoPadrao()

        Dim dsEquipamento As New DataSet


        ExecutaPesquisaFireBird("Select * from Cad_Config_Catraca")

        While DR.Read

            'Verifica se a FORMA DE COMUNICAÇÃO É POR WIEGAND, SERIAL ou REDE
            EquipConfigPadrao(1) = DR.Item("FormaComunicacao")
            EquipConfigPadrao(2) = DR.Item("PortaComunicacao")
            EquipConfigPadrao(3) = DR.Item("UsaSapewin")
            EquipConfigPadrao(5) = DR.Item("SaidaOffline")
            EquipConfigPadrao(6) = DR.Item("TEMPOSAIDAOFFLINE")

            EquipConfigPadrao(7) = DR.Item("FACILITYCODE")

            ' An empty or null QtdDigitos keeps the previous value in slot 8.
            If DR.Item("QtdDigitos") & "" <> "" Then
                EquipConfigPadrao(8) = DR.Item("QtdDigitos")
            End If

            EquipConfigPadrao(9) = DR.Item("Acionamento1offline")
            EquipConfigPadrao(10) = DR.Item("Acionamento2offline")


            ' Only a lowercase "s" enables the variable quantities, so "S" clears slots 11 to 14.
            ' Concatenating with "" turns a null field into an empty string, which also stores "".
            If DR.Item("QtdVariavel") & "" = "s" Then

                If DR.Item("QtdVariavel1") & "" <> "" Then
                    EquipConfigPadrao(11) = DR.Item("QtdVariavel1")
                Else
                    EquipConfigPadrao(11) = ""
                End If

                If DR.Item("QtdVariavel2") & "" <> "" Then
                    EquipConfigPadrao(12) = DR.Item("QtdVariavel2")
                Else
                    EquipConfigPadrao(12) = ""
                End If

                If DR.Item("QtdVariavel3") & "" <> "" Then
                    EquipConfigPadrao(13) = DR.Item("QtdVariavel3")
                Else
                    EquipConfigPadrao(13) = ""
                End If

                If DR.Item("QtdVariavel4") & "" <> "" Then
                    EquipConfigPadrao(14) = DR.Item("QtdVariavel4")
                Else
                    EquipConfigPadrao(14) = ""
                End If
            Else
                EquipConfigPadrao(11) = ""
                EquipConfigPadrao(12) = ""
                EquipConfigPadrao(13) = ""
                EquipConfigPadrao(14) = ""
            End If
        End While

    End Sub

    Private Sub CarregaConfiguracoesGridEquipamento()

        'Transfere para o grid os equipamentos disponíveis
        ExecutaPesquisaFireBird("Select * from Cad_Equipamento order by NUMEROEQUIPAMENTO")

        QtdEquipamentos = 0
        While DR.Read
            With GridEquipamentos.Rows
                ' Each equipment row is appended in NUMEROEQUIPAMENTO order with the image
                ' talImagem(0). The checkbox is set only when Ativo is exactly "S". Existing grid
                ' rows are not cleared first.
                .Add(talImagem(0), DR("NUMEROEQUIPAMENTO"), DR("Descricao"), IIf(DR("Ativo") = "S", True, False))
            End With
        End While

    End Sub


#End Region

#End Region

End Class
