' Handles card reads at the access terminals and their relay and equipment controls.
' PesquisaFuncionario looks a card up as an employee, then as a visitor, then through
' BuscaHospitalar, filling the shared DadosFunc and DadosGiro slots, or setting Motivo and
' LiberaAcesso when the card is refused. AcessoOcasional checks today's occasional-access grant
' for a card. Each query routine leaves its rows in the shared DR reader, and that reader is read
' immediately after the query. The Rele timer switches relays off after a configured number of
' ticks, and the grid handler toggles an equipment's Ativo flag behind a password dialog.
Imports System.Threading
Imports System.Net.NetworkInformation
Imports Microsoft.VisualBasic
Imports System.BitConverter
Imports Microsoft.win32
Imports System.Runtime.InteropServices
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO.Ports
Imports System.Math
Imports System.Drawing
Imports System.Net.Sockets
Imports ComponentFactory.Krypton
Imports System.Windows.Forms
Imports System.Runtime.InteropServices.Marshal
Imports System.Threading.Thread
Imports System.Runtime.Serialization.Formatters.Binary

Partial Public Class frm_Inicial
    Inherits System.Windows.Forms.Form

#Region "Declaraçao de Variaveis"
    ''' <summary>
    ''' Results go into shared state rather than a return value: DadosFunc holds the person's
    ''' fields, and DadosGiro(Relogio, 7/8) records whether the match came from the employee table
    ''' ("1","0") or the visitor table ("0","1").
    ''' </summary>
    Private Sub PesquisaFuncionario(ByVal Relogio As String, ByVal Cartao As String, ByVal Sentido As String)
        ' Cleared so that a card that is not found takes nothing from the previous card.
        Array.Clear(DadosFunc, 0, DadosFunc.Length) : DadosGiro(Relogio, 7) = "" : DadosGiro(Relogio, 8) = ""
        ' The card number is normalised with Val and zero padding, so card "1234" becomes Cracha
        ' '0000000000001234' (16 digits) and Codigo '00001234' (8 digits). Non-numeric trailing
        ' characters are dropped by Val, so "12AB" is looked up as 12.
        If EquipConfigPadrao(3) = "N" Then
            Call ExecutaPesquisa("Select * from Cad_Funcionarios where Cracha  = '" & Format(Val(Cartao), "0000000000000000") & "'")
        Else
            Call ExecutaPesquisa("Select * from Cad_Funcionarios where CodProximidade2  = '" & Format(Val(Cartao), "0000000000000000") & "' or Codigo = '" & Format(Val(Cartao), "00000000") & "'")

        End If
        ' The same flag decides which columns are copied. Only the second branch fills slot 5
        ' (MsgFunc) and slot 9 (ROTA); in the "N" branch those slots stay empty from the clear
        ' above.
        If EquipConfigPadrao(3) = "N" Then
            If DR.Read = True Then
                DadosFunc(1) = DR.Item("Nome") & ""
                DadosFunc(2) = DR.Item("Codigo") & ""
                DadosFunc(3) = DR.Item("Escala") & ""
                DadosFunc(4) = DR.Item("BloqAfast") & ""
                DadosFunc(6) = DR.Item("AtivaAntiPassBack") & ""
                DadosFunc(7) = DR.Item("CodEmpresa") & ""
                DadosFunc(8) = DR.Item("FOLGA_FERIADOS") & ""

                DadosGiro(Relogio, 7) = "1"
                DadosGiro(Relogio, 8) = "0"
            Else

                ' Column 22 enables visitor lookup on this equipment. Without it, an unknown card
                ' goes straight to BuscaHospitalar, and a refusal there is reported as "EQUIP.
                ' BLOQUEADO".
                If EquipConfig(Relogio, 22) = "S" Then

                    Call ExecutaPesquisaFireBird("Select * from Cad_Visitantes where Cracha  = '" & Format(Val(Cartao), "0000000000000000") & "'")
                    If DR.Read = True Then
                        DadosFunc(1) = DR.Item("Nome")
                        DadosFunc(5) = DR.Item("Visitado")
                        DadosFunc(2) = DR.Item("Codigo")
                        DadosGiro(Relogio, 7) = "0"
                        DadosGiro(Relogio, 8) = "1"
                        ' On exit, the visitor's most recent visit (highest CODIGO_VIS for the
                        ' 8-digit code) is read to learn the vehicle type. If no visit row exists,
                        ' TipoAcesso stays "" and the flow continues to the barrier check below.
                        If Sentido = "Saida" Then
                            ' The connection is closed and reconfigured before each use because
                            ' NovaConexao and NovoComando are shared and may be left open by
                            ' earlier work.
                            NovaConexao.Close()
                            NovaConexao.ConnectionString = (RetornaStrConexao())
                            NovoComando.Connection = NovaConexao
                            NovoComando.CommandText = "select * from CAD_VISITAS where CODIGO_VIS = (select max(CODIGO_VIS) from CAD_VISITAS where CODIGO = '" & Format(Val(DadosFunc(2)), "00000000") & "')"
                            NovaConexao.Open()
                            NovoDR = NovoComando.ExecuteReader
                            Dim TipoAcesso As String = ""
                            If NovoDR.Read = True Then
                                TipoAcesso = NovoDR("TIPOVEICULO") & ""
                            End If
                            NovoDR.Close()
                            NovaConexao.Close()
                            Dim i As Integer
                            Dim Cancela As Boolean
                            Cancela = False
                            ' Scans rows 0 to 200 of column 13 across every configured equipment,
                            ' not just Relogio. A single "Cancela" entry anywhere switches exit
                            ' handling to the weighing path.
                            For i = 0 To 200
                                If EquipConfig(i, 13) = "Cancela" Then
                                    Cancela = True
                                End If
                            Next
                            ' Visitors without a vehicle, and all visitors when no barrier
                            ' equipment exists, release the badge. The badge is marked unused,
                            ' detached from the visitor record, and any companion meal record on
                            ' that card is marked as settled.
                            If TipoAcesso = "Nenhum" Then
                                ExecutarComando("UPDATE Cad_Crachas SET Usado = 'N' WHERE CodigoCracha  = '" & Format(Val(Cartao), "0000000000000000") & "'")
                                ExecutarComando("UPDATE CAD_VISITANTES SET CRACHA = '', VISITADO = '' WHERE CRACHA  = '" & Format(Val(Cartao), "0000000000000000") & "'")
                                ExecutarComando("Update CAD_REFEICAO_ACOMP set Baixa = 'Sim' where CARTAO  = '" & Format(Val(Cartao), "0000000000000000") & "'")
                            Else
                                If Not Cancela Then
                                    ExecutarComando("UPDATE Cad_Crachas SET Usado = 'N' WHERE CodigoCracha  = '" & Format(Val(Cartao), "0000000000000000") & "'")
                                    ExecutarComando("UPDATE CAD_VISITANTES SET CRACHA = '', VISITADO = '' WHERE CRACHA  = '" & Format(Val(Cartao), "0000000000000000") & "'")
                                    ExecutarComando("Update CAD_REFEICAO_ACOMP set Baixa = 'Sim' where CARTAO  = '" & Format(Val(Cartao), "0000000000000000") & "'")
                                Else
                                    ' With a barrier present, the badge is not released here. A
                                    ' BaixaBalanca row is inserted only when this card has no open
                                    ' row (DataSaida null), which keeps a single open weighing
                                    ' record per card.
                                    Call ExecutaPesquisaFireBird("Select * From BaixaBalanca where Cracha = '" & Format(Val(Cartao), "0000000000000000") & "' and DataSaida IS NULL")
                                    If DR.Read = False Then
                                        NovaConexao.Close()
                                        NovaConexao.ConnectionString = (RetornaStrConexao())
                                        NovoComando.Connection = NovaConexao
                                        NovoComando.CommandText = "select * from CAD_VISITAS where CODIGO_VIS = (select max(CODIGO_VIS) from CAD_VISITAS where CODIGO = '" & Format(Val(DadosFunc(2)), "00000000") & "')"
                                        NovaConexao.Open()
                                        NovoDR = NovoComando.ExecuteReader

                                        If NovoDR.Read = True Then
                                            ' The insert takes the vehicle fields and entry date
                                            ' and time from the latest visit row, doubling single
                                            ' quotes in text fields. The date is written as
                                            ' MM/dd/yyyy and the time as HH:mm.
                                            Call AbrirBancoFDB()
                                            ComandoSql = "Insert Into BaixaBalanca (Cracha, Codigo, Nome, Placa, Marca, Modelo, DataEntrada, HoraEntrada) Values " & _
                                                         "('" & Format(Val(Cartao), "0000000000000000") & "','" & _
                                                                Strings.Replace(DadosFunc(2), "'", "''") & "','" & _
                                                                Strings.Replace(Trim(DadosFunc(1)), "'", "''") & "','" & _
                                                                Strings.Replace(NovoDR("PLACAVEICULO") & "", "'", "''") & "','" & _
                                                                Strings.Replace(NovoDR("MARCAVEICULO") & "", "'", "''") & "', '" & _
                                                                Strings.Replace(NovoDR("MODELOVEICULO") & "", "'", "''") & "','" & _
                                                                Format(CDate(NovoDR("DATA")), "MM/dd/yyyy") & "','" & _
                                                                Format(CDate(NovoDR("HORA")), "HH:mm") & "')"

                                            Call ExecutarComando(ComandoSql)
                                        End If
                                        NovoDR.Close()
                                        NovaConexao.Close()
                                    End If
                                End If
                            End If
                        End If

                    Else
                        ' BuscaHospitalar acts as the last lookup; the card is refused only when
                        ' it returns False.
                        If Not BuscaHospitalar(Cartao, Relogio) Then
                            Motivo(Relogio) = " NAO CADASTRADO "
                            LiberaAcesso(Relogio) = False
                        End If
                    End If
                Else
                    If Not BuscaHospitalar(Cartao, Relogio) Then
                        Motivo(Relogio) = "EQUIP. BLOQUEADO"
                        LiberaAcesso(Relogio) = False
                    Else

                    End If

                End If
            End If
        Else
            If DR.Read = True Then
                DadosFunc(1) = DR.Item("Nome") & ""
                DadosFunc(2) = DR.Item("Codigo") & ""
                DadosFunc(3) = DR.Item("Escala") & ""
                DadosFunc(4) = DR.Item("BloqAfast") & ""
                DadosFunc(5) = DR.Item("MsgFunc") & ""
                DadosFunc(6) = DR.Item("AtivaAntiPassBack") & ""
                DadosFunc(7) = DR.Item("CodEmpresa") & ""
                DadosFunc(8) = DR.Item("FOLGA_FERIADOS") & ""
                DadosFunc(9) = DR.Item("ROTA") & ""

                DadosGiro(Relogio, 7) = "1"
                DadosGiro(Relogio, 8) = "0"
            Else
                If Not BuscaHospitalar(Cartao, Relogio) Then

                    Motivo(Relogio) = " NAO CADASTRADO "
                    LiberaAcesso(Relogio) = False
                End If
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Pinta()
    End Sub

    ''' <summary>
    ''' The two query forms match the database flag. The "N" form compares Data with the short-date
    ''' string and pads the equipment to four digits (Relogio "7" becomes '0007'). The other uses a
    ''' #MM/dd/yyyy# date literal and the unpadded number '7'.
    ''' </summary>
    Private Sub AcessoOcasional(ByVal Cartao As String, ByVal Relogio As String)
        If EquipConfigPadrao(3) = "N" Then
            Call ExecutaPesquisa("Select * from LIB_OCASIONAL where Data  = '" & Today.ToShortDateString & "' and CODFUNC = '" & Strings.Replace(Cartao, "'", "''") & "' and EQUIPAMENTO_OCA = '" & Format(Val(Relogio), "0000") & "' ")
        Else
            Call ExecutaPesquisa("Select * from LIB_OCASIONAL where Data  = #" & Format(CDate(Today.ToShortDateString), "MM/dd/yyyy") & "# and CODFUNC = '" & Strings.Replace(Cartao, "'", "''") & "' and EQUIPAMENTO_OCA = '" & Format(Val(Relogio), "0") & "' ")

        End If
        ' Achou is reset first so that a caller sees "N" when no grant exists for today.
        Achou = "N"
        If DR.Read = True Then
            Achou = "S"
            HorarioInicial = DR.Item("HORARIO_INI") & ""
            HorarioFinal = DR.Item("HORARIO_FIM") & ""
            HorarioOcasional = DR.Item("Horario") & ""
            ' The times are compared as strings, which orders correctly only when both use the
            ' same zero-padded format, e.g. "08:00" <= "09:15" <= "17:00".
            If HorarioInicial <= HoraGiro And HorarioFinal >= HoraGiro Then
                ' "Liv" in QTD_ACESSOS means unlimited; Val("Liv") is 0, so the explicit test is
                ' needed. Example: with 2 passages used and QTD_ACESSOS 3, access is allowed; with
                ' 3 used it is refused.
                If Val(QUANTIDADEPASSAGENS) < Val(DR.Item("QTD_ACESSOS")) Or DR.Item("QTD_ACESSOS") = "Liv" Then
                    ' A grant for a different equipment is refused with the same "FORA DO HORARIO"
                    ' reason as an out-of-window read.
                    If Relogio = Format(Val(DR.Item("EQUIPAMENTO_OCA")), "0") Then
                        LiberaAcesso(Relogio) = True
                    Else
                        LiberaAcesso(Relogio) = False
                        Motivo(Relogio) = "FORA DO HORARIO"
                    End If
                Else
                    LiberaAcesso(Relogio) = False
                    Motivo(Relogio) = "ACESSOS EXCEDIDO"
                End If
            Else
                LiberaAcesso(Relogio) = False
                Motivo(Relogio) = "FORA DO HORARIO"
            End If

            ' The Horario column overrides the window and count checks above. "Liv" grants access
            ' and returns at once; "Lib" grants access; "Blo" refuses and clears
            ' ConfirmaCrachaCadastrado. Any other value keeps the earlier result.
            If HorarioOcasional = "Liv" Then
                LiberaAcesso(Relogio) = True
                Exit Sub
            End If
            If HorarioOcasional = "Liv" Or HorarioOcasional = "Lib" Then
                LiberaAcesso(Relogio) = True
            ElseIf HorarioOcasional = "Blo" Then

                ConfirmaCrachaCadastrado = 0
                LiberaAcesso(Relogio) = False
                Motivo(Relogio) = "    BLOQUEADO   "

            End If
        End If


    End Sub
