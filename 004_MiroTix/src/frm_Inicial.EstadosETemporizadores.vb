' Defines the form's per-device record types and device states, checks an access schedule against
' the database, and handles the form's timer and window events. Ten device timers each fire once:
' each looks up the card and clock stored for its slot, then marks that clock's lookup as finished
' in TerminouPesquisa. TimerInicial runs a one-second countdown on btnOnlineAuto that ends in
' FuncaoBotaoOnline unless the button is clicked first. Minimizing hides the form, and
' double-clicking the tray icon restores it. TimerAguardar delays FormLoad once, and TimerRele2
' switches relay 2 off once.
Partial Public Class frm_Inicial
    Inherits System.Windows.Forms.Form

#Region " Variáveis Globais "


#Region "Estados"

#End Region

#End Region


    ''' <summary>
    ''' One record per device: its number, its current state, its collection and ping times, and
    ''' whether a turnstile or biometric reader is fitted.
    ''' </summary>
    Private Structure typeInner
        Dim Numero As Integer                   'Número do Equipamento
        Dim EstadoAtual As enumEstadosInner     'Estado atual do equipamento importante
        Dim TempoColeta As Single               'Tempo para realizar a coleta de dados do equipamento
        Dim TempoPing As Single                 'Tempo para enviar o ping
        Dim Catraca As Boolean                  'Se tem catraca instalada no equipamento
        Dim Biometrico As Boolean               'Se tem leitor biometrico instalado no equipamento
    End Structure



    ''' <summary>
    ''' One entry with its type, date and time parts each stored as a Byte, plus the card as text.
    ''' </summary>
    Private Structure typeBilhete
        Dim Tipo As Byte
        Dim Dia As Byte
        Dim Mes As Byte
        Dim Ano As Byte
        Dim Hora As Byte
        Dim Minuto As Byte
        Dim Cartao As String
    End Structure

    ''' <summary>
    ''' Members take the values 0 to 21 in the order written, so inserting or reordering entries
    ''' changes the number behind every later state.
    ''' </summary>
    Private Enum enumEstadosInner
        ESTADO_CONECTAR
        ESTADO_ENVIAR_CFG_OFFLINE
        ESTADO_ENVIAR_CFG_MUDANCA_ONLINE_OFFLINE
        ESTADO_COLETAR_BILHETES
        ESTADO_ENVIAR_CFG_ONLINE
        ESTADO_ENVIAR_DATA_HORA
        ESTADO_ENVIAR_MSG_PADRAO
        ESTADO_CONFIGURAR_ENTRADAS_ONLINE
        ESTADO_POLLING
        ESTADO_VALIDAR_DADOS
        ESTADO_LIBERAR_CATRACA
        ESTADO_ENVIAR_BIPCURTO
        ESTADO_ENVIAR_MSG_OK
        ESTADO_LIBERA_GIRO_CATRACA
        ESTADO_MONITORA_GIRO_CATRACA
        ESTADO_LIBERA_GIRO_CATRACA2
        ESTADO_AGUARDA_RETORNO_ON_LINE
        ESTADO_ENVIA_PING_ON_LINE
        ESTADO_AGUARDA_PESQUISA
        ESTADO_ENVIA_MSG_URNA
        ESTADO_MONITORA_URNA
        ESTADO_AGUARDAR_COMUNICA_BIO
    End Enum


    Private Function BuscaHospitalar(ByVal CartaoFunc As String, ByVal Relogio As String) As Boolean
        Return False
    End Function

    Private Function DentroDoHorario(ByVal IDHorario As Integer) As Boolean

        ' The shared connection is closed first so its connection string can be set again and the
        ' connection reopened for this query.
        Funcoes.NovaConexao.Close()
        Funcoes.NovaConexao.ConnectionString = Funcoes.RetornaStrConexao()

        'Verifica se tem permissão pelas regras da catraca
        Funcoes.NovoComando.Connection = Funcoes.NovaConexao
        ' Reads the schedule row for the given ID; if there is no row, the function falls through
        ' to False.
        Funcoes.NovoComando.CommandText = "select * from CAD_HORARIO where ID_HORARIO = " & IDHorario
        Funcoes.NovaConexao.Open()
        Funcoes.NovoDR = Funcoes.NovoComando.ExecuteReader
        If Funcoes.NovoDR.Read Then
            ' Both bounds are inclusive, so a HoraGiro equal to INICIO or FIM still passes;
            ' outside the range the result is False whatever the day.
            If Funcoes.HoraGiro >= Funcoes.NovoDR.Item("INICIO") And Funcoes.HoraGiro <= Funcoes.NovoDR.Item("FIM") Then


                'Se o dia esta habilitado para acesso
                If Weekday(Now) = 1 Then
                    If Funcoes.NovoDR.Item("DOMINGO") = "S" Then
                        Return True
                    Else
                        Return False
                    End If

                ElseIf Weekday(Now) = 2 Then
                    If Funcoes.NovoDR.Item("SEGUNDA") = "S" Then
                        Return True
                    Else
                        Return False
                    End If
                ElseIf Weekday(Now) = 3 Then
                    If Funcoes.NovoDR.Item("TERCA") = "S" Then
                        Return True
                    Else
                        Return False
                    End If

                ElseIf Weekday(Now) = 4 Then
                    If Funcoes.NovoDR.Item("QUARTA") = "S" Then
                        Return True
                    Else
                        Return False
                    End If
                ElseIf Weekday(Now) = 5 Then
                    If Funcoes.NovoDR.Item("QUINTA") = "S" Then
                        Return True
                    Else
                        Return False
                    End If
                ElseIf Weekday(Now) = 6 Then
                    If Funcoes.NovoDR.Item("SEXTA") = "S" Then
                        Return True
                    Else
                        Return False
                    End If
                ElseIf Weekday(Now) = 7 Then
                    If Funcoes.NovoDR.Item("SABADO") = "S" Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    ' Weekday always returns a value from 1 to 7, so this branch is not reached in
                    ' practice.
                    Return False
                End If

            Else
                Return False
            End If

        Else
            Return False
        End If
    End Function

#Region "Eventos"


    ''' <summary>
    ''' Each device timer is stopped first so it fires only once per start; it then runs the lookup
    ''' for the card and clock saved in slot 1. The finished flag is indexed by the clock value, not
    ''' by the timer's slot number.
    ''' </summary>
    Private Sub TimerEquip1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerEquip1.Tick

        TimerEquip1.Stop()
        PesquisaDadosFunc(TimerCartao(1), TimerRelogio(1))
        TerminouPesquisa(TimerRelogio(1)) = True

    End Sub
    ''' <summary>
    ''' Same one-shot pattern as slot 1, using slot 2's card and clock; timers 3 to 10 repeat it
    ''' with their own slot numbers.
    ''' </summary>
    Private Sub TimerEquip2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerEquip2.Tick

        TimerEquip2.Stop()
        PesquisaDadosFunc(TimerCartao(2), TimerRelogio(2))
        TerminouPesquisa(TimerRelogio(2)) = True
    End Sub
    Private Sub TimerEquip3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerEquip3.Tick

        TimerEquip3.Stop()
        PesquisaDadosFunc(TimerCartao(3), TimerRelogio(3))
        TerminouPesquisa(TimerRelogio(3)) = True
    End Sub
    Private Sub TimerEquip4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerEquip4.Tick

        TimerEquip4.Stop()
        PesquisaDadosFunc(TimerCartao(4), TimerRelogio(4))
        TerminouPesquisa(TimerRelogio(4)) = True
    End Sub
    Private Sub TimerEquip5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerEquip5.Tick

        TimerEquip5.Stop()
        PesquisaDadosFunc(TimerCartao(5), TimerRelogio(5))
        TerminouPesquisa(TimerRelogio(5)) = True
    End Sub
    Private Sub TimerEquip6_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerEquip6.Tick

        TimerEquip6.Stop()
        PesquisaDadosFunc(TimerCartao(6), TimerRelogio(6))
        TerminouPesquisa(TimerRelogio(6)) = True
    End Sub
    Private Sub TimerEquip7_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerEquip7.Tick

        TimerEquip7.Stop()
        PesquisaDadosFunc(TimerCartao(7), TimerRelogio(7))
        TerminouPesquisa(TimerRelogio(7)) = True
    End Sub
    Private Sub TimerEquip8_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerEquip8.Tick

        TimerEquip8.Stop()
        PesquisaDadosFunc(TimerCartao(8), TimerRelogio(8))
        TerminouPesquisa(TimerRelogio(8)) = True
    End Sub
    Private Sub TimerEquip9_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerEquip9.Tick

        TimerEquip9.Stop()
        PesquisaDadosFunc(TimerCartao(9), TimerRelogio(9))
        TerminouPesquisa(TimerRelogio(9)) = True
    End Sub
    Private Sub TimerEquip10_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerEquip10.Tick

        TimerEquip10.Stop()
        PesquisaDadosFunc(TimerCartao(10), TimerRelogio(10))
        TerminouPesquisa(TimerRelogio(10)) = True
    End Sub

    Private Sub TimerInicial_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerInicial.Tick

        ' Shows the value before it is decremented, so a count that starts at 5 shows 5, 4, 3, 2,
        ' 1, 0 on six ticks before going online.
        btnOnlineAuto.Text = "Online Auto em: " & ContOnlineAuto & Chr(13) & " - Cancelar"

        btnOnlineAuto.Visible = True
        ' After the first tick this forces one-second steps, whatever interval the timer was
        ' started with.
        TimerInicial.Interval = 1000

        If ContOnlineAuto <= 0 Then
            btnOnlineAuto.Visible = False
            TimerInicial.Stop()

            ContOnlineAuto = 5

            FuncaoBotaoOnline()

        End If

        ContOnlineAuto -= 1

    End Sub

    Private Sub btnOnlineAuto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOnlineAuto.Click
        ' Cancels the countdown without resetting ContOnlineAuto, so a later start resumes from
        ' the current count.
        TimerInicial.Stop()
        btnOnlineAuto.Visible = False

    End Sub


    Private Sub TimerRele2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerRele2.Tick

        ' Turns relay 2 off once, after the timer's delay, and then stops the timer.
        Biblioteca_Brimeno.DesabilitarRele2(V_Rele2Desativa)
        TimerRele2.Stop()

    End Sub

#End Region

    Private Sub frm_Inicial_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' Minimizing hides the form from the taskbar; the tray icon is then the way back.
        If WindowState = FormWindowState.Minimized Then
            Me.Hide()

        Else
            Me.Show()
        End If

    End Sub

    Private Sub NotifyIcon_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon.MouseDoubleClick

        ' Show comes before restoring WindowState because changing the state raises Resize, which
        ' shows the form again once it is no longer minimized.
        Me.Show()
        WindowState = FormWindowState.Normal

    End Sub

    Private Sub TimerAguardar_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerAguardar.Tick
        ' Stopped before FormLoad so the load runs only once per start of this timer.
        TimerAguardar.Stop()
        FormLoad()

    End Sub

End Class
