' Loads and shows the equipment monitor. Load hides the form and either runs FormLoad at once or,
' when Aguardar.ini exists, arms TimerAguardar with a delay read from that file. FormLoad reads
' paths from fixed lines of the settings ini, opens the Firebird database and reads PARAMETROS to
' decide on login and auto-start. It then builds the grid and paints every row red.
' CarregaConfiguracoesEquipamento fills EquipConfig, which is indexed by equipment number and a
' setting slot from 1 to 30, along with typInnersCadastrados and NumEquipamentos. The methods
' share the reader DR, file handle 1 and the talImagem pair, where index 0 is red and index 1 is
' green.
Partial Public Class frm_Inicial
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads only equipment whose ativo is 'S' and resets QtdEquipamentos, so calling it again
    ''' rebuilds the list from scratch.
    ''' </summary>
    Private Sub CarregaConfiguracoesEquipamento()
        ExecutaPesquisaFireBird("Select * from Cad_Equipamento where ativo = 'S' order by NUMEROEQUIPAMENTO")
        QtdEquipamentos = 0
        Do While DR.Read
            ' Clears the reconnection flag for each active equipment before its settings are
            ' reloaded.
            Reconectou(Val(DR.Item("NUMEROEQUIPAMENTO"))) = False
            QtdEquipamentos = QtdEquipamentos + 1
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 1) = DR.Item("GRUPO")
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 2) = DR.Item("UTILIZARELE")
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 3) = DR.Item("UTILIZAURNA")
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 4) = DR.Item("Descricao")
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 5) = DR.Item("LogicaSensores")
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 6) = DR.Item("RELEUSADO")
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 7) = DR.Item("RELEUSADO2")
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 8) = DR.Item("Mensagem")
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 9) = DR.Item("MENSAGEMENTRADA")
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 10) = DR.Item("MENSAGEMSAIDA")
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 11) = DR.Item("Acionamento1")
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 12) = DR.Item("Acionamento2")
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 13) = DR.Item("TIPOEQUIPAMENTO")
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 14) = DR.Item("HabilitaTeclado")
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 15) = DR.Item("tempoacionamento1")
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 16) = DR.Item("tempoacionamento2")
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 17) = DR.Item("TipoLeitor")
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 18) = DR.Item("DEACORDOCOMCRACHA")
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 19) = DR.Item("LIBERAAMBOSENTIDOS")
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 20) = DR.Item("HabilitaTecladooffiline")

            ' With rows sorted by number, each ReDim Preserve raises the upper bound to the
            ' current number and keeps the entries filled earlier; numbers that are skipped leave
            ' default entries.
            ReDim Preserve typInnersCadastrados(DR.Item("NUMEROEQUIPAMENTO"))
            ' Every loaded equipment starts in the connect state.
            typInnersCadastrados(Val(DR.Item("NUMEROEQUIPAMENTO"))).EstadoAtual = enumEstadosInner.ESTADO_CONECTAR
            typInnersCadastrados(Val(DR.Item("NUMEROEQUIPAMENTO"))).Numero = DR.Item("NUMEROEQUIPAMENTO")

            ' NumEquipamentos is a 1-based list of active numbers, filled in positions 1 to
            ' QtdEquipamentos, and it maps a position to a key of EquipConfig.
            NumEquipamentos(QtdEquipamentos) = Val(DR.Item("NUMEROEQUIPAMENTO"))
            ' Slot 21 holds "S" only when Catraca is exactly "Sim"; any other value gives "N".
            If DR.Item("Catraca") = "Sim" Then EquipConfig(NumEquipamentos(QtdEquipamentos), 21) = "S" Else EquipConfig(NumEquipamentos(QtdEquipamentos), 21) = "N"
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 22) = DR.Item("EQUIPAMENTOVISITANTE")

            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 23) = DR.Item("Refeitorio")
            ' Pads with 30 spaces and keeps the first 15 characters, giving a fixed width. For
            ' example "Catraca 1" (9 chars) gets 6 trailing spaces, and a 20-char description is
            ' cut to 15.
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 24) = (Strings.Left(DR.Item("Descricao") & "                              ", 15))
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 25) = DR.Item("CAMINHOARQ") & ""
            ' Appending "" turns a DBNull into "", so a null or empty column takes the default
            ' given here. This applies to slots 26 to 30.
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 26) = CStr(IIf(DR.Item("Biometrico") & "" = "", "N", DR.Item("Biometrico")))
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 27) = CStr(IIf(DR.Item("CartaoMestre") & "" = "", "0", DR.Item("CartaoMestre")))
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 28) = CStr(IIf(DR.Item("ControlaSomenteEnt") & "" = "", "N", DR.Item("ControlaSomenteEnt")))
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 29) = CStr(IIf(DR.Item("MensagemOff") & "" = "", "    OFF-LINE    ", DR.Item("MensagemOff")))
            EquipConfig(Val(DR.Item("NUMEROEQUIPAMENTO")), 30) = CStr(IIf(DR.Item("PlacaNova") & "" = "", "N", DR.Item("PlacaNova")))

        Loop
    End Sub

    Private Sub frm_Inicial_Activated(sender As System.Object, e As System.EventArgs) Handles Me.Activated

    End Sub
    ''' <summary>
    ''' Closing while monitoring runs (cmdParar enabled) may need a password; a denied login cancels
    ''' the close.
    ''' </summary>
    Private Sub frm_Inicial_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If cmdParar.Enabled = True Then
            If VerificaSolicitacoSenha("fechar") = True Then
                frm_login.ShowDialog()
                If AcessoLiberado = "0" Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        End If
        ' Hides the tray icon before End ends the process, so the icon does not stay in the tray.
        NotifyIcon.Visible = False
        ' Sends the offline configuration only when monitoring was not stopped.
        If Parar = False Then EnviaConfigOffline()
        End
    End Sub
    Private Sub frm_Inicial_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Keeps the form hidden while startup runs.
        Me.Visible = False
        Dim sTimer As String
        ' Dir returns "" when the file is missing. In that case startup runs now instead of after
        ' the timer.
        If Dir(Application.StartupPath & "\Aguardar.ini") = "" Then
            FormLoad()
        Else

            FileOpen(1, Application.StartupPath & "\Aguardar.ini", OpenMode.Input)
            If Not EOF(1) Then
                sTimer = LineInput(1)
            Else
                sTimer = ""
            End If
            ' An empty or non-numeric first line falls back to a 10000 ms delay.
            If IsNumeric(sTimer) Then
                TimerAguardar.Interval = sTimer
            Else
                TimerAguardar.Interval = 10000
            End If
            TimerAguardar.Start()

        End If
    End Sub
    Private Sub FormLoad()
        Dim Texto As String, Num As Integer, SolicitaLogin As String, ConectaAuto As String
        ' Shows the database setup dialog first when the settings file is missing, so the file can
        ' be read below.
        If Dir(Application.StartupPath & "\WelbeRa.ini") = "" Then configBd.ShowDialog()

        Caminhodafoto()
        SolicitaLogin = ""
        ConectaAuto = ""
        ' Index 0 is the red (offline) image and index 1 the green one; Pinta, Vermelho and Verde
        ' rely on this order.
        talImagem(0) = New Bitmap(My.Resources.red)
        talImagem(1) = New Bitmap(My.Resources.green)
        ' Starts in the stopped state. FormClosing checks cmdParar to tell whether monitoring is
        ' running.
        cmdIniciar.Enabled = True
        cmdParar.Enabled = False
        AbrirBancoFDB()
        Num = 1
        ' Handle 1 is shared with Caminhodafoto and the Load handler, so it is closed before
        ' reopening.
        FileClose(1)
        FileOpen(1, Application.StartupPath & "\WelbeRa.ini", OpenMode.Input)
        Do While Not EOF(1)
            Texto = LineInput(1)
            ' Only the third line is used. Its value starts at column 31, after a 30-character
            ' label.
            If Num = 3 Then
                EquipConfigPadrao(4) = Mid(Texto, 31, 250)
                Exit Do
            End If
            Num = Num + 1
        Loop
        FileClose(1)

        ExecutaPesquisaFireBird("Select * from PARAMETROS ")
        If DR.Read Then
            Try
                ' An empty SOLICITALOGIN becomes 3. If reading or converting the column fails, the
                ' catch also sets 3, and 3 skips the login below.
                SolicitaLogin = CStr(IIf(DR.Item("SOLICITALOGIN") = "", 3, DR.Item("SOLICITALOGIN")))
                If DR.Item("ONLINEAUTO") & "" = "1" Then ConectaAuto = "1"
            Catch ex As Exception
                SolicitaLogin = 3
            End Try

        End If
        ' Only the values 0 and 2 show the login at startup; a denied login ends the program.
        If SolicitaLogin = 0 Or SolicitaLogin = 2 Then
            frm_login.ShowDialog()
            If AcessoLiberado = "0" Then End
            Me.Enabled = True 'Mono leaves a form disabled after a dialog shown in its Load
        End If
        ' ONLINEAUTO = "1" starts TimerInicial so monitoring can begin without a click.
        If ConectaAuto = "1" Then TimerInicial.Start()
        ' The grid columns must exist before the equipment rows are loaded, and the rows must
        ' exist before Pinta colours them.
        FormataGrid()
        CarregaConfiguracoesEquipamentoPadrao()
        CarregaConfiguracoesGridEquipamento()
        Pinta()
    End Sub
    Public Sub Caminhodafoto()
        Dim Texto As String

        FileClose(1)
        FileOpen(1, Application.StartupPath & "\WelbeRa.ini", OpenMode.Input)
        Contador = 1
        Do While Not EOF(1)
            Texto = LineInput(1)
            If Contador = 2 Then
                CaminhoFoto = Mid(Texto, 31, 500)
            End If
            Contador = Contador + 1
        Loop
        FileClose(1)

    End Sub

    ''' <summary>
    ''' Marks the row whose Nº matches the equipment as offline with the red image.
    ''' </summary>
    Private Sub Vermelho(ByVal Relogio As String)
        Dim row As DataGridViewRow, cell As DataGridViewCell, estilo As DataGridViewCellStyle
        For Each row In GridEquipamentos.Rows
            If Not row.IsNewRow Then
                For Each cell In row.Cells
                    estilo = GridEquipamentos.Rows(row.Index).DefaultCellStyle
                    ' Nº holds four-digit zero-padded text, so for example "7" is formatted as
                    ' "0007" before it is compared.
                    If GridEquipamentos.Rows(row.Index).Cells(1).Value = Format(Val(Relogio), "0000") Then
                        GridEquipamentos.Rows(row.Index).Selected = False
                        estilo.Font = New Drawing.Font("Verdana", 9)
                        GridEquipamentos.Rows(row.Index).Cells(0).Value = talImagem(0)
                    End If
                    estilo = Nothing
                Next
            End If
        Next

    End Sub

    ''' <summary>
    ''' Same match as Vermelho, but it sets the green (connected) image.
    ''' </summary>
    Private Sub Verde(ByVal Relogio As String)

        Dim row As DataGridViewRow, cell As DataGridViewCell, estilo As DataGridViewCellStyle
        For Each row In GridEquipamentos.Rows
            If Not row.IsNewRow Then
                For Each cell In row.Cells
                    estilo = GridEquipamentos.Rows(row.Index).DefaultCellStyle
                    If GridEquipamentos.Rows(row.Index).Cells(1).Value = Format(Val(Relogio), "0000") Then
                        GridEquipamentos.Rows(row.Index).Selected = False
                        estilo.Font = New Drawing.Font("Verdana", 9)
                        GridEquipamentos.Rows(row.Index).Cells(0).Value = talImagem(1)
                    End If
                    estilo = Nothing
                Next
            End If
        Next

    End Sub

    ''' <summary>
    ''' Sets every row to the red image at startup, before any equipment is connected.
    ''' </summary>
    Private Sub Pinta()
        Dim row As DataGridViewRow, cell As DataGridViewCell, estilo As DataGridViewCellStyle
        For Each row In GridEquipamentos.Rows
            If Not row.IsNewRow Then
                For Each cell In row.Cells
                    estilo = GridEquipamentos.Rows(row.Index).DefaultCellStyle
                    GridEquipamentos.Rows(row.Index).Selected = False
                    estilo.Font = New Drawing.Font("Verdana", 9)
                    GridEquipamentos.Rows(row.Index).Cells(0).Value = talImagem(0)
                    estilo = Nothing
                Next
            End If
        Next

    End Sub

    Private Sub FormataGrid()
        Dim StatusColumn As New DataGridViewImageColumn, AtivoColumn As New DataGridViewCheckBoxColumn
        StatusColumn.Name = "S"
        StatusColumn.HeaderText = "Status"

        AtivoColumn.Name = "A"
        AtivoColumn.HeaderText = "Ativo"

        ' Column order matters: Vermelho, Verde and Pinta use index 0 for the status image and
        ' index 1 for the number.
        GridEquipamentos.Columns.Add(StatusColumn)
        GridEquipamentos.Columns.Add("N", "Nº")
        GridEquipamentos.Columns.Add("D", "Descrição")
        GridEquipamentos.Columns.Add(AtivoColumn)

        GridEquipamentos.Columns(0).Width = 38
        GridEquipamentos.Columns(1).Width = 50
        GridEquipamentos.Columns(2).Width = 125
        GridEquipamentos.Columns(3).Width = 25
    End Sub
End Class