#End Region
    ''' <summary>
    ''' Writes 41 identical "Conectado" log lines for equipment 1, using the shared Contador as the
    ''' loop variable.
    ''' </summary>
    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        For Contador = 0 To 40

            Call AdicionaListLog(1, EquipConfig(1, 24), "Conectado")

        Next
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Each tick works on the shared EquipamentoUsado rather than on a per-equipment value.
    ''' </summary>
    Private Sub Rele_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Rele.Tick
        Call RELEDESATIVA(EquipamentoUsado)
    End Sub

    Private Sub RELEDESATIVA(ByVal Relogio As String)

        ' Column 15 gives the number of ticks to keep the relays on. With 3, ContadorRele rises
        ' 0→1→2→3 and the fourth tick switches both relays and the backlight off and stops the
        ' timer. The counter is not reset here, so its starting value sets the delay.
        If ContadorRele >= Val(EquipConfig(Relogio, 15)) Then

            Call DesabilitarRele1(Relogio)
            Call DesabilitarRele2(Relogio)
            Call DesligarBackLite(Relogio)
            Rele.Stop()

        Else
            ContadorRele = ContadorRele + 1
        End If

    End Sub

    ''' <summary>
    ''' Empties all three route tables in turn, with no filter.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Comando As String
        Comando = "delete from CAD_ROTA "
        ExecutarComando(Comando)
        Comando = "delete from CAD_ROTA_EQUIP "
        ExecutarComando(Comando)
        Comando = "delete from CAD_ROTA_ORDEM "
        ExecutarComando(Comando)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        atualizaBD()
    End Sub


    ''' <summary>
    ''' Toggling works only while cmdIniciar is enabled, i.e. before monitoring starts. Column 3 is
    ''' the active checkbox and column 1 the equipment number.
    ''' </summary>
    Private Sub GridEquipamentos_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridEquipamentos.CellContentClick
        If cmdIniciar.Enabled = True Then
            If e.ColumnIndex = 3 Then

                If GridEquipamentos.Rows(e.RowIndex).Cells(3).Value = True Then
                    V_Eq = GridEquipamentos.Rows(e.RowIndex).Cells(1).Value
                    V_HabDesab = "Desabilitado"
                    ' The equipment number and the intended action reach the password dialog
                    ' through V_Eq and V_HabDesab. The grid cell and the Ativo column change only
                    ' when the dialog leaves SenhaOK as "S".
                    frm_SenhaAtivo.ShowDialog()
                    If SenhaOK = "S" Then
                        GridEquipamentos.Rows(e.RowIndex).Cells(3).Value = False
                        ExecutarComando("Update Cad_Equipamento set Ativo = 'N' where NUMEROEQUIPAMENTO = '" & Strings.Replace(GridEquipamentos.Rows(e.RowIndex).Cells(1).Value & "", "'", "''") & "'")
                    End If
                Else
                    V_Eq = GridEquipamentos.Rows(e.RowIndex).Cells(1).Value
                    V_HabDesab = "Habilitado"
                    frm_SenhaAtivo.ShowDialog()
                    If SenhaOK = "S" Then
                        GridEquipamentos.Rows(e.RowIndex).Cells(3).Value = True
                        ExecutarComando("Update Cad_Equipamento set Ativo = 'S' where NUMEROEQUIPAMENTO = '" & Strings.Replace(GridEquipamentos.Rows(e.RowIndex).Cells(1).Value & "", "'", "''") & "'")
                    End If
                End If


            End If
        Else
            Exit Sub
        End If

    End Sub


End Class
