' Looks up today's schedule for a work scale and decides whether an access falls inside an allowed
' time window. PesquisaEscalaPont and PesquisaEscalaAcesso both query through ExecutaPesquisa.
' That method closes and reopens the single shared Funcoes.Conexao and replaces the shared reader
' Funcoes.DR, so callers read rows from that field rather than from a return value. Results are
' left in shared Funcoes fields: HorarioUsado and the tolerances, or LiberaAcesso and Motivo
' indexed by Relogio. Each query overwrites DR (or DR2), so a reader from an earlier query must be
' finished before the next call.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class frm_Inicial
    Inherits System.Windows.Forms.Form

#Region "Programação"

    ''' <summary>
    ''' Returns Funcoes.HorarioUsado for today under the given scale. If no Cad_Escalas row matches,
    ''' or a rotation scale has not started yet, HorarioUsado is not reset, and whatever value it
    ''' held from an earlier call is returned. The declaration has no As clause, so the result is
    ''' returned as Object.
    ''' </summary>
    Private Function PesquisaEscalaPont(ByVal CodEscala As String, ByVal CodEmpresa As String)

        ' Doubling each single quote keeps the value inside the quoted SQL literal it is
        ' concatenated into. For example, A'B becomes A''B, which the database reads back as A'B.
        CodEscala = Replace(CodEscala, "'", "''")
        CodEmpresa = Replace(CodEmpresa, "'", "''")

        ' Localiza a Escala
        ExecutaPesquisa("Select * from Cad_Escalas where Codigo  = '" & CodEscala & "' and CodEmpresa = '" & CodEmpresa & "'")

        ' Only the first matching row is read, and every later DR access in this method refers to
        ' that row.
        If Funcoes.DR.Read Then

            '  Localiza o horario do dia
            Funcoes.Data = Today.ToShortDateString

            ' Tipo 1 takes one horario per weekday column. Any other Tipo value falls to the
            ' rotation path, which the comment there calls type 2.
            If Funcoes.DR("Tipo") = 1 Then

                ' With FirstDayOfWeek.Sunday, Weekday returns 1 for Sunday through 7 for Saturday,
                ' which are the same numbers as the FirstDayOfWeek enum members, so exactly one of
                ' these seven tests matches.
                If Weekday(CDate(Funcoes.Data), FirstDayOfWeek.Sunday) = FirstDayOfWeek.Sunday Then

                    Funcoes.HorarioUsado = Funcoes.DR("Sem_Dom")

                End If

                If Weekday(CDate(Funcoes.Data), FirstDayOfWeek.Sunday) = FirstDayOfWeek.Monday Then

                    Funcoes.HorarioUsado = Funcoes.DR("Sem_Seg")

                End If

                If Weekday(CDate(Funcoes.Data), FirstDayOfWeek.Sunday) = FirstDayOfWeek.Tuesday Then

                    Funcoes.HorarioUsado = Funcoes.DR("Sem_Ter")

                End If

                If Weekday(CDate(Funcoes.Data), FirstDayOfWeek.Sunday) = FirstDayOfWeek.Wednesday Then

                    Funcoes.HorarioUsado = Funcoes.DR("Sem_Qua")

                End If

                If Weekday(CDate(Funcoes.Data), FirstDayOfWeek.Sunday) = FirstDayOfWeek.Thursday Then

                    Funcoes.HorarioUsado = Funcoes.DR("Sem_Qui")

                End If

                If Weekday(CDate(Funcoes.Data), FirstDayOfWeek.Sunday) = FirstDayOfWeek.Friday Then

                    Funcoes.HorarioUsado = Funcoes.DR("Sem_Sex")

                End If

                If Weekday(CDate(Funcoes.Data), FirstDayOfWeek.Sunday) = FirstDayOfWeek.Saturday Then

                    Funcoes.HorarioUsado = Funcoes.DR("Sem_Sab")

                End If

            Else

                ' 2= Por Revezamento
                '    a. Verificar se a data de analise é menor que a data do inicio,caso senão for só iniciar a analise do ponto
                '    b. somar o campo do Rev_Dias+Rev_Inicio=X

                '   2. Verificar se a data do ponto (Funcoes.Data) é menor ou igual a X1

                Funcoes.Rev_Inicio = Format(CDate(Funcoes.DR("Rev_Inicio")), "dd/MM/yyyy")
                ' These copies go into shared Funcoes fields for other code. The rotation loop
                ' below reads the slots straight from the row instead.
                Funcoes.Rev_Dias1 = Funcoes.DR("Rev_Dias1")
                Funcoes.Rev_Horario1 = Funcoes.DR("Rev_Horario1")
                Funcoes.Rev_Dias2 = Funcoes.DR("Rev_Dias2")
                Funcoes.Rev_Horario2 = Funcoes.DR("Rev_Horario2")
                Funcoes.Rev_Dias3 = Funcoes.DR("Rev_Dias3")
                Funcoes.Rev_Horario3 = Funcoes.DR("Rev_Horario3")
                Funcoes.Rev_Dias4 = Funcoes.DR("Rev_Dias4")
                Funcoes.Rev_Horario4 = Funcoes.DR("Rev_Horario4")
                Funcoes.Rev_Dias5 = Funcoes.DR("Rev_Dias5")
                Funcoes.Rev_Horario5 = Funcoes.DR("Rev_Horario5")
                Funcoes.Rev_Dias6 = Funcoes.DR("Rev_Dias6")
                Funcoes.Rev_Horario6 = Funcoes.DR("Rev_Horario6")
                Funcoes.Rev_Dias7 = Funcoes.DR("Rev_Dias7")
                Funcoes.Rev_Horario7 = Funcoes.DR("Rev_Horario7")
                Funcoes.Rev_Dias8 = Funcoes.DR("Rev_Dias8")
                Funcoes.Rev_Horario8 = Funcoes.DR("Rev_Horario8")
                Funcoes.Rev_Dias9 = Funcoes.DR("Rev_Dias9")
                Funcoes.Rev_Horario9 = Funcoes.DR("Rev_Horario9")
                Funcoes.Rev_Dias10 = Funcoes.DR("Rev_Dias10")
                Funcoes.Rev_Horario10 = Funcoes.DR("Rev_Horario10")
                Funcoes.Rev_Dias11 = Funcoes.DR("Rev_Dias11")
                Funcoes.Rev_Horario11 = Funcoes.DR("Rev_Horario11")
                Funcoes.Rev_Dias12 = Funcoes.DR("Rev_Dias12")
                Funcoes.Rev_Horario12 = Funcoes.DR("Rev_Horario12")
                Funcoes.Rev_Dias13 = Funcoes.DR("Rev_Dias13")
                Funcoes.Rev_Horario13 = Funcoes.DR("Rev_Horario13")
                Funcoes.Rev_Dias14 = Funcoes.DR("Rev_Dias14")
                Funcoes.Rev_Horario14 = Funcoes.DR("Rev_Horario14")
                Funcoes.Rev_Dias15 = Funcoes.DR("Rev_Dias15")
                Funcoes.Rev_Horario15 = Funcoes.DR("Rev_Horario15")
                Funcoes.Rev_Dias16 = Funcoes.DR("Rev_Dias16")
                Funcoes.Rev_Horario16 = Funcoes.DR("Rev_Horario16")
                Funcoes.Rev_Dias17 = Funcoes.DR("Rev_Dias17")
                Funcoes.Rev_Horario17 = Funcoes.DR("Rev_Horario17")
                Funcoes.Rev_Dias18 = Funcoes.DR("Rev_Dias18")
                Funcoes.Rev_Horario18 = Funcoes.DR("Rev_Horario18")
                Funcoes.Rev_Dias19 = Funcoes.DR("Rev_Dias19")
                Funcoes.Rev_Horario19 = Funcoes.DR("Rev_Horario19")
                Funcoes.Rev_Dias20 = Funcoes.DR("Rev_Dias20")
                Funcoes.Rev_Horario20 = Funcoes.DR("Rev_Horario20")
                Funcoes.Rev_Dias21 = Funcoes.DR("Rev_Dias21")
                Funcoes.Rev_Horario21 = Funcoes.DR("Rev_Horario21")
                Funcoes.Rev_Dias22 = Funcoes.DR("Rev_Dias22")
                Funcoes.Rev_Horario22 = Funcoes.DR("Rev_Horario22")
                Funcoes.Rev_Dias23 = Funcoes.DR("Rev_Dias23")
                Funcoes.Rev_Horario23 = Funcoes.DR("Rev_Horario23")
                Funcoes.Rev_Dias24 = Funcoes.DR("Rev_Dias24")
                Funcoes.Rev_Horario24 = Funcoes.DR("Rev_Horario24")
                Funcoes.Rev_Dias25 = Funcoes.DR("Rev_Dias25")
                Funcoes.Rev_Horario25 = Funcoes.DR("Rev_Horario25")
                Funcoes.Rev_Dias26 = Funcoes.DR("Rev_Dias26")
                Funcoes.Rev_Horario26 = Funcoes.DR("Rev_Horario26")
                Funcoes.Rev_Dias27 = Funcoes.DR("Rev_Dias27")
                Funcoes.Rev_Horario27 = Funcoes.DR("Rev_Horario27")
                Funcoes.Rev_Dias28 = Funcoes.DR("Rev_Dias28")
                Funcoes.Rev_Horario28 = Funcoes.DR("Rev_Horario28")
                Funcoes.Rev_Dias29 = Funcoes.DR("Rev_Dias29")
                Funcoes.Rev_Horario29 = Funcoes.DR("Rev_Horario29")
                Funcoes.Rev_Dias30 = Funcoes.DR("Rev_Dias30")
                Funcoes.Rev_Horario30 = Funcoes.DR("Rev_Horario30")

                Funcoes.Datadapesquisa = Funcoes.Data

                ' If the rotation starts after today, the rotation is skipped entirely, and
                ' HorarioUsado keeps its previous value.
                If CDate(Funcoes.Rev_Inicio) <= CDate(Funcoes.Datadapesquisa) Then

                    Funcoes.TotalDias = 0
                    Funcoes.Contador2 = 1
                    Funcoes.Contador = 1
                    Funcoes.HorarioUsado = ""
                    Funcoes.Datahoje = Funcoes.Data

                    ' Analisar quantos dias de diferença entre as datas (Data Inicio), de 1
                    Funcoes.QtdDias = DateDiff(DateInterval.Day, DateAdd("d", -1, Funcoes.Rev_Inicio), CDate(Funcoes.Datahoje))

                    ' Counting from the day before Rev_Inicio makes the start day itself
                    ' QtdDias = 1. Example: Rev_Dias1 = 2, Rev_Dias2 = 3, other slots empty,
                    ' start 01/03. On 05/03 QtdDias = 5, the totals are 2 and then 5, so
                    ' Rev_Horario2 is used. On 06/03 QtdDias = 6, slots 3 to 30 add nothing,
                    ' the loop wraps to slot 1 and the total becomes 7, so Rev_Horario1 is
                    ' used. If a full pass over the slots adds nothing, the loop ends and
                    ' HorarioUsado stays empty.
                    While Funcoes.Contador2 <= 30
                        ' Fazer total dos dias até chegar na quantidade de dias entre as datas
                        If Funcoes.DR.Item("Rev_Dias" & Funcoes.Contador2) <> "" Then

                            ' Val lets TotalDias be summed as a number. Empty slots are skipped,
                            ' so they add no days and cannot be selected unless an earlier total
                            ' already reached QtdDias.
                            Funcoes.TotalDias = Val(Funcoes.TotalDias) + Funcoes.DR.Item("Rev_Dias" & Funcoes.Contador2)

                        End If

                        ' The first slot whose running total reaches QtdDias is chosen. A slot
                        ' therefore covers the days from just after the previous total up to its
                        ' own total.
                        If Val(Funcoes.TotalDias) >= Funcoes.QtdDias Then

                            '    b. somar o campo do Rev_Dias+Rev_Inicio=X
                            Funcoes.HorarioUsado = Funcoes.DR.Item("Rev_Horario" & Funcoes.Contador2)
                            Exit While

                        End If

                        ' Lendo todos os dias
                        Funcoes.Contador2 = Funcoes.Contador2 + 1

                        ' TotalDias is not reset when the loop wraps, so the second pass keeps
                        ' adding. This makes the rotation repeat with a period equal to the sum of
                        ' all slots. In the 2+3 example that period is 5, so day 6 maps back to
                        ' slot 1.
                        If Funcoes.Contador2 = 31 Then
                            If Val(Funcoes.TotalDias) <= 0 Then
                                Exit While
                            End If
                            Funcoes.Contador2 = 1
                        End If

                    End While

                End If

            End If

            ' The tolerances are read for both scale types. Appending an empty string turns a
            ' DBNull column into an empty string instead of raising an error.
            Funcoes.ToleranciaEntradaAntes = Funcoes.DR("ToleranciaEntradaAntes") & ""
            Funcoes.ToleranciaEntradaDepois = Funcoes.DR("ToleranciaEntradaDepois") & ""
            Funcoes.ToleranciaSaidaAntes = Funcoes.DR("ToleranciaSaidaAntes") & ""
            Funcoes.ToleranciaSaidaDepois = Funcoes.DR("ToleranciaSaidaDepois") & ""
            Funcoes.ToleranciaIntervaloAntes = Funcoes.DR("ToleranciaIntervaloAntes") & ""
            Funcoes.ToleranciaIntervaloDepois = Funcoes.DR("ToleranciaIntervaloDepois") & ""

        End If

        Return Funcoes.HorarioUsado

    End Function



    ''' <summary>
    ''' Sets LiberaAcesso(Relogio) and Motivo(Relogio) for the current Funcoes.HoraGiro. It looks at
    ''' the access windows of the scale that are flagged 'S' in today's weekday column, from DOM
    ''' through SAB. Access is granted when the time falls inside any of these windows.
    ''' </summary>
    Private Sub PesquisaEscalaAcesso(ByVal CodEscala As String, ByVal CodEmpresa As String, ByVal Relogio As String)

        'Este Procedimento, verificar se a pessoa pode acessar fora do horario cadastrado, seja antes ou depois.
        '"N = No Antes",
        '"S = Depois"

        CodEscala = Replace(CodEscala, "'", "''")
        ' Quotes are doubled here for the same reason as in PesquisaEscalaPont.
        CodEmpresa = Replace(CodEmpresa, "'", "''")

        ' Localiza o horario do dia
        Funcoes.Data = CDate(Today).ToShortDateString

        ' Verificar o dia da semana

        If Weekday(CDate(Funcoes.Data), FirstDayOfWeek.Sunday) = FirstDayOfWeek.Sunday Then
            ' Only one of the seven queries runs. They differ only in which weekday column must
            ' hold 'S', so DR holds only the windows enabled for today.
            ExecutaPesquisa("Select * from CAD_ESCALADEACESSO_HOR where CODESCALAACESSO  = '" & CodEscala & "' and DOM = 'S' and CodEmpresa = '" & CodEmpresa & "' ")
        End If

        If Weekday(CDate(Funcoes.Data), FirstDayOfWeek.Sunday) = FirstDayOfWeek.Monday Then
            ExecutaPesquisa("Select * from CAD_ESCALADEACESSO_HOR where CODESCALAACESSO  = '" & CodEscala & "' and SEG = 'S' and CodEmpresa = '" & CodEmpresa & "' ")
        End If

        If Weekday(CDate(Funcoes.Data), FirstDayOfWeek.Sunday) = FirstDayOfWeek.Tuesday Then
            ExecutaPesquisa("Select * from CAD_ESCALADEACESSO_HOR where CODESCALAACESSO  = '" & CodEscala & "' and TER = 'S' and CodEmpresa = '" & CodEmpresa & "' ")
        End If

        If Weekday(CDate(Funcoes.Data), FirstDayOfWeek.Sunday) = FirstDayOfWeek.Wednesday Then
            ExecutaPesquisa("Select * from CAD_ESCALADEACESSO_HOR where CODESCALAACESSO  = '" & CodEscala & "' and QUA = 'S' and CodEmpresa = '" & CodEmpresa & "' ")
        End If

        If Weekday(CDate(Funcoes.Data), FirstDayOfWeek.Sunday) = FirstDayOfWeek.Thursday Then
            ExecutaPesquisa("Select * from CAD_ESCALADEACESSO_HOR where CODESCALAACESSO  = '" & CodEscala & "' and QUI = 'S' and CodEmpresa = '" & CodEmpresa & "' ")
        End If

        If Weekday(CDate(Funcoes.Data), FirstDayOfWeek.Sunday) = FirstDayOfWeek.Friday Then
            ExecutaPesquisa("Select * from CAD_ESCALADEACESSO_HOR where CODESCALAACESSO  = '" & CodEscala & "' and SEX = 'S' and CodEmpresa = '" & CodEmpresa & "' ")
        End If

        If Weekday(CDate(Funcoes.Data), FirstDayOfWeek.Sunday) = FirstDayOfWeek.Saturday Then
            ExecutaPesquisa("Select * from CAD_ESCALADEACESSO_HOR where CODESCALAACESSO  = '" & CodEscala & "' and SAB = 'S' and CodEmpresa = '" & CodEmpresa & "' ")
        End If

        ' Access starts out denied, so if no window row exists for today, the result is denied
        ' with the FORA DO HORARIO reason.
        Funcoes.Motivo(Relogio) = " FORA DO HORARIO  "
        Funcoes.LiberaAcesso(Relogio) = False

        While Funcoes.DR.Read

            ' Both bounds are inclusive. For a window from 08:00 to 12:00, a HoraGiro of 12:00 is
            ' allowed and 12:01 is not. A window whose HORA_INI is later than HORA_Fim, such as
            ' 22:00 to 02:00, never satisfies both tests.
            If TimeValue(Funcoes.DR("HORA_INI")) <= TimeValue(Funcoes.HoraGiro) And TimeValue(Funcoes.DR("HORA_Fim")) >= TimeValue(Funcoes.HoraGiro) Then
                Funcoes.LiberaAcesso(Relogio) = True
                Funcoes.Motivo(Relogio) = ""
                ' Leaving at the first matching window stops later, non-matching rows from
                ' overwriting the grant through the Else branch.
                Exit Sub

            Else
                Funcoes.Motivo(Relogio) = " FORA DO HORARIO  "
                Funcoes.LiberaAcesso(Relogio) = False

            End If

        End While

    End Sub

#End Region



    ''' <summary>
    ''' Runs Pesquisa and leaves its reader in Funcoes.DR. Funcoes.EquipConfigPadrao(3) picks the
    ''' connection string: "N" uses RetornaStrConexao, and any other value uses
    ''' RetornaStrConexaoSAPEwin. Only under "S", and only when CaminhoBancoSAP has two entries with
    ''' the second equal to "SQL", is the query text rewritten first.
    ''' </summary>
    Private Sub ExecutaPesquisa(ByVal Pesquisa As String)


        If Funcoes.EquipConfigPadrao(3) = "S" Then
            ' The returned string is not used here. The check below reads Funcoes.CaminhoBancoSAP
            ' as it stands after this call.
            Funcoes.RetornaStrConexaoSAPEwin()
            If Funcoes.CaminhoBancoSAP.Length = 2 Then

                If Funcoes.CaminhoBancoSAP(1) = "SQL" Then
                    ' Swaps # date delimiters outside literals for single quotes and turns
                    ' CONTAINING into LIKE. The Replace is case-sensitive and also applies inside
                    ' quoted text, unlike the # swap.
                    Pesquisa = TrocaDelimitadorData(Pesquisa).Replace("CONTAINING", "LIKE")
                End If

            End If


        End If


        ' The connection is closed before ConnectionString is assigned, because ADO.NET
        ' connections reject a new connection string while open. Closing also ends any reader
        ' still open on DR.
        Funcoes.Conexao.Close()

        ' Any value other than "N", including an empty one, takes the Else branch.
        If Funcoes.EquipConfigPadrao(3) = "N" Then

            Funcoes.Conexao.ConnectionString = Funcoes.RetornaStrConexao()
            Funcoes.Comando.Connection = Funcoes.Conexao
            Funcoes.Comando.CommandText = Pesquisa

            Funcoes.Conexao.Open()

            Funcoes.DR = Funcoes.Comando.ExecuteReader()

        Else

            Funcoes.Conexao.ConnectionString = Funcoes.RetornaStrConexaoSAPEwin()
            Funcoes.Comando.Connection = Funcoes.Conexao
            Funcoes.Comando.CommandText = Pesquisa

            Funcoes.Conexao.Open()

            Funcoes.DR = Funcoes.Comando.ExecuteReader()

        End If

    End Sub

    ''' <summary>
    ''' Walks the query one character at a time, flipping DentroTexto on every single quote and
    ''' replacing # with a quote only while outside a literal. For example, A = #1# and B = 'a#b'
    ''' becomes A = '1' and B = 'a#b'.
    ''' </summary>
    Private Function TrocaDelimitadorData(ByVal Pesquisa As String) As String
        Dim Resultado As New System.Text.StringBuilder(Pesquisa.Length)
        Dim DentroTexto As Boolean = False
        For Each Caractere As Char In Pesquisa
            If Caractere = "'"c Then
                ' A doubled quote, as produced by the escaping above, flips the flag twice. The
                ' in-literal state is therefore unchanged after an escaped quote.
                DentroTexto = Not DentroTexto
            End If
            If Caractere = "#"c And Not DentroTexto Then
                Resultado.Append("'"c)
            Else
                Resultado.Append(Caractere)
            End If
        Next
        Return Resultado.ToString()
    End Function

    ''' <summary>
    ''' Unlike ExecutaPesquisa, this always uses RetornaStrConexao, ignores EquipConfigPadrao, and
    ''' sends Pesquisa without rewriting it.
    ''' </summary>
    Private Sub ExecutaPesquisaFireBird(ByVal Pesquisa As String)

        Funcoes.Conexao.Close()
        Funcoes.Conexao.ConnectionString = Funcoes.RetornaStrConexao()

        Funcoes.Comando.Connection = Funcoes.Conexao
        Funcoes.Comando.CommandText = Pesquisa

        Funcoes.Conexao.Open()
        Funcoes.DR = Funcoes.Comando.ExecuteReader()

    End Sub

    ''' <summary>
    ''' Same as ExecutaPesquisaFireBird, except that the reader is stored in Funcoes.DR2 and DR is
    ''' left pointing at its previous reader.
    ''' </summary>
    Private Sub ExecutaPesquisaFireBird2(ByVal Pesquisa As String)

        Funcoes.Conexao.Close()
        Funcoes.Conexao.ConnectionString = Funcoes.RetornaStrConexao()

        Funcoes.Comando.Connection = Funcoes.Conexao
        Funcoes.Comando.CommandText = Pesquisa

        Funcoes.Conexao.Open()
        Funcoes.DR2 = Funcoes.Comando.ExecuteReader()

    End Sub


End Class
