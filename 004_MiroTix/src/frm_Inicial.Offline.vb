Imports System.Data.OleDb
Imports System.IO.Ports
Imports System.Security.Cryptography
Imports System.Windows.Forms
Imports ComponentFactory.Krypton.Toolkit
Imports System.Data.SqlClient

Partial Public Class frm_Inicial
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Column 5 of the device picks the naming group, 1 for the plain group and anything else for
    ''' the group where 2 and 3 swap. Column 11 picks the first reader. For example, with column 5
    ''' at 0 and column 11 at 2, the result is Wiegand_Clock_Data, sent as 3. A value outside 0 to 3
    ''' leaves the shared field unchanged, which may hold the setting of the device configured
    ''' before.
    ''' </summary>
    Private Sub VerificaConfig(ByVal Numero As Integer)


        If EquipConfig(Numero, 5) = 1 Then

            If EquipConfig(Numero, 11) = 0 Then
                TipoLeitoroffline = Perifericos.Leitor_Facial_College
            ElseIf EquipConfig(Numero, 11) = 1 Then
                TipoLeitoroffline = Perifericos.Leitor_LetoDuo
            ElseIf EquipConfig(Numero, 11) = 2 Then
                TipoLeitoroffline = Perifericos.DpaiD_AD3
            ElseIf EquipConfig(Numero, 11) = 3 Then
                TipoLeitoroffline = Perifericos.DpaiD_AD4
            End If

        Else
            If EquipConfig(Numero, 11) = 0 Then
                TipoLeitoroffline = Perifericos.Web_cam
            ElseIf EquipConfig(Numero, 11) = 1 Then
                TipoLeitoroffline = Perifericos.Leitor_Facial
            ElseIf EquipConfig(Numero, 11) = 2 Then
                TipoLeitoroffline = Perifericos.Wiegand_Clock_Data
            ElseIf EquipConfig(Numero, 11) = 3 Then
                TipoLeitoroffline = Perifericos.Leitor_Proximidade
            End If

        End If

        ' The second reader follows the same rule, using column 12.
        If EquipConfig(Numero, 5) = 1 Then

            If EquipConfig(Numero, 12) = 0 Then
                TipoLeitor2offline = Perifericos.Leitor_Facial_College
            ElseIf EquipConfig(Numero, 12) = 1 Then
                TipoLeitor2offline = Perifericos.Leitor_LetoDuo
            ElseIf EquipConfig(Numero, 12) = 2 Then
                TipoLeitor2offline = Perifericos.DpaiD_AD3
            ElseIf EquipConfig(Numero, 12) = 3 Then
                TipoLeitor2offline = Perifericos.DpaiD_AD4
            End If

        Else
            If EquipConfig(Numero, 12) = 0 Then
                TipoLeitor2offline = Perifericos.Web_cam
            ElseIf EquipConfig(Numero, 12) = 1 Then
                TipoLeitor2offline = Perifericos.Leitor_Facial
            ElseIf EquipConfig(Numero, 12) = 2 Then
                TipoLeitor2offline = Perifericos.Wiegand_Clock_Data
            ElseIf EquipConfig(Numero, 12) = 3 Then
                TipoLeitor2offline = Perifericos.Leitor_Proximidade
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each tick adds one to lngTempo, refreshes HoraAtual and the title, and recomputes the uptime
    ''' shown in txtTotalHoras.
    ''' </summary>
    Private Sub TimerlngTempo_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerlngTempo.Tick
        Dim dias As String
        Dim horas As String
        Dim minutos As String

        lngTempo = lngTempo + 1


        HoraAtual = Today.ToShortDateString & " - " & DateTime.Now.ToLongTimeString

        ' The build number is turned into a date counted in days from 01/01/2000, and the revision
        ' into a time of day at two seconds per unit. For example, build 31 gives 20000201, and
        ' revision 900 gives 1800 seconds, shown as 0030.
        Me.Text = "WelbeRa - Online   v." &
              My.Application.Info.Version.Major & "." &
              My.Application.Info.Version.MajorRevision & "-" &
              Format(CDate("01/01/2000").AddDays(My.Application.Info.Version.Build), "yyyyMMdd") & "." &
              Format(CDate("00:00").AddSeconds(My.Application.Info.Version.Revision * 2), "HHmm")

        ' Nothing is shown until HoraInicial is set.
        If HoraInicial <> "" Then
            ' Elapsed minutes are split into days, hours and minutes, so 1500 minutes gives 1 day,
            ' 1 hour and 0 minutes.
            dias = DateDiff("n", HoraInicial, Today.ToShortDateString & " " & Date.Now.ToLongTimeString) \ 1440
            horas = (DateDiff("n", HoraInicial, Today.ToShortDateString & " " & Date.Now.ToLongTimeString) Mod 1440) \ 60
            minutos = DateDiff("n", HoraInicial, Today.ToShortDateString & " " & Date.Now.ToLongTimeString) Mod 60

            txtTotalHoras.Text = dias & " Dia(s), " & horas & " Hora(s) e " & minutos & " Minuto(s)"
        Else

        End If

    End Sub


    ''' <summary>
    ''' Searches the card with PesquisaFuncionario, copies the result into DadosGiro for this
    ''' device, and then records the passage in Controle. Relogio arrives unpadded and serves both
    ''' as the DadosGiro index and, once padded, as the stored device number.
    ''' </summary>
    Private Sub ApagaOffline(ByVal Relogio As String, ByVal Data As String, ByVal CrachaFunc As String, ByVal Sentido As String)

        PesquisaFuncionario(Relogio, CrachaFunc, Sentido)

        ' The name is padded with spaces and cut to exactly 35 characters.
        DadosGiro(Relogio, 1) = Microsoft.VisualBasic.Left(DadosFunc(1) & "                                          ", 35)
        ' An unknown card gives 00000000 here, since Val of an empty string is 0.
        DadosGiro(Relogio, 2) = Format(Val(DadosFunc(2)), "00000000")
        ' The direction comes from BilheteSentido, not from Sentido. The callers set
        ' BilheteSentido before calling.
        DadosGiro(Relogio, 3) = BilheteSentido
        DadosGiro(Relogio, 4) = Relogio
        DadosGiro(Relogio, 5) = Format(Val(CrachaFunc), "0000000000000000")
        ' A card that is not registered touches no one's Controle row.
        If DadosFunc(2) = "" Then Exit Sub

        ' From here on, Relogio is padded for the Equipamento column, so 7 becomes 0007. As an
        ' index it still converts to 7.
        Relogio = Format(Val(Relogio), "0000")

        ' A pending ComandoRota runs once and is then cleared.
        If ComandoRota <> "" Then
            ExecutarComando(ComandoRota)
            ComandoRota = ""
        End If


        ' The AcessoHospital value for the device chooses the key. An empty value uses the
        ' employee and device alone, Acompanhante adds ID_Acompanhante from DadosGiro slot 10, and
        ' Colaborador adds ID_Colaborador from slot 11. Any other value changes no Controle row.
        If AcessoHospital(CInt(Relogio)) = "" Then

            ExecutaPesquisaFireBird("Select * From Controle where CodFuncionario = '" & DadosGiro(Relogio, 2) & "' and Equipamento = '" & Relogio & "' ")
            If DR.Read() Then

                ' With column 28 set to S, an exit only updates the direction. Otherwise the count
                ' goes up by one, so a row with Qtd_Acesso 4 is set to 5.
                If EquipConfig(Relogio, 28) = "S" And DadosGiro(Relogio, 3) = "Saida" Then
                    ExecutarComando("Update Controle set Sentido = '" & BilheteSentido & "' where GrupoSentido = '" & EquipConfig(Relogio, 1) & "' and CodFuncionario = '" & DadosGiro(Relogio, 2) & "'")
                Else
                    ' The count is read from the row for this device but written to every row of
                    ' the employee in the device's GrupoSentido, column 1.
                    ExecutarComando("Update Controle set Sentido = '" & BilheteSentido & "',Qtd_Acesso = '" & DR("Qtd_Acesso") + 1 & "'  where GrupoSentido = '" & EquipConfig(Relogio, 1) & "' and CodFuncionario = '" & DadosGiro(Relogio, 2) & "'")
                End If

                ' The date and device are updated only on the row for this device, with the date
                ' written as MM/dd/yyyy.
                ExecutarComando("Update Controle set Data = '" & Format(CDate(Data), "MM/dd/yyyy") & "', Equipamento = '" & Relogio & "', Sentido = '" & BilheteSentido & "' where GrupoSentido = '" & EquipConfig(Relogio, 1) & "' and Equipamento = '" & Relogio & "' and CodFuncionario = '" & DadosGiro(Relogio, 2) & "'")

                ' The direction is set again on every row of the employee in the group, including
                ' rows for other devices.
                ExecutarComando("Update Controle set Sentido = '" & BilheteSentido & "' where GrupoSentido = '" & EquipConfig(Relogio, 1) & "' and CodFuncionario = '" & DadosGiro(Relogio, 2) & "'")

            Else

                ' A first passage creates the row with a count of 1 and with DadosGiro slot 10 as
                ' UtimaOrdem.
                ExecutarComando("Insert Into Controle (CodFuncionario,Data,Qtd_Acesso,Equipamento,GrupoSentido,UtimoEquipamento,UtimaOrdem,Sentido) Values ('" & Format(Val(DadosGiro(Relogio, 2)), "00000000") & "','" & Format(CDate(Data), "MM/dd/yyyy") & "','1','" & Relogio & "','" & EquipConfig(Relogio, 1) & "','" & Relogio & "','" & DadosGiro(Relogio, 10) & "','" & BilheteSentido & "')")

                ExecutarComando("Update Controle set Sentido = '" & BilheteSentido & "' where GrupoSentido = '" & EquipConfig(Relogio, 1) & "' and CodFuncionario = '" & Format(Val(DadosGiro(Relogio, 2)), "00000000") & "'")

            End If

        ElseIf AcessoHospital(CInt(Relogio)) = "Acompanhante" Then

            ' ID_Acompanhante is compared unquoted, as a number.
            ExecutaPesquisaFireBird("Select * From Controle where CodFuncionario = '" & DadosGiro(Relogio, 2) & "' and Equipamento = '" & Relogio & "' and ID_Acompanhante = " & DadosGiro(Relogio, 10))
            If DR.Read() Then
                ExecutarComando("Update Controle set Sentido = '" & BilheteSentido & "',Qtd_Acesso = '" & DR("Qtd_Acesso") + 1 & "'  where GrupoSentido = '" & EquipConfig(Relogio, 1) & "' and CodFuncionario = '" & DadosGiro(Relogio, 2) & "' and ID_Acompanhante = " & DadosGiro(Relogio, 10))
                ExecutarComando("Update Controle set Data = '" & Format(CDate(Data), "MM/dd/yyyy") & "', Equipamento = '" & Relogio & "', Sentido = '" & BilheteSentido & "' where GrupoSentido = '" & EquipConfig(Relogio, 1) & "' and Equipamento = '" & Relogio & "' and CodFuncionario = '" & DadosGiro(Relogio, 2) & "' and ID_Acompanhante = " & DadosGiro(Relogio, 10))

                ExecutarComando("Update Controle set Sentido = '" & BilheteSentido & "' where GrupoSentido = '" & EquipConfig(Relogio, 1) & "' and CodFuncionario = '" & DadosGiro(Relogio, 2) & "' and ID_Acompanhante = " & DadosGiro(Relogio, 10))

            Else

                ExecutarComando("Insert Into Controle (CodFuncionario,Data,Qtd_Acesso,Equipamento,GrupoSentido,UtimoEquipamento,UtimaOrdem,Sentido,ID_Acompanhante) Values ('" & Format(Val(DadosGiro(Relogio, 2)), "00000000") & "','" & Format(CDate(Data), "MM/dd/yyyy") & "','1','" & Relogio & "','" & EquipConfig(Relogio, 1) & "','" & Relogio & "','" & DadosGiro(Relogio, 10) & "','" & BilheteSentido & "'," & DadosGiro(Relogio, 10) & ")")
                ExecutarComando("Update Controle set Sentido = '" & BilheteSentido & "' where GrupoSentido = '" & EquipConfig(Relogio, 1) & "' and CodFuncionario = '" & Format(Val(DadosGiro(Relogio, 2)), "00000000") & "' and ID_Acompanhante = " & DadosGiro(Relogio, 10))

            End If

        ElseIf AcessoHospital(CInt(Relogio)) = "Colaborador" Then

            ExecutaPesquisaFireBird("Select * From Controle where CodFuncionario = '" & DadosGiro(Relogio, 2) & "' and Equipamento = '" & Relogio & "' and ID_Colaborador = " & DadosGiro(Relogio, 11))
            If DR.Read() Then
                ExecutarComando("Update Controle set Sentido = '" & BilheteSentido & "',Qtd_Acesso = '" & DR("Qtd_Acesso") + 1 & "'  where GrupoSentido = '" & EquipConfig(Relogio, 1) & "' and CodFuncionario = '" & DadosGiro(Relogio, 2) & "' and ID_Colaborador = " & DadosGiro(Relogio, 11))
                ExecutarComando("Update Controle set Data = '" & Format(CDate(Data), "MM/dd/yyyy") & "', Equipamento = '" & Relogio & "', Sentido = '" & BilheteSentido & "' where GrupoSentido = '" & EquipConfig(Relogio, 1) & "' and Equipamento = '" & Relogio & "' and CodFuncionario = '" & DadosGiro(Relogio, 2) & "' and ID_Colaborador = " & DadosGiro(Relogio, 11))

                ExecutarComando("Update Controle set Sentido = '" & BilheteSentido & "' where GrupoSentido = '" & EquipConfig(Relogio, 1) & "' and CodFuncionario = '" & DadosGiro(Relogio, 2) & "' and ID_Colaborador = " & DadosGiro(Relogio, 11))
            Else

                ' As in the other inserts, UtimaOrdem takes slot 10, while the row is keyed by
                ' slot 11.
                ExecutarComando("Insert Into Controle (CodFuncionario,Data,Qtd_Acesso,Equipamento,GrupoSentido,UtimoEquipamento,UtimaOrdem,Sentido,ID_Colaborador) Values ('" & Format(Val(DadosGiro(Relogio, 2)), "00000000") & "','" & Format(CDate(Data), "MM/dd/yyyy") & "','1','" & Relogio & "','" & EquipConfig(Relogio, 1) & "','" & Relogio & "','" & DadosGiro(Relogio, 10) & "','" & BilheteSentido & "'," & DadosGiro(Relogio, 11) & ")")
                ExecutarComando("Update Controle set Sentido = '" & BilheteSentido & "' where GrupoSentido = '" & EquipConfig(Relogio, 1) & "' and CodFuncionario = '" & Format(Val(DadosGiro(Relogio, 2)), "00000000") & "' and ID_Colaborador = " & DadosGiro(Relogio, 11))

            End If

        End If


        ' Reached for every registered card, whatever AcessoHospital holds. Only rows still marked
        ' Não are changed.
        ExecutarComando("update CAD_REFEICAO_ACOMP set Baixa = 'Ref' where CARTAO = '" & Format(Val(CrachaFunc), "0000000000000000") & "' AND BAIXA = 'Não'")
    End Sub

End Class
