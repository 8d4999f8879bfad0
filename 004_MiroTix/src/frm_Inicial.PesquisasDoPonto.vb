Imports System.Data.OleDb
Imports System.Threading.Thread

Imports System.Object
Imports System.Runtime.InteropServices.Marshal
Imports System.Net.Mail
Imports System.Net.Mime
Imports System.Security


Imports System.Security.AccessControl
Imports System.Security.Cryptography
Imports System.Security.Principal
Imports System.Security.Cryptography.X509Certificates
Imports System.Drawing.Printing
Imports Microsoft.Win32.SafeHandles
Imports Microsoft.Win32






Partial Public Class frm_Inicial
    Inherits Form

#Region "Funçoes que pesquisam dados referentes ao Ponto."


    ''' <summary>
    ''' Sets LiberaSentido from equipment settings and SentidoCodBarras, but only when setting 17 of
    ''' Relogio is 0. LeitorUsado 2 reads setting 11 and any other value reads setting 12. A value
    ''' of 1 follows SentidoCodBarras, inverted when setting 5 is not 1. For example, setting 11 =
    ''' 1, setting 5 = 0 and SentidoCodBarras = 1 give "Saida". Values 2 and 3 fix the direction, in
    ''' opposite senses for settings 11 and 12. Any other value leaves LiberaSentido as it was.
    ''' </summary>
    Private Sub PesquisaCodBarras(ByVal CartaoFunc As String, ByVal Relogio As String)
        If EquipConfig(Relogio, 17) = 0 Then
            If LeitorUsado = 2 Then
                If EquipConfig(Relogio, 11) = 1 Then
                    If EquipConfig(Relogio, 5) = 1 Then
                        If SentidoCodBarras = 1 Then
                            LiberaSentido = "Entrada"
                        Else
                            LiberaSentido = "Saida"
                        End If
                    Else
                        If SentidoCodBarras = 1 Then
                            LiberaSentido = "Saida"
                        Else
                            LiberaSentido = "Entrada"
                        End If
                    End If

                ElseIf EquipConfig(Relogio, 11) = 2 Then
                    LiberaSentido = "Entrada"
                ElseIf EquipConfig(Relogio, 11) = 3 Then
                    LiberaSentido = "Saida"
                End If
            Else
                If EquipConfig(Relogio, 12) = 1 Then
                    If EquipConfig(Relogio, 5) = 1 Then
                        If SentidoCodBarras = 1 Then
                            LiberaSentido = "Entrada"
                        Else
                            LiberaSentido = "Saida"
                        End If
                    Else
                        If SentidoCodBarras = 1 Then
                            LiberaSentido = "Saida"
                        Else
                            LiberaSentido = "Entrada"
                        End If
                    End If

                ElseIf EquipConfig(Relogio, 12) = 2 Then
                    LiberaSentido = "Saida"
                ElseIf EquipConfig(Relogio, 12) = 3 Then
                    LiberaSentido = "Entrada"
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Fills DadosFunc(1) with the name and DadosFunc(2) with the code from the first matching row.
    ''' Both are cleared first, so with no match they stay empty.
    ''' </summary>
    Private Sub PesquisaDadosFunc_Offline(ByVal CartaoFunc As String)
        DadosFunc(1) = ""
        DadosFunc(2) = ""
        If EquipConfigPadrao(3) = "N" Then
            ' The card goes through Val and is padded to 16 digits, so "123" becomes
            ' "0000000000000123". Non-numeric text becomes 0.
            ExecutaPesquisa("Select * from Cad_Funcionarios where Cracha  = '" & Format(Val(CartaoFunc), "0000000000000000") & "'")
        Else
            ' In this mode the card may match either the 16-digit proximity code or the 8-digit
            ' employee code, and rows with a Rescisao value are excluded.
            ExecutaPesquisa("Select * from Cad_Funcionarios where (CodProximidade2  = '" & Format(Val(CartaoFunc), "0000000000000000") & "' or Codigo = '" & Format(Val(CartaoFunc), "00000000") & "') and Rescisao  IS NULL")
        End If

        If DR.Read Then
            DadosFunc(1) = DR("Nome") & ""
            DadosFunc(2) = DR("Codigo") & ""
        End If
    End Sub

    ''' <summary>
    ''' Decides whether turnstile Relogio is the employee's next step on route ROTA. It expects
    ''' DadosFunc(2) to be loaded already. It writes LiberaAcesso and Motivo, and puts any progress
    ''' change into ComandoRota as SQL text, which this method does not run.
    ''' </summary>
    Private Sub RotaFunc(ByVal ROTA As String, ByVal Empresa As String, ByVal Relogio As String)
        Dim ULTIMAORDEM As String = "N"
        Dim ProximaOrdem As String, OrdemAtual As String
        Dim MÁXIMA As String
        ' Padded to four digits so it matches the EQUIP values stored for the route.
        Relogio = Format(Val(Relogio), "0000")
        ExecutaPesquisaFireBird("Select * from CAD_ROTA where CODROTA = '" & ROTA & "'")
        If DR.Read Then
            If DR("HoraInicio") & "" <> "" Then
                ' After the route's HoraInicio has passed, the method leaves without touching
                ' LiberaAcesso or Motivo.
                If TimeValue(DR("HoraInicio")) < TimeOfDay Then
                    Exit Sub
                End If
            End If
        End If
        ExecutaPesquisaFireBird("Select * from CAD_ROTA_EQUIP where CODROTA = '" & ROTA & "' AND EQUIP = '" & Relogio & "'")
        ' Turnstiles that are not part of the route always grant access.
        If Not DR.Read Then
            Motivo(Relogio) = ""
            LiberaAcesso(Relogio) = True
            Exit Sub
        End If
        ExecutaPesquisaFireBird("Select * from ROTA where CODFUNCIONARIO  = '" & DadosFunc(2) & "'")


        'boolean para permitir o proximo giro no leitor na ultima etapa da rota.
        If Not DR.Read Then
            ' An employee with no progress row may start only at a step-0001 turnstile. That
            ' prepares an insert recording step 0001.
            ExecutaPesquisaFireBird("Select * from CAD_ROTA_EQUIP where CODROTA = '" & ROTA & "' AND ORDEM = '0001' AND EQUIP = '" & Relogio & "'")
            If DR.Read Then ' Funcionario não começou a Rota, mas é setor inicial da rota 
                ComandoRota = "Insert Into ROTA(CODFUNCIONARIO, ULTIMAORDEM) values ('" & DadosFunc(2) & "', '0001')"
                Motivo(Relogio) = ""
                LiberaAcesso(Relogio) = True
            Else ' Funcionario não começou a Rota, e o setor não é inicial da rota
                LiberaAcesso(Relogio) = False
                Motivo(Relogio) = "  FORA DA ROTA  "
            End If
            Exit Sub
        ElseIf DR("ULTIMAORDEM") = "0000" Then
            ExecutaPesquisaFireBird("Select * from CAD_ROTA_EQUIP where CODROTA = '" & ROTA & "' AND ORDEM = '0001' AND EQUIP = '" & Relogio & "'")
            If DR.Read Then
                ComandoRota = "UPDATE ROTA SET ULTIMAORDEM = '0001' WHERE CODFUNCIONARIO  = '" & DadosFunc(2) & "'"
            Else
                Motivo(Relogio) = ""
                LiberaAcesso(Relogio) = True
            End If
            Exit Sub
        End If
        OrdemAtual = DR("ULTIMAORDEM")
        ExecutaPesquisaFireBird("Select MAX(Ordem) as Maior from CAD_ROTA_ORDEM where CODROTA = '" & ROTA & "'")
        MÁXIMA = ""
        If DR.Read Then
            MÁXIMA = DR("MAIOR") & ""
        End If

        ' The next step wraps after the highest ORDEM. With MÁXIMA 0005, progress 0003 gives next
        ' 0004, progress 0004 gives 0005 marked as last, and progress 0005 gives 6 > 5, so next is
        ' 0001.
        If Val(OrdemAtual + 1) > MÁXIMA Then
            OrdemAtual = MÁXIMA
            ProximaOrdem = "0001"
        Else
            ProximaOrdem = Format(Val(OrdemAtual + 1), "0000")
            If Val(OrdemAtual + 1) = MÁXIMA Then
                ULTIMAORDEM = "S"
            End If
        End If
        ExecutaPesquisaFireBird("Select * from CAD_ROTA_EQUIP where CODROTA = '" & ROTA & "' AND ORDEM = '" & ProximaOrdem & "'")
        ' Any row for the next step whose EQUIP matches grants access and records the step. Rows
        ' that do not match set a denial that a later match overrides. If the step has no rows,
        ' LiberaAcesso is left unchanged.
        While DR.Read
            If Relogio = DR("EQUIP") Then
                ComandoRota = "UPDATE ROTA SET ULTIMAORDEM = '" & DR("Ordem") & "' WHERE CODFUNCIONARIO  = '" & DadosFunc(2) & "'"
                If ULTIMAORDEM = "S" Then
                    ' Reaching the last step stores "0000" instead of its number, marking the
                    ' route complete.
                    ComandoRota = "UPDATE ROTA SET ULTIMAORDEM = '0000' WHERE CODFUNCIONARIO  = '" & DadosFunc(2) & "'"
                End If
                Motivo(Relogio) = ""
                LiberaAcesso(Relogio) = True
                Exit Sub
            Else
                LiberaAcesso(Relogio) = False
                Motivo(Relogio) = "  FORA DA ROTA  "
            End If
        End While
    End Sub


    ''' <summary>
    ''' Overrides HorarioUsado with an occasional schedule for today at the employee's company, if
    ''' one exists. Otherwise HorarioUsado keeps its current value.
    ''' </summary>
    Private Sub PesquisaHorarioOcasional()
        ExecutaPesquisa("Select * from Cad_Funcionarios_Oca where CodFuncionario  = '" & DadosFunc(2) & "' and CodEmpresa = '" & DadosFunc(7) & "' and Data = '" & Format(CType(Today.ToShortDateString(), Date), "MM/dd/yyyy") & "'")
        If DR.Read Then
            HorarioUsado = DR("Horario")
        End If

    End Sub

    ''' <summary>
    ''' Loads the shift times that TrataHorario reads from shared fields.
    ''' </summary>
    Private Sub PesquisaHorarioPonto(ByVal Horario As String, ByVal CodEmpresa As String)
        ExecutaPesquisa("Select * from Cad_Horarios where Codigo  = '" & Horario & "' and CodEmpresa = '" & CodEmpresa & "'")
        If DR.Read Then
            Entrada = DR("1PeriodoIni")
            Entradaintervalo = DR("1PeriodoFim")
            Saidaintervalo = DR("2PeriodoIni") & ""
            Saida = DR("2PeriodoFim") & ""
            ' A non-date Quebra stores "Nao", which makes TrataHorario compute its own rollover
            ' point.
            V_ViradaDoDia = IIf(IsDate(DR("Quebra")), DR("Quebra"), "Nao")
            ' A shift with a single period has no break, so the exit is taken from the end of
            ' period 1.
            If DR("2PeriodoFim") & "" = "" Then
                Entradaintervalo = ""
                Saida = DR("1PeriodoFim")
            End If
            HorarioNoturno = 0
            ' An exit earlier than the entry, such as 22:00 to 06:00, marks the shift as
            ' overnight.
            If Saida < Entrada Then
                HorarioNoturno = 1
            End If
        End If

    End Sub

    ''' <summary>
    ''' Puts today's pass count for this employee and turnstile into QUANTIDADEPASSAGENS, or "0"
    ''' when no row exists. It reuses the shared Conexao, Comando and DR.
    ''' </summary>
    Private Sub QuantidadeDeAcessos(ByVal codFunc As String, ByVal CodEquip As String)
        Conexao.Close()
        Conexao.ConnectionString() = RetornaStrConexao()
        Comando.Connection = Conexao
        Comando.CommandText = "Select Qtd_Acesso from Controle where CodFuncionario  = '" & codFunc & "' and Equipamento = '" & Format(Val(CodEquip), "0000") & "' and Data = '" & Format(CType(Today.ToShortDateString(), Date), "MM/dd/yyyy") & "'"
        Conexao.Open()
        DR = Comando.ExecuteReader
        If DR.Read Then
            QUANTIDADEPASSAGENS = DR("Qtd_Acesso")
        Else
            QUANTIDADEPASSAGENS = "0"
        End If
        'CLOSE DO DR E CONEXÃO EST'A SENDO FEITO NA FUNÇÃO LIMPA FUNCIONARIO
    End Sub
    Private Sub QuantidadeDeAcessosAcompanhante(ByVal codFunc As String, ByVal CodEquip As String)
        Conexao.Close()
        Conexao.ConnectionString() = RetornaStrConexao()
        Comando.Connection = Conexao
        ' The id is inserted without quotes, so codFunc must be numeric text here. The same holds
        ' in the collaborator variant below.
        Comando.CommandText = "Select Qtd_Acesso from Controle where ID_Acompanhante  = " & codFunc & " and Equipamento = '" & Format(Val(CodEquip), "0000") & "' and Data = '" & Format(CType(Today.ToShortDateString(), Date), "MM/dd/yyyy") & "'"
        Conexao.Open()
        DR = Comando.ExecuteReader
        If DR.Read Then
            QUANTIDADEPASSAGENS = DR("Qtd_Acesso")
        Else
            QUANTIDADEPASSAGENS = "0"
        End If
        'CLOSE DO DR E CONEXÃO EST'A SENDO FEITO NA FUNÇÃO LIMPA FUNCIONARIO
    End Sub
    Private Sub QuantidadeDeAcessosColaborador(ByVal codFunc As String, ByVal CodEquip As String)
        Conexao.Close()
        Conexao.ConnectionString() = RetornaStrConexao()
        Comando.Connection = Conexao
        Comando.CommandText = "Select Qtd_Acesso from Controle where ID_Colaborador  = " & codFunc & " and Equipamento = '" & Format(Val(CodEquip), "0000") & "' and Data = '" & Format(CType(Today.ToShortDateString(), Date), "MM/dd/yyyy") & "'"
        Conexao.Open()
        DR = Comando.ExecuteReader
        If DR.Read Then
            QUANTIDADEPASSAGENS = DR("Qtd_Acesso")
        Else
            QUANTIDADEPASSAGENS = "0"
        End If
        'CLOSE DO DR E CONEXÃO EST'A SENDO FEITO NA FUNÇÃO LIMPA FUNCIONARIO
    End Sub
    ''' <summary>
    ''' Applies an occasional release for today on this turnstile. It sets ConfirmaCrachaCadastrado,
    ''' LiberaAcesso and, on denial, Motivo.
    ''' </summary>
    Private Sub carregaAcessoOcasional(ByVal Relogio As Integer)
        If EquipConfigPadrao(3) = "N" Then
            ' The two modes build different SQL. This one quotes the short date and pads the
            ' equipment to 4 digits. The other uses #MM/dd/yyyy# and the unpadded number.
            ExecutaPesquisa("Select * from LIB_OCASIONAL where Data  = '" & Today.ToShortDateString & "' and CODFUNC = '" + DadosFunc(2) + "' and EQUIPAMENTO_OCA = '" & Format(Val(Relogio), "0000") & "' ")
        Else
            ExecutaPesquisa("Select * from LIB_OCASIONAL where Data  = #" & Format(CType(Today.ToShortDateString(), Date), "MM/dd/yyyy") & "# and CODFUNC = '" + DadosFunc(2) + "' and EQUIPAMENTO_OCA = '" & Format(Val(Relogio), "0") & "' ")
        End If
        ' Cleared first, so with no row the final block below changes nothing.
        HorarioOcasional = ""
        If DR.Read Then
            HorarioInicial = DR("HORARIO_INI").ToString()
            HorarioFinal = DR("HORARIO_FIM").ToString()
            HorarioOcasional = DR("Horario").ToString()

            ' Inside the row's time window, only QTD_ACESSOS "Liv" can grant. Outside it, access
            ' is denied.
            If HorarioInicial <= HoraGiro And HorarioFinal >= HoraGiro Then
                If DR("QTD_ACESSOS").ToString() = "Liv" Then
                    If Format(Val(Relogio), "0000") = Format(Val(DR("EQUIPAMENTO_OCA").ToString()), "0") Then
                        ConfirmaCrachaCadastrado = 1
                        LiberaAcesso(Relogio) = True
                    Else
                        HorarioOcasional = "Blo"
                        ConfirmaCrachaCadastrado = 0
                        LiberaAcesso(Relogio) = False
                        Motivo(Relogio) = "FORA DO HORARIO "
                    End If
                Else
                    ConfirmaCrachaCadastrado = 0
                    LiberaAcesso(Relogio) = False
                    Motivo(Relogio) = "ACESSOS EXCEDIDO"
                End If
            Else
                ConfirmaCrachaCadastrado = 0
                LiberaAcesso(Relogio) = False
                Motivo(Relogio) = "FORA DO HORARIO "
            End If
        End If

        ' The Horario value has the last word. "Liv" or "Lib" grants even after a denial above,
        ' and "Blo" denies with the blocked message.
        If HorarioOcasional = "Liv" Or HorarioOcasional = "Lib" Then
            ConfirmaCrachaCadastrado = 1
            LiberaAcesso(Relogio) = True
        ElseIf HorarioOcasional = "Blo" Then
            ConfirmaCrachaCadastrado = 0
            LiberaAcesso(Relogio) = False
            Motivo(Relogio) = "    BLOQUEADO   "
        End If
    End Sub
#End Region
End Class
