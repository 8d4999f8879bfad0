' Decides whether a badge read at one access device, identified by the Relogio index, is let
' through, and writes the outcome into shared per-device arrays: LiberaAcesso holds the decision,
' Motivo the refusal text, TerminouPesquisa marks the search as done, and DadosGiro holds the
' name, code, direction and person-type fields. PesquisaDadosFunc first looks the badge up as an
' employee. Depending on EquipConfigPadrao(3) and the device settings, it then falls back to a
' visitor lookup through ExecutaPesquisaFireBird and then to BuscaHospitalar, and each of those
' paths ends the call. Employees who pass the lookup go through a fixed chain: equipment group and
' anti-passback, holidays, access counts, permission on the device, free exit, access limit, and
' finally route and schedule checks. The query helpers leave their result in the shared DR reader,
' so each DR.Read refers to the most recent query, and the order of the queries matters.
Imports System.IO.Ports
Imports System.IO.File
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Data.Sql
Imports Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.Net.Sockets
Imports System.Windows.Forms
Partial Public Class frm_Inicial
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Relogio is the device number as text and is converted with CInt for every per-device array
    ''' index. CartaoFunc is turned into a number with Val and zero-padded for the queries: "1234"
    ''' becomes 0000000000001234 for badge columns and 00001234 for Codigo, and a non-numeric badge
    ''' gives all zeros. Every refusal follows one pattern: Motivo gets the text, LiberaAcesso
    ''' becomes False, TerminouPesquisa becomes True, and DadosGiro 1, 2, 10, 11 and 12 receive the
    ''' padded name, the 8-digit code and DadosFunc 10–12, which this method only ever clears.
    ''' </summary>
    Private Sub PesquisaDadosFunc(ByVal CartaoFunc As String, ByVal Relogio As String)
        ' Slots 1–8 and 10–12 are cleared. Slot 9, the route, is not cleared, and only the branch
        ' that reads ROTA sets it.
        DadosFunc(1) = ""
        DadosFunc(2) = ""
        DadosFunc(3) = ""
        DadosFunc(4) = ""
        DadosFunc(5) = ""
        DadosFunc(6) = ""
        DadosFunc(7) = ""
        DadosFunc(8) = ""
        DadosFunc(10) = ""
        DadosFunc(11) = ""
        DadosFunc(12) = ""
        ' Slots 7, 8 and 10–12 of this device's row are reset. Slot 3, the direction, is not
        ' reset, and in this method only visitor paths set it.
        DadosGiro(CInt(Relogio), 7) = ""
        DadosGiro(CInt(Relogio), 8) = ""
        DadosGiro(CInt(Relogio), 10) = ""
        DadosGiro(CInt(Relogio), 11) = ""
        DadosGiro(CInt(Relogio), 12) = ""
        Dim Sn_Visitante As String
        Dim QtdAcessos As String
        Dim Horario As String
        Dim AntVeic As String

        ' The ten AcessoHospital slots, 0 to 9, are cleared before any lookup runs.
        For r As Integer = 0 To 9
            AcessoHospital(r) = ""
        Next
        ' Access starts as granted. Each refusal sets it to False and called routines may change
        ' it, so a path that reaches the end without touching it lets the person through.
        LiberaAcesso(CInt(Relogio)) = True
        ' Lets the form handle pending window messages before the blocking database calls.
        Application.DoEvents()
        ' With EquipConfigPadrao(3) = "N" the badge is matched against Cracha. With any other
        ' value it is matched against CodProximidade2, and rows with a Rescisao value are
        ' excluded, so those employees come back as not found.
        If EquipConfigPadrao(3) = "N" Then
            ExecutaPesquisa("Select * from Cad_Funcionarios where Cracha  = '" & Format(Val(CartaoFunc), "0000000000000000") & "' or Codigo = '" & Format(Val(CartaoFunc), "00000000") & "'")
        Else
            ExecutaPesquisa("Select * from Cad_Funcionarios where (CodProximidade2  = '" & Format(Val(CartaoFunc), "0000000000000000") & "' or Codigo = '" & Format(Val(CartaoFunc), "00000000") & "') and Rescisao  IS NULL")
        End If
        ' Modes "N" and "S" share the employee read and fall back to visitors. Any other mode
        ' takes the Else branch further down, which adds the absence check.
        If EquipConfigPadrao(3) = "N" Or EquipConfigPadrao(3) = "S" Then
            If DR.Read = True Then
                DadosFunc(1) = DR.Item("Nome") & ""
                DadosFunc(2) = DR.Item("Codigo") & ""
                DadosFunc(3) = DR.Item("Escala") & ""
                DadosFunc(4) = DR.Item("BloqAfast") & ""
                DadosFunc(6) = DR.Item("AtivaAntiPassBack") & ""
                DadosFunc(7) = DR.Item("CodEmpresa") & ""
                DadosFunc(8) = DR.Item("FOLGA_FERIADOS") & ""
                ' Slot 7 = "1" with slot 8 = "0" marks an employee; the visitor path writes the
                ' opposite pair.
                DadosGiro(CInt(Relogio), 7) = "1"
                DadosGiro(CInt(Relogio), 8) = "0"

                If EquipConfigPadrao(3) = "N" Then
                    ' In mode "N", a RECISAO of "1" or a nonzero Status refuses the employee.
                    If DR.Item("RECISAO") = "1" Or DR.Item("Status") <> 0 Then
                        Motivo(CInt(Relogio)) = "BLOQUEADO"
                        LiberaAcesso(CInt(Relogio)) = False
                        TerminouPesquisa(CInt(Relogio)) = True
                        DadosGiro(CInt(Relogio), 1) = Strings.Left(DadosFunc(1) & Space(42), 35)
                        DadosGiro(CInt(Relogio), 2) = Format(Val(DadosFunc(2)), "00000000")
                        DadosGiro(CInt(Relogio), 10) = DadosFunc(10)
                        DadosGiro(CInt(Relogio), 11) = DadosFunc(11)
                        DadosGiro(CInt(Relogio), 12) = DadosFunc(12)
                        Exit Sub
                    End If
                End If
                ' In both modes, reader 3 on a device whose setting 3 is "S" and whose setting 17
                ' is not "0" is refused as the wrong reader.
                If LeitorUsado = 3 And EquipConfig(CInt(Relogio), 3) = "S" And EquipConfig(CInt(Relogio), 17) <> "0" Then
                    Motivo(CInt(Relogio)) = "LEITOR INCORRETO"
                    LiberaAcesso(CInt(Relogio)) = False
                    TerminouPesquisa(CInt(Relogio)) = True
                    DadosGiro(CInt(Relogio), 1) = Strings.Left(DadosFunc(1) & Space(42), 35)
                    DadosGiro(CInt(Relogio), 2) = Format(Val(DadosFunc(2)), "00000000")
                    DadosGiro(CInt(Relogio), 10) = DadosFunc(10)
                    DadosGiro(CInt(Relogio), 11) = DadosFunc(11)
                    DadosGiro(CInt(Relogio), 12) = DadosFunc(12)
                    Exit Sub
                End If
                If EquipConfigPadrao(3) = "S" Then
                    ' In mode "S", an inactive employee is refused, and the per-employee MsgFunc
                    ' text becomes the message.
                    If DR.Item("FuncionarioAtivo") & "" = "N" Then
                        Motivo(CInt(Relogio)) = DR.Item("MsgFunc")
                        LiberaAcesso(CInt(Relogio)) = False
                        TerminouPesquisa(CInt(Relogio)) = True
                        DadosGiro(CInt(Relogio), 1) = Strings.Left(DadosFunc(1) & Space(42), 35)
                        DadosGiro(CInt(Relogio), 2) = Format(Val(DadosFunc(2)), "00000000")
                        DadosGiro(CInt(Relogio), 10) = DadosFunc(10)
                        DadosGiro(CInt(Relogio), 11) = DadosFunc(11)
                        DadosGiro(CInt(Relogio), 12) = DadosFunc(12)
                        Exit Sub
                    End If
                End If
            Else
                ' Sn_Visitante stays "" when no visitor matches. It becomes "Nao" when the visitor
                ' has no Controle row with Sentido 'Entrada', and "Sim" when such a row exists.
                Sn_Visitante = ""
                ' Setting 22 = "S" enables the visitor lookup; otherwise an unknown badge goes
                ' straight to BuscaHospitalar.
                If EquipConfig(CInt(Relogio), 22) = "S" Then

                    '******************************VERIFICA SE O VISITANTE JA ENTROU COM O MESMO CRACHÁ************************************

                    ExecutaPesquisaFireBird("Select * from Cad_Visitantes where Cracha  = '" & Format(Val(CartaoFunc), "0000000000000000") & "'")
                    If DR.Read Then
                        Sn_Visitante = "Nao"
                        ' This query replaces DR, so the visitor row read just above is no longer
                        ' current.
                        ExecutaPesquisaFireBird("Select * From Controle where CodFuncionario = '" & Format(Val(DR.Item("Codigo") & ""), "00000000") & "' and Sentido = 'Entrada'")
                        If DR.Read Then
                            Sn_Visitante = "Sim"
                        End If
                    End If

                    ' The same visitor query runs again because the Controle query replaced DR.
                    ' The visitor row is needed below for its code, name and Visitado fields.
                    ExecutaPesquisaFireBird("Select * from Cad_Visitantes where Cracha  = '" & Format(Val(CartaoFunc), "0000000000000000") & "'")

                    If DR.Read Then
                        ' At a device whose setting 13 is "Cancela", only visitors whose latest
                        ' visit has a vehicle can pass.
                        If EquipConfig(CInt(Relogio), 13) = "Cancela" Then
                            ' A second connection and reader are used so that DR keeps the visitor
                            ' row while the visit is read. The connection is closed and its string
                            ' is reset before it is reopened.
                            NovaConexao.Close()
                            NovaConexao.ConnectionString = RetornaStrConexao()
                            NovoComando.Connection = NovaConexao
                            ' The subquery picks the visit with the highest CODIGO_VIS for this
                            ' visitor code.
                            NovoComando.CommandText = "select * from CAD_VISITAS where CODIGO_VIS = (select max(CODIGO_VIS) from CAD_VISITAS where CODIGO = '" & Format(Val(DR("CODIGO")), "00000000") & "')"
                            NovaConexao.Open()


                            NovoDR = NovoComando.ExecuteReader
                            If NovoDR.Read Then
                                If NovoDR("TIPOVEICULO") & "" <> "Nenhum" Then
                                    ' The direction comes from setting 11: "1" gives Ambos, "2"
                                    ' gives Entrada, and any other value gives Saida.
                                    If EquipConfig(CInt(Relogio), 11) = "1" Then
                                        DadosGiro(CInt(Relogio), 3) = "Ambos"
                                    ElseIf EquipConfig(CInt(Relogio), 11) = "2" Then
                                        DadosGiro(CInt(Relogio), 3) = "Entrada"
                                    Else
                                        DadosGiro(CInt(Relogio), 3) = "Saida"
                                    End If
                                Else
                                    ' A latest visit with TIPOVEICULO "Nenhum" has no vehicle, so
                                    ' the visitor is refused at the barrier.
                                    Motivo(CInt(Relogio)) = "UTILIZE CATRACA"
                                    LiberaAcesso(CInt(Relogio)) = False
                                    TerminouPesquisa(CInt(Relogio)) = True
                                    DadosGiro(CInt(Relogio), 1) = Strings.Left(DadosFunc(1) & Space(42), 35)
                                    DadosGiro(CInt(Relogio), 2) = Format(Val(DadosFunc(2)), "00000000")
                                    DadosGiro(CInt(Relogio), 10) = DadosFunc(10)
                                    DadosGiro(CInt(Relogio), 11) = DadosFunc(11)
                                    DadosGiro(CInt(Relogio), 12) = DadosFunc(12)
                                    Exit Sub
                                End If
                            Else
                                ' A visitor with no visit row at all is refused at the barrier.
                                Motivo(CInt(Relogio)) = "ACESSO NEGADO"
                                LiberaAcesso(CInt(Relogio)) = False
                                TerminouPesquisa(CInt(Relogio)) = True
                                DadosGiro(CInt(Relogio), 1) = Strings.Left(DadosFunc(1) & Space(42), 35)
                                DadosGiro(CInt(Relogio), 2) = Format(Val(DadosFunc(2)), "00000000")
                                DadosGiro(CInt(Relogio), 10) = DadosFunc(10)
                                DadosGiro(CInt(Relogio), 11) = DadosFunc(11)
                                DadosGiro(CInt(Relogio), 12) = DadosFunc(12)
                                Exit Sub
                            End If
                        Else
                            Dim Fcancela As Boolean = False
                            ' Rows 0 to 200 of EquipConfig are scanned. If any device there is a
                            ' "Cancela", a visitor whose latest visit has a vehicle is refused
                            ' here; if none is, the vehicle is not checked.
                            For r As Integer = 0 To 200
                                If EquipConfig(r, 13) = "Cancela" Then Fcancela = True
                            Next
                            If Fcancela = True Then
                                NovaConexao.Close()
                                NovaConexao.ConnectionString = RetornaStrConexao()
                                NovoComando.Connection = NovaConexao
                                NovoComando.CommandText = "select * from CAD_VISITAS where CODIGO_VIS = (select max(CODIGO_VIS) from CAD_VISITAS where CODIGO = '" & Format(Val(DR("CODIGO")), "00000000") & "')"
                                NovaConexao.Open()

                                NovoDR = NovoComando.ExecuteReader
                                If NovoDR.Read Then
                                    If NovoDR("TIPOVEICULO") & "" <> "Nenhum" Then
                                        Motivo(CInt(Relogio)) = "UTILIZE CANCELA"
                                        LiberaAcesso(CInt(Relogio)) = False
                                        TerminouPesquisa(CInt(Relogio)) = True
                                        DadosGiro(CInt(Relogio), 1) = Strings.Left(DadosFunc(1) & Space(42), 35)
                                        DadosGiro(CInt(Relogio), 2) = Format(Val(DadosFunc(2)), "00000000")
                                        DadosGiro(CInt(Relogio), 10) = DadosFunc(10)
                                        DadosGiro(CInt(Relogio), 11) = DadosFunc(11)
                                        DadosGiro(CInt(Relogio), 12) = DadosFunc(12)
                                        Exit Sub
                                    End If
                                End If
                            End If

                            ' Reader 2 on a device with setting 3 = "S" refuses when setting 11 is
                            ' "3". It lets in a visitor with no recorded entry, and refuses one
                            ' who has an entry with "INSERIR NA URNA".
                            If LeitorUsado = "2" Then
                                If EquipConfig(CInt(Relogio), 3) = "S" Then
                                    If EquipConfig(CInt(Relogio), 11) = "3" Then
                                        Motivo(CInt(Relogio)) = "LEITOR INCORRETO"
                                        LiberaAcesso(CInt(Relogio)) = False
                                        TerminouPesquisa(CInt(Relogio)) = True
                                        DadosGiro(CInt(Relogio), 1) = Strings.Left(DadosFunc(1) & Space(42), 35)
                                        DadosGiro(CInt(Relogio), 2) = Format(Val(DadosFunc(2)), "00000000")
                                        DadosGiro(CInt(Relogio), 10) = DadosFunc(10)
                                        DadosGiro(CInt(Relogio), 11) = DadosFunc(11)
                                        DadosGiro(CInt(Relogio), 12) = DadosFunc(12)
                                        Exit Sub
                                    End If
                                    If Sn_Visitante = "Nao" Then
                                        DadosGiro(CInt(Relogio), 3) = "Entrada"
                                    Else
                                        Motivo(CInt(Relogio)) = "INSERIR NA URNA"
                                        LiberaAcesso(CInt(Relogio)) = False
                                        TerminouPesquisa(CInt(Relogio)) = True
                                        ' The name and code come from the visitor row in DR,
                                        ' because DadosFunc is filled from that row only further
                                        ' down.
                                        DadosGiro(CInt(Relogio), 1) = Strings.Left(DR("Nome") & "" & Space(42), 35)
                                        DadosGiro(CInt(Relogio), 2) = Format(Val(DR("Codigo") & ""), "00000000")
                                        DadosGiro(CInt(Relogio), 10) = DadosFunc(10)
                                        DadosGiro(CInt(Relogio), 11) = DadosFunc(11)
                                        DadosGiro(CInt(Relogio), 12) = DadosFunc(12)
                                        Exit Sub
                                    End If
                                Else
                                    ' On a device whose setting 3 is not "S", setting 17 = "0"
                                    ' makes the direction follow Sn_Visitante: no recorded entry
                                    ' gives Entrada, otherwise Saida. Any other value of 17 leaves
                                    ' the direction slot untouched.
                                    If EquipConfig(CInt(Relogio), 17) = "0" Then
                                        If Sn_Visitante = "Nao" Then
                                            DadosGiro(CInt(Relogio), 3) = "Entrada"
                                        Else
                                            DadosGiro(CInt(Relogio), 3) = "Saida"
                                        End If
                                    End If
                                End If
                            ElseIf LeitorUsado = 3 Then
                                ' Reader 3 with setting 3 = "S" marks an exit. Reader 1 sets Ambos
                                ' only when setting 11 is "1".
                                If EquipConfig(CInt(Relogio), 3) = "S" Then
                                    DadosGiro(CInt(Relogio), 3) = "Saida"
                                End If
                            ElseIf LeitorUsado = 1 Then
                                If EquipConfig(CInt(Relogio), 11) = "1" Then
                                    DadosGiro(CInt(Relogio), 3) = "Ambos"
                                End If
                            End If
                        End If

                        ' DadosFunc is refilled from the visitor row. Slot 6 takes the visitor
                        ' code here, whereas for employees it holds the anti-passback flag.
                        DadosFunc(1) = DR.Item("Nome")
                        DadosFunc(2) = DR.Item("Codigo") & ""
                        DadosFunc(5) = DR.Item("Visitado")
                        DadosFunc(6) = DR.Item("Codigo")

                        ' The pair "0" in slot 7 and "1" in slot 8 marks a visitor.
                        DadosGiro(CInt(Relogio), 7) = "0"
                        DadosGiro(CInt(Relogio), 8) = "1"

                        ' PesquisaCodBarras has the final word for visitors. If it left
                        ' LiberaAcesso False, the visitor is refused with whatever Motivo it left;
                        ' otherwise Motivo is cleared and access is granted. Either way the call
                        ' ends here.
                        PesquisaCodBarras(CartaoFunc, Relogio)
                        If LiberaAcesso(CInt(Relogio)) = False Then
                            TerminouPesquisa(CInt(Relogio)) = True
                            DadosGiro(CInt(Relogio), 1) = Strings.Left(DadosFunc(1) & Space(42), 35)
                            DadosGiro(CInt(Relogio), 2) = Format(Val(DadosFunc(2)), "00000000")
                            DadosGiro(CInt(Relogio), 10) = DadosFunc(10)
                            DadosGiro(CInt(Relogio), 11) = DadosFunc(11)
                            DadosGiro(CInt(Relogio), 12) = DadosFunc(12)
                            Exit Sub
                        Else
                            Motivo(CInt(Relogio)) = ""
                            LiberaAcesso(CInt(Relogio)) = True
                            TerminouPesquisa(CInt(Relogio)) = True
                            DadosGiro(CInt(Relogio), 1) = Strings.Left(DadosFunc(1) & Space(42), 35)
                            DadosGiro(CInt(Relogio), 2) = Format(Val(DadosFunc(2)), "00000000")
                            DadosGiro(CInt(Relogio), 10) = DadosFunc(10)
                            DadosGiro(CInt(Relogio), 11) = DadosFunc(11)
                            DadosGiro(CInt(Relogio), 12) = DadosFunc(12)
                            Exit Sub
                        End If
                    Else
                        ' If BuscaHospitalar returns False, the badge is refused, and " NAO
                        ' CADASTRADO " is used only when Motivo is still empty. If it returns
                        ' True, the search ends with LiberaAcesso as it stands.
                        If Not BuscaHospitalar(CartaoFunc, Relogio) Then
                            If Motivo(CInt(Relogio)) = "" Then
                                Motivo(CInt(Relogio)) = " NAO CADASTRADO "
                            End If
                            LiberaAcesso(CInt(Relogio)) = False
                            TerminouPesquisa(CInt(Relogio)) = True
                            DadosGiro(CInt(Relogio), 1) = Strings.Left(DadosFunc(1) & Space(42), 35)
                            DadosGiro(CInt(Relogio), 2) = Format(Val(DadosFunc(2)), "00000000")
                            DadosGiro(CInt(Relogio), 10) = DadosFunc(10)
                            DadosGiro(CInt(Relogio), 11) = DadosFunc(11)
                            DadosGiro(CInt(Relogio), 12) = DadosFunc(12)
                            TerminouPesquisa(CInt(Relogio)) = True
                            Exit Sub
                        Else
                            TerminouPesquisa(CInt(Relogio)) = True
                            Exit Sub
                        End If
                    End If
                Else
                    ' Same fallback as above, for devices where the visitor lookup is disabled.
                    If Not BuscaHospitalar(CartaoFunc, Relogio) Then
                        If Motivo(CInt(Relogio)) = "" Then
                            Motivo(CInt(Relogio)) = " NAO CADASTRADO "
                        End If
                        LiberaAcesso(CInt(Relogio)) = False
                        TerminouPesquisa(CInt(Relogio)) = True
                        DadosGiro(CInt(Relogio), 1) = Strings.Left(DadosFunc(1) & Space(42), 35)
                        DadosGiro(CInt(Relogio), 2) = Format(Val(DadosFunc(2)), "00000000")
                        DadosGiro(CInt(Relogio), 10) = DadosFunc(10)
                        DadosGiro(CInt(Relogio), 11) = DadosFunc(11)
                        DadosGiro(CInt(Relogio), 12) = DadosFunc(12)
                        TerminouPesquisa(CInt(Relogio)) = True
                        Exit Sub
                    Else
                        TerminouPesquisa(CInt(Relogio)) = True
                        Exit Sub
                    End If
                End If
            End If
        Else
            ' In modes other than "N" and "S", this read also loads MsgFunc into slot 5 and ROTA
            ' into slot 9. A badge with no match is refused without trying visitors.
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
                DadosGiro(CInt(Relogio), 7) = "1"
                DadosGiro(CInt(Relogio), 8) = "0"
            Else
                Motivo(CInt(Relogio)) = " NAO CADASTRADO "
                LiberaAcesso(CInt(Relogio)) = False
                TerminouPesquisa(CInt(Relogio)) = True
                DadosGiro(CInt(Relogio), 1) = Strings.Left(DadosFunc(1) & Space(42), 35)
                DadosGiro(CInt(Relogio), 2) = Format(Val(DadosFunc(2)), "00000000")
                DadosGiro(CInt(Relogio), 10) = DadosFunc(10)
                DadosGiro(CInt(Relogio), 11) = DadosFunc(11)
                DadosGiro(CInt(Relogio), 12) = DadosFunc(12)
                Exit Sub
            End If
            ' Looks for an absence record covering today. The date is written as MM/dd/yyyy
            ' between # marks, so 5 March becomes #03/05/ followed by the year and a closing #.
            ExecutaPesquisa("Select Motivo from Cad_Funcionarios_Afast where CodFuncionario = '" & DadosFunc(2) & "' and Data_ini <= #" & Format(CDate(Today.ToShortDateString), "MM/dd/yyyy") & "# and Data_Fim >= #" & Format(CDate(Today.ToShortDateString), "MM/dd/yyyy") & "#")
            If DR.Read = True Then
                ' An absence refuses the employee only when BloqAfast is "1", and the record's
                ' Motivo text is appended to the message.
                If DadosFunc(4) = "1" Then
                    Motivo(CInt(Relogio)) = "AFASTADO:  " & DR.Item("Motivo")
                    LiberaAcesso(CInt(Relogio)) = False
                    TerminouPesquisa(CInt(Relogio)) = True
                    DadosGiro(CInt(Relogio), 1) = Strings.Left(DadosFunc(1) & Space(42), 35)
                    DadosGiro(CInt(Relogio), 2) = Format(Val(DadosFunc(2)), "00000000")
                    DadosGiro(CInt(Relogio), 10) = DadosFunc(10)
                    DadosGiro(CInt(Relogio), 11) = DadosFunc(11)
                    DadosGiro(CInt(Relogio), 12) = DadosFunc(12)
                    Exit Sub
                End If
            End If
        End If
        ' Only employees reach this point, since every visitor and hospital path has already
        ' ended. The name is padded and cut to 35 characters, so "ANA" becomes ANA plus 32 spaces,
        ' and the code is zero-padded to 8 digits.
        DadosGiro(CInt(Relogio), 1) = Strings.Left(DadosFunc(1) & Space(42), 35)
        DadosGiro(CInt(Relogio), 2) = Format(Val(DadosFunc(2)), "00000000")
        DadosGiro(CInt(Relogio), 10) = DadosFunc(10)
        DadosGiro(CInt(Relogio), 11) = DadosFunc(11)
        DadosGiro(CInt(Relogio), 12) = DadosFunc(12)
        ' The device's group is looked up by setting 1, and its row is read after
        ' PesquisaCodBarras returns.
        ExecutaPesquisaFireBird("Select * from CAD_GRUPOEQUIPAMENTO where CODIGO  = '" & EquipConfig(CInt(Relogio), 1) & "'")
        PesquisaCodBarras(CartaoFunc, Relogio)
        If DR.Read Then
            ' Anti-passback runs only when both the group's ANTIPASSBACK and the employee's
            ' AtivaAntiPassBack are "1".
            If DR.Item("ANTIPASSBACK") = "1" Then
                If DadosFunc(6) = "1" Then
                    ANTIPASSBACK(Relogio, "Func")
                End If
                ' When the group has anti-passback on, this also stops on a refusal left by
                ' PesquisaCodBarras. When the group row is missing or its flag is not "1", the
                ' method goes on to the holiday check.
                If LiberaAcesso(CInt(Relogio)) = False Then
                    TerminouPesquisa(CInt(Relogio)) = True
                    Exit Sub
                End If
            End If
        End If
        ' The holiday check applies only to employees with FOLGA_FERIADOS set to "S". The Firebird
        ' table is compared on a text Dia column, the other on its Data column.
        If DadosFunc(8) = "S" Then
            If EquipConfig(CInt(Relogio), 22) = "S" Then
                ExecutaPesquisaFireBird("Select * from CAD_FERIADOS where Dia  = '" & Format(CDate(Today.ToShortDateString), "MM/dd/yyyy") & "'")
            Else
                ExecutaPesquisa("Select * from CAD_FERIADOS where Data  = '" & Format(CDate(Today.ToShortDateString), "MM/dd/yyyy") & "'")
            End If
            ' Any holiday row for today refuses the employee. Motivo texts in this method are
            ' padded to 16 characters, as this one is.
            If DR.Read Then
                Motivo(CInt(Relogio)) = "    FERIADO.    "
                LiberaAcesso(CInt(Relogio)) = False
                TerminouPesquisa(CInt(Relogio)) = True
                Exit Sub
            End If
        End If
        ' If Achou is "S" after these two calls, the search ends with LiberaAcesso and Motivo as
        ' those calls left them.
        QuantidadeDeAcessos(DadosFunc(2), Relogio)
        AcessoOcasional(DadosFunc(2), Relogio)
        If Achou = "S" Then
            TerminouPesquisa(CInt(Relogio)) = True
            Exit Sub
        End If
        ' Looks up this employee's permission on this device. The device number is padded to 4
        ' digits in mode "N" and to 2 otherwise, so device "7" becomes 0007 or 07. HorarioUsado is
        ' cleared before the schedule lookups below test it.
        ExecutaPesquisa("Select * from CAD_FUNCIONARIOS_EQUIP where Cod_Funcionario = '" & DadosFunc(2) & "' and CodEquipamento = '" & IIf(EquipConfigPadrao(3) = "N", Format(Val(Relogio), "0000"), Format(Val(Relogio), "00")) & "'")
        HorarioUsado = ""
        If DR.Read Then
            Horario = DR.Item("Horario") & ""
            QtdAcessos = DR.Item("QtdAcessos") & ""
            AntVeic = DR.Item("EscalaAcessoOuPonto") & ""
        Else
            ' No permission row means the employee may not use this device.
            Motivo(CInt(Relogio)) = "EQUIP. BLOQUEADO"
            LiberaAcesso(CInt(Relogio)) = False
            TerminouPesquisa(CInt(Relogio)) = True
            Exit Sub
        End If
        ' With setting 28 = "S", a direction slot holding Saida lets the employee out at once,
        ' skipping the count and schedule checks. For employees, this method never sets that slot,
        ' so it holds whatever it held when the call began.
        If EquipConfig(CInt(Relogio), 28) = "S" Then
            If DadosGiro(CInt(Relogio), 3) = "Saida" Then
                Motivo(CInt(Relogio)) = ""
                LiberaAcesso(CInt(Relogio)) = True
                TerminouPesquisa(CInt(Relogio)) = True
                Exit Sub
            End If
        End If
        ' An empty or non-numeric QtdAcessos means no limit. Otherwise the employee is refused
        ' once QUANTIDADEPASSAGENS reaches it: a limit of 3 refuses at 3 passages and allows at 2.
        If IsNumeric(QtdAcessos) Then
            If Val(QUANTIDADEPASSAGENS) >= Val(QtdAcessos) Then
                Motivo(CInt(Relogio)) = "ACESSOS EXCEDIDO"
                LiberaAcesso(CInt(Relogio)) = False
                TerminouPesquisa(CInt(Relogio)) = True
                Exit Sub
            End If
        End If
        ' Only a Horario of "Con" triggers the route and schedule checks. With any other value the
        ' method returns without setting TerminouPesquisa, and LiberaAcesso stays as the earlier
        ' steps left it.
        If Horario = "Con" Then
            ComandoRota = ""
            RotaFunc(DadosFunc(9), DadosFunc(7), Relogio)
            ' The route check stops the search only when LiberaAcesso is False and Motivo is not
            ' empty after RotaFunc.
            If LiberaAcesso(CInt(Relogio)) = False And Motivo(CInt(Relogio)) <> "" Then
                TerminouPesquisa(CInt(Relogio)) = True
                Exit Sub
            End If
            ' "Pont" selects the time-clock schedule. Any other value is passed to
            ' PesquisaEscalaAcesso as the schedule to apply.
            If AntVeic = "Pont" Then
                PesquisaEscalaPont(DadosFunc(3), DadosFunc(7))
                ' A numeric HorarioUsado or "Liv" goes on to the time checks. FOL, DOM and SAB
                ' refuse with their own messages, and any other non-numeric value, including an
                ' empty one, refuses with Motivo left as it was.
                If Not IsNumeric(HorarioUsado) And HorarioUsado <> "Liv" Then
                    If HorarioUsado = "FOL" Then
                        Motivo(CInt(Relogio)) = "      FOLGA     "
                    End If
                    If HorarioUsado = "DOM" Then
                        Motivo(CInt(Relogio)) = "     DOMINGO    "
                    End If
                    If HorarioUsado = "SAB" Then
                        Motivo(CInt(Relogio)) = "     SABADO     "
                    End If
                    LiberaAcesso(CInt(Relogio)) = False
                    TerminouPesquisa(CInt(Relogio)) = True
                    Exit Sub
                End If
                ' These three calls settle the result for a scheduled employee, and this method
                ' sets nothing after them.
                PesquisaHorarioOcasional()
                PesquisaHorarioPonto(HorarioUsado, DadosFunc(7))
                TrataHorario(Relogio)
            Else
                PesquisaEscalaAcesso(AntVeic, DadosFunc(7), Relogio)
            End If

        End If

    End Sub
End Class
