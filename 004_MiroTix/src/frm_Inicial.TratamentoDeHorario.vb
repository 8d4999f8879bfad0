' Decides whether a pass at a device falls inside its allowed schedule. It builds tolerance
' windows around the entry, break and exit times and tests the pass time HoraGiro against them.
' The verdict goes in LiberaAcesso and a denial reason in Motivo for that device. Day schedules
' compare clock times and then retry any window that wraps past midnight. When the exit window
' itself wraps, or HorarioNoturno is already 1, the windows are pinned to yesterday, today or
' tomorrow around a rollover time kept in V_ViradaDoDia and compared as full date-times.
Option Explicit On
Imports ComponentFactory.Krypton.Toolkit
Imports System.Windows.Forms


Partial Public Class frm_Inicial
    Inherits Form


#Region "Funções"

    ''' <summary>
    ''' Only HorarioNoturno values 0 and 1 are handled; any other value leaves LiberaAcesso(Relogio)
    ''' and Motivo(Relogio) untouched.
    ''' </summary>
    Private Sub TrataHorario(ByVal Relogio As String)
        Dim HorarioInicialMenosTolerancia As String
        Dim HorarioInicialMaisTolerancia As String
        Dim HorarioInicialIMenosTolerancia As String = ""
        Dim HorarioInicialIMaisTolerancia As String = ""
        Dim HorarioFinalMenosTolerancia As String
        Dim HorarioFinalMaisTolerancia As String
        Dim CalculoTimeDiffDataHora As String
        ' Runs before any schedule value is read, so whatever shared state it updates is already
        ' in place for the calculations below.
        CarregaAcessoOcasional(Relogio)
        If HorarioNoturno = 0 Then
            ' A leading minus means the subtraction went below midnight, and the next check wraps
            ' it. Example: Entrada 00:10 with a 00:30 before-tolerance gives -20 minutes, and 1440
            ' − 20 = 1420, which is 23:40 when MintoHor writes HH:MM.
            HorarioInicialMenosTolerancia = MintoHor(ConverteMin(Entrada) - ConverteMin(ToleranciaEntradaAntes))
            If Microsoft.VisualBasic.Left(HorarioInicialMenosTolerancia, 1) = "-" Then
                ' Uses the last five characters as the magnitude, so this relies on a negative
                ' result being written as a minus followed by HH:MM.
                HorarioInicialMenosTolerancia = MintoHor(ConverteMin("24:00") - ConverteMin(Microsoft.VisualBasic.Right(HorarioInicialMenosTolerancia, 5)))
            End If
            HorarioInicialMaisTolerancia = MintoHor(ConverteMin(Entrada) + ConverteMin(ToleranciaEntradaDepois))
            'SE MAIOR QUE 23:59 PEGAR A PARTIR DO AMANHA 00:00
            If ConverteMin(HorarioInicialMaisTolerancia) > 1439 Then
                ' Example: Entrada 23:50 plus 00:20 gives 1450 minutes, which is over 1439, so
                ' 1450 − 1440 = 10, which is 00:10 on the next day.
                HorarioInicialMaisTolerancia = MintoHor(ConverteMin(HorarioInicialMaisTolerancia) - 1440)
            End If
            'SE A ENTRADA DE INTERVALO FOR DIFERENTE DE NULO
            If Entradaintervalo <> "" Then
                ' The break window runs from Entradaintervalo minus its before-tolerance to
                ' Saidaintervalo plus its after-tolerance, so it covers the whole break. Both
                ' bounds stay empty when there is no break, and the checks below rely on that to
                ' skip it.
                HorarioInicialIMenosTolerancia = MintoHor(ConverteMin(Entradaintervalo) - ConverteMin(ToleranciaIntervaloAntes))
                'SE MENOR QUE 00:00 PEGAR A PARTIR DO DIA ANTERIOR 23:59
                If Microsoft.VisualBasic.Left(HorarioInicialIMenosTolerancia, 1) = "-" Then
                    HorarioInicialIMenosTolerancia = MintoHor(ConverteMin("24:00") - ConverteMin(Microsoft.VisualBasic.Right(HorarioInicialIMenosTolerancia, 5)))
                End If
                HorarioInicialIMaisTolerancia = MintoHor(ConverteMin(Saidaintervalo) + ConverteMin(ToleranciaIntervaloDepois))
                'SE MAIOR QUE 23:59 PEGAR A PARTIR DO AMANHA 00:00
                If ConverteMin(HorarioInicialIMaisTolerancia) > 1439 Then
                    HorarioInicialIMaisTolerancia = MintoHor(ConverteMin(HorarioInicialIMaisTolerancia) - 1440)
                End If
            End If

            ' The exit window is built and wrapped the same way as the entry window.
            HorarioFinalMenosTolerancia = MintoHor(ConverteMin(Saida) - ConverteMin(ToleranciaSaidaAntes))
            'SE MENOR QUE 00:00 PEGAR A PARTIR DO DIA ANTERIOR 23:59
            If Microsoft.VisualBasic.Left(HorarioFinalMenosTolerancia, 1) = "-" Then
                HorarioFinalMenosTolerancia = MintoHor(ConverteMin("24:00") - ConverteMin(Microsoft.VisualBasic.Right(HorarioFinalMenosTolerancia, 5)))
            End If

            HorarioFinalMaisTolerancia = MintoHor(ConverteMin(Saida) + ConverteMin(ToleranciaSaidaDepois))
            'SE MAIOR QUE 23:59 PEGAR A PARTIR DO AMANHA 00:00
            If ConverteMin(HorarioFinalMaisTolerancia) > 1439 Then
                HorarioFinalMaisTolerancia = MintoHor(ConverteMin(HorarioFinalMaisTolerancia) - 1440)
            End If
            ' An exit window whose end wraps below its start crosses midnight, so the schedule
            ' switches to night handling. HorarioNoturno stays 1 for later calls, since this
            ' method never sets it back to 0. The jump recomputes every window in the night
            ' branch.
            If TimeValue(HorarioFinalMaisTolerancia) < TimeValue(HorarioFinalMenosTolerancia) Then
                HorarioNoturno = 1
                GoTo SETANOTURNO
            End If

            ' With device setting 23 equal to Sim, a miss here stores the denial and leaves at
            ' once, skipping the wrapped-window retry below. In this branch the exit window is
            ' compared with CDate instead of TimeValue.
            If EquipConfig(Relogio, 23) = "Sim" Then
                If TimeValue(HoraGiro) >= TimeValue(HorarioInicialMenosTolerancia) And TimeValue(HoraGiro) <= TimeValue(HorarioInicialMaisTolerancia) Then
                    LiberaAcesso(Relogio) = True
                ElseIf HorarioInicialIMenosTolerancia <> "" AndAlso TimeValue(HoraGiro) >= TimeValue(HorarioInicialIMenosTolerancia) AndAlso TimeValue(HoraGiro) <= TimeValue(HorarioInicialIMaisTolerancia) Then
                    LiberaAcesso(Relogio) = True
                ElseIf CDate(HoraGiro) >= CDate(HorarioFinalMenosTolerancia) And CDate(HoraGiro) <= CDate(HorarioFinalMaisTolerancia) Then
                    LiberaAcesso(Relogio) = True
                Else
                    LiberaAcesso(Relogio) = False
                    Motivo(Relogio) = " FORA DO HORARIO  "
                    Exit Sub
                End If
            Else
                ' Same three windows, but a miss falls through to the retry for windows that wrap
                ' past midnight.
                If TimeValue(HoraGiro) >= TimeValue(HorarioInicialMenosTolerancia) And TimeValue(HoraGiro) <= TimeValue(HorarioInicialMaisTolerancia) Then
                    LiberaAcesso(Relogio) = True
                ElseIf HorarioInicialIMenosTolerancia <> "" AndAlso TimeValue(HoraGiro) >= TimeValue(HorarioInicialIMenosTolerancia) AndAlso TimeValue(HoraGiro) <= TimeValue(HorarioInicialIMaisTolerancia) Then
                    LiberaAcesso(Relogio) = True
                ElseIf TimeValue(HoraGiro) >= TimeValue(HorarioFinalMenosTolerancia) And TimeValue(HoraGiro) <= TimeValue(HorarioFinalMaisTolerancia) Then
                    LiberaAcesso(Relogio) = True
                Else
                    LiberaAcesso(Relogio) = False
                    Motivo(Relogio) = " FORA DO HORARIO  "
                End If
            End If

            If LiberaAcesso(Relogio) = False Then
                ' Comparing HH:MM strings orders them by time as long as both are zero-padded. A
                ' window whose start is later than its end crosses midnight, so a pass at or after
                ' the start, or at or before the end, belongs to it. An absent break window
                ' compares empty to empty and is skipped.
                If HorarioInicialMenosTolerancia > HorarioInicialMaisTolerancia Or HorarioInicialIMenosTolerancia > HorarioInicialIMaisTolerancia Or HorarioFinalMenosTolerancia > HorarioFinalMaisTolerancia Then
                    ' Example: Entrada 00:10 with 30 minutes on each side gives 23:40 to 00:40. A
                    ' pass at 23:50 fails the plain range test above but passes here because 23:50
                    ' ≥ 23:40.
                    If HorarioInicialMenosTolerancia > HorarioInicialMaisTolerancia AndAlso (TimeValue(HoraGiro) >= TimeValue(HorarioInicialMenosTolerancia) Or TimeValue(HoraGiro) <= TimeValue(HorarioInicialMaisTolerancia)) Then
                        LiberaAcesso(Relogio) = True
                    ElseIf HorarioInicialIMenosTolerancia > HorarioInicialIMaisTolerancia AndAlso (TimeValue(HoraGiro) >= TimeValue(HorarioInicialIMenosTolerancia) Or TimeValue(HoraGiro) <= TimeValue(HorarioInicialIMaisTolerancia)) Then
                        LiberaAcesso(Relogio) = True
                    ElseIf HorarioFinalMenosTolerancia > HorarioFinalMaisTolerancia AndAlso (TimeValue(HoraGiro) >= TimeValue(HorarioFinalMenosTolerancia) Or TimeValue(HoraGiro) <= TimeValue(HorarioFinalMaisTolerancia)) Then
                        LiberaAcesso(Relogio) = True
                    Else
                        LiberaAcesso(Relogio) = False
                        Motivo(Relogio) = " FORA DO HORARIO  "
                    End If
                End If
            End If
        ElseIf HorarioNoturno = 1 Then
SETANOTURNO:
            ' Recomputes the same clock-time windows as the day branch, because the jump from the
            ' exit-window check lands here with nothing carried over.
            HorarioInicialMenosTolerancia = MintoHor(ConverteMin(Entrada) - ConverteMin(ToleranciaEntradaAntes))
            'SE MENOR QUE 00:00 PEGAR A PARTIR DO DIA ANTERIOR 23:59
            If Microsoft.VisualBasic.Left(HorarioInicialMenosTolerancia, 1) = "-" Then
                HorarioInicialMenosTolerancia = MintoHor(ConverteMin("24:00") - ConverteMin(Microsoft.VisualBasic.Right(HorarioInicialMenosTolerancia, 5)))
            End If
            HorarioInicialMaisTolerancia = MintoHor(ConverteMin(Entrada) + ConverteMin(ToleranciaEntradaDepois))
            'SE MAIOR QUE 23:59 PEGAR A PARTIR DO AMANHA 00:00
            If ConverteMin(HorarioInicialMaisTolerancia) > 1439 Then
                HorarioInicialMaisTolerancia = MintoHor(ConverteMin(HorarioInicialMaisTolerancia) - 1440)
            End If
            'SE A ENTRADA DE INTERVALO FOR DIFERENTE DE NULO
            If Entradaintervalo <> "" Then
                HorarioInicialIMenosTolerancia = MintoHor(ConverteMin(Entradaintervalo) - ConverteMin(ToleranciaIntervaloAntes))
                'SE MENOR QUE 00:00 PEGAR A PARTIR DO DIA ANTERIOR 23:59
                If Microsoft.VisualBasic.Left(HorarioInicialIMenosTolerancia, 1) = "-" Then
                    HorarioInicialIMenosTolerancia = MintoHor(ConverteMin("24:00") - ConverteMin(Microsoft.VisualBasic.Right(HorarioInicialIMenosTolerancia, 5)))
                End If
                HorarioInicialIMaisTolerancia = MintoHor(ConverteMin(Saidaintervalo) + ConverteMin(ToleranciaIntervaloDepois))
                'SE MAIOR QUE 23:59 PEGAR A PARTIR DO AMANHA 00:00
                If ConverteMin(HorarioInicialIMaisTolerancia) > 1439 Then
                    HorarioInicialIMaisTolerancia = MintoHor(ConverteMin(HorarioInicialIMaisTolerancia) - 1440)
                End If
            End If

            HorarioFinalMenosTolerancia = MintoHor(ConverteMin(Saida) - ConverteMin(ToleranciaSaidaAntes))
            'SE MENOR QUE 00:00 PEGAR A PARTIR DO DIA ANTERIOR 23:59
            If Microsoft.VisualBasic.Left(HorarioFinalMenosTolerancia, 1) = "-" Then
                HorarioFinalMenosTolerancia = MintoHor(ConverteMin("24:00") - ConverteMin(Microsoft.VisualBasic.Right(HorarioFinalMenosTolerancia, 5)))
            End If


            HorarioFinalMaisTolerancia = MintoHor(ConverteMin(Saida) + ConverteMin(ToleranciaSaidaDepois))
            'SE MAIOR QUE 23:59 PEGAR A PARTIR DO AMANHA 00:00
            If ConverteMin(HorarioFinalMaisTolerancia) > 1439 Then
                HorarioFinalMaisTolerancia = MintoHor(ConverteMin(HorarioFinalMaisTolerancia) - 1440)
            End If

            If V_ViradaDoDia = "Nao" Then
                ' Computed only while V_ViradaDoDia holds Nao and kept for later calls. It is the
                ' point halfway from the end of the exit window forward to the start of the entry
                ' window. Example: entry window 21:30–22:30 and exit window 05:30–06:30 give a
                ' DateDiff from 06:30 to 21:30 of 900 minutes. Half of that is 450, and 06:30 plus
                ' 450 minutes is 14:00.
                V_ViradaDoDia = DateAdd("n", DateDiff("n", CDate(HorarioFinalMaisTolerancia), CDate(HorarioInicialMenosTolerancia)) / 2, CDate(HorarioFinalMaisTolerancia))
            End If

            ' Full timestamp of the pass on today's date, so the night windows can be compared as
            ' date-times across midnight.
            CalculoTimeDiffDataHora = Today.ToShortDateString & " " & HoraGiro

            ' A pass at or before the rollover point belongs to the shift that began yesterday, so
            ' the entry window starts yesterday and the exit window ends today. A later pass
            ' belongs to a shift that begins today and exits tomorrow.
            If TimeValue(HoraGiro) <= TimeValue(V_ViradaDoDia) Then
                'PROXIMO DIA
                If TimeValue(HorarioInicialMenosTolerancia) <= TimeValue(HorarioInicialMaisTolerancia) Then
                    ' Example, using the windows above and a pass at 06:10, before the 14:00
                    ' rollover: the entry window becomes yesterday 21:30–22:30 and the exit window
                    ' today 05:30–06:30. The pass then falls in the exit window.
                    HorarioInicialMenosTolerancia = DateAdd("d", -1, Today.ToShortDateString) & " " & HorarioInicialMenosTolerancia
                    HorarioInicialMaisTolerancia = DateAdd("d", -1, Today.ToShortDateString) & " " & HorarioInicialMaisTolerancia
                Else
                    ' An entry window that itself crosses midnight starts yesterday and ends
                    ' today.
                    HorarioInicialMenosTolerancia = DateAdd("d", -1, Today.ToShortDateString) & " " & HorarioInicialMenosTolerancia
                    HorarioInicialMaisTolerancia = Today.ToShortDateString & " " & HorarioInicialMaisTolerancia
                End If
                If TimeValue(HorarioFinalMenosTolerancia) <= TimeValue(HorarioFinalMaisTolerancia) Then
                    ' The exit start is today unless the exit window wraps, in which case it is
                    ' yesterday. The exit end is today in both cases.
                    HorarioFinalMenosTolerancia = Today.ToShortDateString & " " & HorarioFinalMenosTolerancia
                Else
                    HorarioFinalMenosTolerancia = DateAdd("d", -1, Today.ToShortDateString) & " " & HorarioFinalMenosTolerancia
                End If
                HorarioFinalMaisTolerancia = Today.ToShortDateString & " " & HorarioFinalMaisTolerancia
            Else
                'DIA DE HOJE
                HorarioInicialMenosTolerancia = Today.ToShortDateString & " " & HorarioInicialMenosTolerancia
                HorarioInicialMaisTolerancia = Today.ToShortDateString & " " & HorarioInicialMaisTolerancia
                ' The exit window moves to tomorrow, except that a wrapping window keeps its start
                ' today. Example: a pass at 21:45, after 14:00, gives entry today 21:30–22:30 and
                ' exit tomorrow 05:30–06:30, so the pass lands in the entry window.
                If TimeValue(HorarioFinalMenosTolerancia) <= TimeValue(HorarioFinalMaisTolerancia) Then
                    HorarioFinalMenosTolerancia = DateAdd("d", 1, Today.ToShortDateString) & " " & HorarioFinalMenosTolerancia
                    HorarioFinalMaisTolerancia = DateAdd("d", 1, Today.ToShortDateString) & " " & HorarioFinalMaisTolerancia
                Else
                    HorarioFinalMenosTolerancia = Today.ToShortDateString & " " & HorarioFinalMenosTolerancia
                    HorarioFinalMaisTolerancia = DateAdd("d", 1, Today.ToShortDateString) & " " & HorarioFinalMaisTolerancia
                End If
            End If


            'SE A ENTRADA DE INTERVALO SE TIVER FORA DO HORARIO DA ENTRADA, SETAR A MESMA DATA
            If Entradaintervalo <> "" Then
                ' Left with ten characters takes the date part of the dated strings built above,
                ' which assumes a ten-character short date. A break start later than the entry
                ' start's time lies on the entry window's date. Otherwise it is after midnight and
                ' takes the exit window's start date. Example: an entry start of 21:30 yesterday
                ' and a break start of 01:30 give the exit start's date.
                If TimeValue(HorarioInicialIMenosTolerancia) > TimeValue(Microsoft.VisualBasic.Right(HorarioInicialMenosTolerancia, 5)) Then
                    HorarioInicialIMenosTolerancia = Microsoft.VisualBasic.Left(HorarioInicialMenosTolerancia, 10) & " " & HorarioInicialIMenosTolerancia
                Else
                    HorarioInicialIMenosTolerancia = Microsoft.VisualBasic.Left(HorarioFinalMenosTolerancia, 10) & " " & HorarioInicialIMenosTolerancia
                End If
                ' The break end is also compared with the entry start, not with the break start,
                ' so each end of the break window is dated on its own.
                If TimeValue(HorarioInicialIMaisTolerancia) > TimeValue(Microsoft.VisualBasic.Right(HorarioInicialMenosTolerancia, 5)) Then
                    HorarioInicialIMaisTolerancia = Microsoft.VisualBasic.Left(HorarioInicialMenosTolerancia, 10) & " " & HorarioInicialIMaisTolerancia
                Else
                    HorarioInicialIMaisTolerancia = Microsoft.VisualBasic.Left(HorarioFinalMenosTolerancia, 10) & " " & HorarioInicialIMaisTolerancia
                End If
            End If


            ' A non-empty break start means a break exists. With setting 23 equal to Sim, only the
            ' entry and break windows can grant access on this path; otherwise the exit window is
            ' tried as well.
            If HorarioInicialIMenosTolerancia <> "" Then
                If EquipConfig(Relogio, 23) = "Sim" Then
                    If CDate(CalculoTimeDiffDataHora) >= CDate(HorarioInicialMenosTolerancia) And CDate(CalculoTimeDiffDataHora) <= CDate(HorarioInicialMaisTolerancia) Then
                        LiberaAcesso(Relogio) = True
                    ElseIf CDate(CalculoTimeDiffDataHora) >= CDate(HorarioInicialIMenosTolerancia) And CDate(CalculoTimeDiffDataHora) <= CDate(HorarioInicialIMaisTolerancia) Then
                        LiberaAcesso(Relogio) = True
                    Else
                        LiberaAcesso(Relogio) = False
                        Motivo(Relogio) = " FORA DO HORARIO  "
                    End If
                Else
                    If CDate(CalculoTimeDiffDataHora) >= CDate(HorarioInicialMenosTolerancia) And CDate(CalculoTimeDiffDataHora) <= CDate(HorarioInicialMaisTolerancia) Then
                        LiberaAcesso(Relogio) = True
                    ElseIf CDate(CalculoTimeDiffDataHora) >= CDate(HorarioInicialIMenosTolerancia) And CDate(CalculoTimeDiffDataHora) <= CDate(HorarioInicialIMaisTolerancia) Then
                        LiberaAcesso(Relogio) = True
                    ElseIf CDate(CalculoTimeDiffDataHora) >= CDate(HorarioFinalMenosTolerancia) And CDate(CalculoTimeDiffDataHora) <= CDate(HorarioFinalMaisTolerancia) Then
                        LiberaAcesso(Relogio) = True
                    Else
                        LiberaAcesso(Relogio) = False
                        Motivo(Relogio) = " FORA DO HORARIO  "
                    End If
                End If
            Else
                ' Without a break, setting 23 is not consulted, and only the entry and exit
                ' windows are checked.
                If CDate(CalculoTimeDiffDataHora) >= CDate(HorarioInicialMenosTolerancia) And CDate(CalculoTimeDiffDataHora) <= CDate(HorarioInicialMaisTolerancia) Then
                    LiberaAcesso(Relogio) = True
                ElseIf CDate(CalculoTimeDiffDataHora) >= CDate(HorarioFinalMenosTolerancia) And CDate(CalculoTimeDiffDataHora) <= CDate(HorarioFinalMaisTolerancia) Then
                    LiberaAcesso(Relogio) = True
                Else
                    LiberaAcesso(Relogio) = False
                    Motivo(Relogio) = " FORA DO HORARIO  "
                End If
            End If

        End If
    End Sub

#End Region


#Region "Eventos"


#End Region


End Class
