''' <summary>
''' Windows form that moves fingerprint templates between the database table digitais and a
''' biometric device chosen in a combo, for the employees checked in a grid. Load checks the
''' configuration file, runs login and permission checks when passwords exist, and then fills the
''' device and company combos; the company selection drives CarregarGrid. The device actions share a
''' sequence: check for a selected row, CriaArqEsperar, disable controls, Conectar, then loop the
''' rows building a ten-character key. For each key they call the Biblioteca_Brimeno routines and
''' poll while the reply is 128, for up to five seconds, then close the port, call
''' FecharArqTerminou, reload the grid and re-enable controls. Templates are kept as comma-separated
''' decimal bytes, and Global_Cod_Referencia_Bio decides whether the key comes from the badge or the
''' code.
''' </summary>
Public Class frmManutencaoBiometria
    Public ArrayFunc As ArrayList

    Private Sub frmManutencaoBiometria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = Me.Text & My.Application.Info.Version.Major & "." & My.Application.Info.Version.MajorRevision & "-" & Format(CDate("01/01/2000").AddDays(My.Application.Info.Version.Build), "yyyyMMdd") & "." & Format(CDate("00:00").AddSeconds(My.Application.Info.Version.Revision * 2), "HHmm")
        ' The header repeats the same version string with a "V." prefix; the trailing spaces and
        ' dot pad the description text.
        hdrManutencao.Values.Description = "V." & My.Application.Info.Version.Major & "." & My.Application.Info.Version.MajorRevision & "-" & Format(CDate("01/01/2000").AddDays(My.Application.Info.Version.Build), "yyyyMMdd") & "." & Format(CDate("00:00").AddSeconds(My.Application.Info.Version.Revision * 2), "HHmm") & "                         ."

        Dim banco As clsBD

        banco = New clsBD

        ' Dir returns an empty string when the file is missing, so the configuration dialog gets
        ' to run before CarregaIni reads the settings.
        If Dir(Application.StartupPath & "\WelbeRa.ini") = "" Then
            Call configBd.ShowDialog()
        End If
        banco.CarregaIni()

        Dim parametro As String
        ' Command returns the raw command line; only the exact argument "torrazo_liberado" skips
        ' the login and VerificaPermissao.
        parametro = Command()
        If parametro <> "torrazo_liberado" Then
            ' Login is demanded only when cad_senhas holds at least one row; with an empty table
            ' the login and VerificaPermissao are skipped.
            If SenhasCadastradas() Then
                Me.Visible = False
                frm_login.ShowDialog()
                Me.Enabled = True 'Mono leaves a form disabled after a dialog shown in its Load
                ' Runs after the login so it can match the credentials just entered against
                ' cad_senhas.
                VerificaPermissao()
            End If
        End If
        ' Ensures digitais exists before CarregarGrid and the device actions query it.
        CriarTabelaDigiatis()
        CarregarVariaveis()
        cmbEquipamentos.Focus()

        ' End stops the whole application, not just this form, when no active biometric device is
        ' registered.
        If CarregarComboEquip(cmbEquipamentos) = False Then
            cmbEquipamentos.Enabled = False
            MsgBox("Não existem equipamentos cadastrados." & Chr(10) & Chr(13) & "Favor entrar no WelbeRa Cadstro e realizar o cadastro.", MsgBoxStyle.Information, "Atenção")
            End
        End If
        cmbEquipamentos.Enabled = True
        ' Selecting the first item matters because every device call takes
        ' Mid(cmbEquipamentos.Text, 1, 4) as the device number; for example "0012 - Portaria"
        ' gives "0012".
        cmbEquipamentos.SelectedIndex = 0

        ' As with devices, End closes the application when no company exists.
        If CarregarComboEmpresa(cmbEmpresa) = False Then
            cmbEmpresa.Enabled = False
            MsgBox("Não existem Empresas cadastradas." & Chr(10) & Chr(13) & "Favor entrar no WelbeRa Cadstro e realizar o cadastro.", MsgBoxStyle.Information, "Atenção")
            End
        End If
        cmbEmpresa.Enabled = True
        ' Setting SelectedIndex from -1 to 0 raises SelectedIndexChanged, which runs CarregarGrid
        ' and fills the grid for the first company.
        cmbEmpresa.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Fires on both check and uncheck, including when CarregarGrid and the actions reset the box
    ''' to False, so an empty grid shows the message in those cases too.
    ''' </summary>
    Private Sub chkSelecionarTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSelecionarTodos.CheckedChanged
        ' Hiding the grid while every checkbox is written avoids a repaint per row; DoEvents keeps
        ' the window responsive on long lists.
        dgvFuncionarios.Visible = False
        Dim row As Object
        If dgvFuncionarios.Rows.Count > 0 Then
            For Each row In dgvFuncionarios.Rows
                ' Column 0 is the selection checkbox that every action reads.
                row.cells(0).value = chkSelecionarTodos.Checked
                Application.DoEvents()
            Next
        Else
            MsgBox("Não há Funcionários cadastrados no sistema.", MsgBoxStyle.Information, "Atenção")
        End If
        dgvFuncionarios.Visible = True
    End Sub

    Private Sub chkTodas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTodas.CheckedChanged
        ' Checking "all companies" blanks and disables the company combo so CarregarGrid drops the
        ' company filter; unchecking restores the first company's text.
        If chkTodas.Checked = True Then
            cmbEmpresa.Text = ""
            cmbEmpresa.Enabled = False
        Else
            cmbEmpresa.Enabled = True
            cmbEmpresa.Text = cmbEmpresa.Items(0)
        End If
        CarregarGrid()
    End Sub

    Private Sub cmbEmpresa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEmpresa.SelectedIndexChanged
        CarregarGrid()
    End Sub

    ''' <summary>
    ''' Recomputes the Biometria labels from each row's own cells, so the labels follow the rows in
    ''' whatever order they are displayed.
    ''' </summary>
    Private Sub dgvFuncionarios_ColumnHeaderMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvFuncionarios.ColumnHeaderMouseClick
        ManterBioPreenchido()
    End Sub

    ''' <summary>
    ''' Copies templates from the device into digitais for each checked employee, counting the
    ''' checked rows and the successful receives for the summary line.
    ''' </summary>
    Private Sub btnRecebeBio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecebeBio.Click
        Try
            If VerificaFuncSelecionado() = False Then
                MsgBox("Nenhum funcionário foi selecionado.", MsgBoxStyle.Information, "Atenção")
                Exit Sub
            End If

            ' CriaArqEsperar must succeed before anything changes; from here on both the normal
            ' path and the Catch call FecharArqTerminou.
            If CriaArqEsperar() = False Then
                MsgBox("O processo não pôde ser concluído.")
                Exit Sub
            End If

            Dim Cartao As String = String.Empty
            ' 844-byte buffer (indexes 0 to 843) that ReceberUsuarioCadastradoBio fills; it is
            ' reused for every employee.
            Dim DIGITAL As Byte() = New Byte(843) {}
            Dim qtdebio As Integer
            Dim qtdefunc As Integer

            qtdefunc = 0
            qtdebio = 0

            ' Controls stay disabled during the loop because DoEvents lets clicks through while
            ' the device is being polled.
            desabilitarControles(False)

            If dgvFuncionarios.Rows.Count > 0 Then
                ' When the device never answers, the loop is skipped, FecharArqTerminou still runs
                ' and the summary reports 0 of 0.
                If Conectar() = True Then
                    qtdebio = 0
                    Call Progresso()
                    For Each row As DataGridViewRow In dgvFuncionarios.Rows
                        If row.Cells(0).Value = True Then
                            qtdefunc = qtdefunc + 1
                            ' In badge mode the key is characters 7 to 16 of the badge, so
                            ' "1234560000012345" gives "0000012345". In code mode the code is
                            ' padded to ten digits, so "42" gives "0000000042". Both forms match
                            ' the ten-character cracha column of digitais.
                            If Global_Cod_Referencia_Bio = "Cracha" Then
                                If row.Cells(3).Value.ToString <> Nothing Then
                                    Cartao = Mid(row.Cells(3).Value.ToString(), 7, 10)
                                Else
                                    ' Rows without a key advance the bar here because Continue For
                                    ' jumps past the increment at the end of the loop body.
                                    pgbProgresso.Increment(1)
                                    Continue For
                                End If
                            Else
                                If row.Cells(2).Value.ToString() <> Nothing Then
                                    Cartao = Format(Val(row.Cells(2).Value.ToString), "0000000000")
                                Else
                                    pgbProgresso.Increment(1)
                                    Continue For
                                End If
                            End If
                            ' Asks the device for this key's template; a nonzero reply is logged
                            ' as having no biometric, and the row ends there.
                            Ret = Biblioteca_Brimeno.SolicitarUsuarioCadastradoBio(Mid(cmbEquipamentos.Text, 1, 4), Cartao)
                            If Ret = 0 Then
                                ' Receive is retried while it returns 128 and five seconds have
                                ' not passed; any other nonzero code is logged and ends the wait.
                                Dim Fim As Date = Now.AddSeconds(5)
                                Do
                                    Ret = Biblioteca_Brimeno.ReceberUsuarioCadastradoBio(Mid(cmbEquipamentos.Text, 1, 4), 0, DIGITAL)
                                    If Ret = 0 Then
                                        ' Stores the template as comma-joined decimal bytes,
                                        ' updating the row for the key or inserting one.
                                        Call InserirAlterarDigital(Cartao, convertByteArrayToStr(DIGITAL))
                                        qtdebio = qtdebio + 1
                                        Exit Do
                                    Else
                                        If Ret <> 128 Then
                                            Call EscreveLog(Mid(cmbEquipamentos.Text, 1, 4), Cartao, False, "Erro ao receber biometria.")
                                        End If
                                    End If
                                Loop While (Ret = 128 And Now < Fim)
                            Else
                                Call EscreveLog(Mid(cmbEquipamentos.Text, 1, 4), Cartao, False, "Não tem biometria")
                            End If
                            Application.DoEvents()
                        End If
                        ' Every row that reaches this point, checked or not, advances the bar
                        ' once.
                        pgbProgresso.Increment(1)
                    Next
                    ' Closes the port before the grid reload so the device is free for the next
                    ' action.
                    FinalizaConexao()

                    lstResultados.Items.Add("Finalizando...")
                    lstResultados.SelectedIndex = lstResultados.Items.Count - 1
                End If

            End If
            FecharArqTerminou()

            ' Reloading the grid refreshes the Biometria labels so they include the templates just
            ' received.
            CarregarGrid()
            chkSelecionarTodos.Checked = False
            MsgBox("Processo concluído.", MsgBoxStyle.Information, "Êxito")

            Call resetProgresso()
            desabilitarControles(True)

            ' The summary compares successes with checked rows, for example "Biometrias de 3 (de
            ' 5) Funcionários"; IIf picks the singular only when exactly one succeeded.
            lstResultados.Items.Add("Biometrias de " + qtdebio.ToString + " (de " & qtdefunc & ")" & IIf(qtdebio = 1, " Funcionário", " Funcionários") & " foram recebidas com sucesso.")
            lstResultados.SelectedIndex = lstResultados.Items.Count - 1

        Catch
            ' A failure frees the port and the controls and says so.
            FinalizaConexao()
            FecharArqTerminou()
            desabilitarControles(True)
            MsgBox("O processo não pôde ser concluído.", MsgBoxStyle.Information, "Atenção")
        End Try
    End Sub

    ''' <summary>
    ''' Appends one line to Log_Bio.txt beside the executable, using file number 25, which is opened
    ''' and closed on each call. The key is padded to 16 digits, so "0000012345" becomes
    ''' "0000000000012345". The message is padded to 200 characters and then cut to 100, so every
    ''' entry has the same width; Pula adds an extra line break.
    ''' </summary>
    Public Sub EscreveLog(ByVal Equipamento As String, ByVal Cartao As String, ByVal Pula As Boolean, ByVal Parametro As String)
        FileOpen(25, Application.StartupPath & "\Log_Bio.txt", OpenMode.Append)
        PrintLine(25, Today.ToShortDateString + " - " + DateTime.Now.ToLongTimeString + " - " + Equipamento + " - " + Format(Val(Trim(Cartao)), "0000000000000000") + " - " + Mid(Parametro.PadRight(200, " "c), 1, 100) & IIf(Pula = True, Chr(13) + Chr(10), ""))
        FileClose(25)
    End Sub

    ''' <summary>
    ''' Enables or disables every action control together. VerificaPermissao runs last so the two
    ''' delete buttons go back to the logged-in user's rights; when no credentials match, it leaves
    ''' them as set here.
    ''' </summary>
    Sub desabilitarControles(ByVal valor As Boolean)
        cmbEquipamentos.Enabled = valor
        cmbEmpresa.Enabled = valor
        chkTodas.Enabled = valor
        dgvFuncionarios.Enabled = valor
        chkSelecionarTodos.Enabled = valor

        btnEnviaBio.Enabled = valor
        btnRecebeBio.Enabled = valor
        btnExcluiBioBD.Enabled = valor
        btnExcluiBioEquip.Enabled = valor
        btnFuncBioCatraca.Enabled = valor

        VerificaPermissao()
    End Sub

    ''' <summary>
    ''' Sends the templates stored in digitais to the device for each checked employee.
    ''' </summary>
    Private Sub btnEnviaBio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnviaBio.Click
        Try
            If VerificaFuncSelecionado() = False Then
                MsgBox("Nenhum funcionário foi selecionado.", MsgBoxStyle.Information, "Atenção")
                Exit Sub
            End If

            If CriaArqEsperar() = False Then
                MsgBox("O processo não pôde ser concluído.")
                Exit Sub
            End If

            Dim consulta As clsBD

            ' One clsBD instance serves every template lookup in the loop.
            consulta = New clsBD
            Dim Cartao As String = String.Empty

            Dim DIGITAL As Byte() = New Byte(843) {}
            Dim qtdebio As Integer
            Dim qtdefunc As Integer
            qtdefunc = 0
            qtdebio = 0

            desabilitarControles(False)

            If dgvFuncionarios.Rows.Count > 0 Then
                If Conectar() = True Then
                    qtdebio = 0
                    Call Progresso()
                    For Each row As DataGridViewRow In dgvFuncionarios.Rows
                        If row.Cells(0).Value = True Then
                            qtdefunc = qtdefunc + 1
                            If Global_Cod_Referencia_Bio = "Cracha" Then
                                If row.Cells(3).Value.ToString <> Nothing Then
                                    Cartao = Mid(row.Cells(3).Value.ToString(), 7, 10)
                                Else
                                    pgbProgresso.Increment(1)
                                    Continue For
                                End If
                            Else
                                If row.Cells(2).Value.ToString() <> Nothing Then
                                    Cartao = Format(Val(row.Cells(2).Value.ToString), "0000000000")
                                Else
                                    pgbProgresso.Increment(1)
                                    Continue For
                                End If
                            End If


                            ' Reads the stored template by key; an employee without one is
                            ' skipped, and this Continue For also bypasses the bar increment at
                            ' the end of the loop.
                            Dim DigitalEnviar As DataTable = consulta.RetornaTabela("SELECT * FROM digitais WHERE cracha = '" & Cartao & "'", True)
                            If DigitalEnviar.Rows.Count = 0 Then Continue For

                            ' Turns "12,0,255" back into the bytes {12, 0, 255}; a value above 255
                            ' or an empty template throws, which lands in the Catch below.
                            DIGITAL = convertStrToByteArray(DigitalEnviar.Rows.Item(0).Item("Template").ToString)

                            Ret = Biblioteca_Brimeno.EnviarUsuarioBio(Mid(cmbEquipamentos.Text, 1, 4), DIGITAL)
                            ' Short pause after sending, before the confirmation is polled.
                            System.Threading.Thread.Sleep(20)
                            If Ret = 0 Then
                                Dim Fim As Date = Now.AddSeconds(5)
                                Do
                                    ' The confirmation is checked with argument 0 and then with 1;
                                    ' either returning 0 counts as sent, and the loop repeats only
                                    ' while the last reply is 128 within five seconds.
                                    Ret = Biblioteca_Brimeno.UsuarioFoiEnviado(Mid(cmbEquipamentos.Text, 1, 4), 0)
                                    If Ret = 0 Then
                                        qtdebio = qtdebio + 1
                                        Exit Do
                                    Else
                                        Ret = Biblioteca_Brimeno.UsuarioFoiEnviado(Mid(cmbEquipamentos.Text, 1, 4), 1)
                                        If Ret = 0 Then
                                            qtdebio = qtdebio + 1
                                            Exit Do
                                        End If
                                    End If
                                Loop While (Ret = 128 And Now < Fim)
                            End If
                            Application.DoEvents()
                        End If
                        pgbProgresso.Increment(1)
                    Next
                    FinalizaConexao()

                    lstResultados.Items.Add("Finalizando...")
                    lstResultados.SelectedIndex = lstResultados.Items.Count - 1
                End If

            End If
            FecharArqTerminou()

            CarregarGrid()
            chkSelecionarTodos.Checked = False
            lstResultados.SelectedIndex = lstResultados.Items.Count - 1
            MsgBox("Processo concluído.", MsgBoxStyle.Information, "Êxito")

            Call resetProgresso()
            desabilitarControles(True)

            lstResultados.Items.Add("Biometrias de " + qtdebio.ToString + " (de " & qtdefunc & ")" & IIf(qtdebio = 1, " Funcionário", " Funcionários") & " foram enviadas com sucesso.")
            lstResultados.SelectedIndex = lstResultados.Items.Count - 1
        Catch
            ' A failure frees the port and the controls and says so.
            FinalizaConexao()
            FecharArqTerminou()
            desabilitarControles(True)
            MsgBox("O processo não pôde ser concluído.", MsgBoxStyle.Information, "Atenção")
        End Try
    End Sub

    ''' <summary>
    ''' Removes templates from the device for each checked employee, after a yes or no confirmation.
    ''' </summary>
    Private Sub btnExcluiBioEquip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluiBioEquip.Click
        Try
            If VerificaFuncSelecionado() = False Then
                MsgBox("Nenhum funcionário foi selecionado.", MsgBoxStyle.Information, "Atenção")
                Exit Sub
            End If

            If MsgBox("Deseja realmente excluir?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Atenção") = MsgBoxResult.No Then
                Exit Sub
            End If

            If CriaArqEsperar() = False Then
                MsgBox("O processo não pôde ser concluído.")
                Exit Sub
            End If

            Dim Cartao As String = String.Empty
            Dim qtdebio As Integer
            Dim qtdefunc As Integer
            qtdefunc = 0
            qtdebio = 0

            desabilitarControles(False)

            If dgvFuncionarios.Rows.Count > 0 Then
                If Conectar() = True Then
                    qtdebio = 0
                    Call Progresso()
                    For Each row As DataGridViewRow In dgvFuncionarios.Rows
                        If row.Cells(0).Value = True Then
                            qtdefunc = qtdefunc + 1
                            If Global_Cod_Referencia_Bio = "Cracha" Then
                                If row.Cells(3).Value.ToString <> Nothing Then
                                    Cartao = Mid(row.Cells(3).Value.ToString(), 7, 10)
                                Else
                                    pgbProgresso.Increment(1)
                                    Continue For
                                End If
                            Else
                                If row.Cells(2).Value.ToString <> Nothing Then
                                    Cartao = Format(Val(row.Cells(2).Value.ToString), "0000000000")
                                Else
                                    pgbProgresso.Increment(1)
                                    Continue For
                                End If
                            End If
                            ' If the delete request itself is refused, nothing is counted or
                            ' logged for the row.
                            Ret = Biblioteca_Brimeno.SolicitarExclusaoUsuario(Mid(cmbEquipamentos.Text, 1, 4), Cartao)
                            If Ret = 0 Then
                                Dim Fim As Date = Now.AddSeconds(5)
                                Do
                                    Ret = Biblioteca_Brimeno.UsuarioFoiExcluido(Mid(cmbEquipamentos.Text, 1, 4), 0)
                                    If Ret = 0 Then
                                        qtdebio = qtdebio + 1
                                        Exit Do
                                    End If
                                Loop While (Ret = 128 And Now < Fim)
                                ' After the poll, only code 132 is logged as having no biometric;
                                ' any other failure leaves no log entry.
                                If Ret <> 0 Then
                                    If (Ret = 132) Then
                                        Call EscreveLog(Mid(cmbEquipamentos.Text, 1, 4), Cartao, False, "Não tem biometria")
                                    End If
                                End If
                            End If
                            Application.DoEvents()
                        End If
                        pgbProgresso.Increment(1)
                    Next
                    FinalizaConexao()

                    lstResultados.Items.Add("Finalizando...")
                    lstResultados.SelectedIndex = lstResultados.Items.Count - 1
                End If

            End If
            FecharArqTerminou()

            CarregarGrid()
            chkSelecionarTodos.Checked = False
            lstResultados.SelectedIndex = lstResultados.Items.Count - 1
            MsgBox("Processo concluído.", MsgBoxStyle.Information, "Êxito")

            Call resetProgresso()
            desabilitarControles(True)

            lstResultados.Items.Add("Biometrias de " + qtdebio.ToString + " (de " & qtdefunc & ")" & IIf(qtdebio = 1, " Funcionário", " Funcionários") & " foram excluídas do Equipamento com sucesso.")
            lstResultados.SelectedIndex = lstResultados.Items.Count - 1
        Catch
            ' A failure frees the port and the controls and says so.
            FinalizaConexao()
            FecharArqTerminou()
            desabilitarControles(True)
            MsgBox("O processo não pôde ser concluído.", MsgBoxStyle.Information, "Atenção")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes templates from the database only, so it needs no device connection, no
    ''' CriaArqEsperar and no port cleanup, and it runs without a Try block.
    ''' </summary>
    Private Sub btnExcluiBioBD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluiBioBD.Click
        If VerificaFuncSelecionado() = False Then
            MsgBox("Nenhum funcionário foi selecionado.", MsgBoxStyle.Information, "Atenção")
            Exit Sub
        End If

        If MsgBox("Deseja realmente excluir?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Atenção") = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim consulta As clsBD

        consulta = New clsBD
        Dim Cartao As String = String.Empty
        Dim qtdebio As Integer
        Dim qtdefunc As Integer
        qtdefunc = 0
        qtdebio = 0

        desabilitarControles(False)

        If dgvFuncionarios.Rows.Count > 0 Then
            qtdebio = 0
            Call Progresso()
            For Each row As DataGridViewRow In dgvFuncionarios.Rows
                If row.Cells(0).Value = True Then
                    qtdefunc = qtdefunc + 1
                    If Global_Cod_Referencia_Bio = "Cracha" Then
                        If row.Cells(3).Value.ToString <> Nothing Then
                            Cartao = Mid(row.Cells(3).Value.ToString(), 7, 10)
                        Else
                            pgbProgresso.Increment(1)
                            Continue For
                        End If
                    Else
                        If row.Cells(2).Value.ToString() <> Nothing Then
                            Cartao = Format(Val(row.Cells(2).Value.ToString), "0000000000")
                        Else
                            pgbProgresso.Increment(1)
                            Continue For
                        End If
                    End If

                    ' Deletes every digitais row with that key; the count goes up whether or not a
                    ' row existed.
                    consulta.Excluir("Digitais", "Cracha = '" & Cartao & "'")
                    qtdebio = qtdebio + 1
                    Application.DoEvents()
                End If
                pgbProgresso.Increment(1)
            Next

            lstResultados.Items.Add("Finalizando...")
            lstResultados.SelectedIndex = lstResultados.Items.Count - 1
        End If

        CarregarGrid()
        chkSelecionarTodos.Checked = False
        MsgBox("Processo concluído.", MsgBoxStyle.Information, "Êxito")

        Call resetProgresso()
        desabilitarControles(True)

        lstResultados.Items.Add("Biometrias de " + qtdebio.ToString + " (de " & qtdefunc & ")" & IIf(qtdebio = 1, " Funcionário", " Funcionários") & " foram excluídas do Banco de Dados com sucesso.")
        lstResultados.SelectedIndex = lstResultados.Items.Count - 1
    End Sub

    ''' <summary>
    ''' Dispose closes the form and releases it.
    ''' </summary>
    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Dispose()
    End Sub

    Private Sub btnBarra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBarra.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub btnPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPesquisa.Click

    End Sub

    ''' <summary>
    ''' Fills the combo with "number - description" for active biometric devices, sorted by number,
    ''' and returns False when the combo ends up empty. NomeCombo is untyped, so Items is resolved
    ''' at run time.
    ''' </summary>
    Private Function CarregarComboEquip(ByVal NomeCombo) As Boolean

        Dim consulta As clsBD

        consulta = New clsBD

        Dim tabela As DataTable = consulta.RetornaTabela("SELECT numeroequipamento, descricao FROM cad_equipamento WHERE biometrico = 'S' AND ativo = 'S' ORDER BY numeroequipamento", True)

        Dim indice As Integer

        For indice = 0 To tabela.Rows.Count - 1
            NomeCombo.Items.Add(tabela.Rows(indice).Item("numeroequipamento") & " - " & tabela.Rows(indice).Item("descricao").ToString)
        Next

        If NomeCombo.Items.Count < 1 Then
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Same pattern for companies, written as "code - name"; CarregarGrid later uses the first four
    ''' characters of the text to filter employees.
    ''' </summary>
    Private Function CarregarComboEmpresa(ByVal NomeCombo) As Boolean
        Dim consulta As clsBD

        consulta = New clsBD

        Dim tabela As DataTable = consulta.RetornaTabela("SELECT codempresa, razao FROM cad_empresas", True)

        Dim indice As Integer

        For indice = 0 To tabela.Rows.Count - 1
            NomeCombo.Items.Add(tabela.Rows(indice).Item("codempresa") & " - " & tabela.Rows(indice).Item("razao").ToString)
        Next

        If NomeCombo.Items.Count < 1 Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Rebinds the grid to the employees of the selected company, or of all companies, then labels
    ''' each row's Biometria cell. The label is "Sim (n)" with the count of digitais rows for its
    ''' key, "Não" when there are none, or "ERRO" when the key column is empty.
    ''' </summary>
    Private Sub CarregarGrid()
        Dim consulta As clsBD
        consulta = New clsBD

        Dim Digitais As DataTable

        Try
            dgvFuncionarios.Visible = False
            Dim Funcionarios As DataTable
            If chkTodas.Checked = False Then
                Funcionarios = consulta.RetornaTabela("SELECT codigo, cracha, nome FROM cad_funcionarios WHERE codempresa = '" + Mid(cmbEmpresa.Text, 1, 4) + "' ORDER BY codigo", True)
            Else
                Funcionarios = consulta.RetornaTabela("SELECT codigo, cracha, nome FROM cad_funcionarios ORDER BY codigo", True)
            End If
            ' Right after binding, grid rows are in the same order as the DataTable, which the
            ' index loop below relies on to label the matching grid row.
            dgvFuncionarios.DataSource = Funcionarios

            dgvFuncionarios.Columns("nome").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            Dim indice As Integer
            For indice = 0 To Funcionarios.Rows.Count - 1
                ' Global_Cod_Referencia_Bio doubles as the column name, so its value must be
                ' "Codigo" or "Cracha"; the key is built the same way as in the device loops.
                If Funcionarios.Rows.Item(indice).Item(Global_Cod_Referencia_Bio).ToString <> Nothing Then

                    If Global_Cod_Referencia_Bio = "Codigo" Then
                        Digitais = consulta.RetornaTabela("SELECT * FROM digitais where Cracha = '" & Format(Val(Funcionarios.Rows.Item(indice).Item(Global_Cod_Referencia_Bio).ToString), "0000000000") & "'", False)
                    Else
                        Digitais = consulta.RetornaTabela("SELECT * FROM digitais where Cracha = '" & Mid(Funcionarios.Rows.Item(indice).Item(Global_Cod_Referencia_Bio).ToString, 7, 10) & "'", False)
                    End If

                    If Digitais.Rows.Count > 0 Then
                        dgvFuncionarios.Rows(indice).Cells("Biometria").Value = "Sim (" + Digitais.Rows.Count.ToString + ")"
                    Else
                        dgvFuncionarios.Rows(indice).Cells("Biometria").Value = "Não"
                    End If
                Else
                    dgvFuncionarios.Rows(indice).Cells("Biometria").Value = "ERRO"
                End If
            Next
        Catch

            MsgBox("Não foi possível carregar os funcionários.", MsgBoxStyle.Information, "Anteção")
        Finally
            ' desconecta runs in Finally, so the connection is released even when a query fails.
            consulta.desconecta()
            dgvFuncionarios.Visible = True
        End Try



        ' Clears the select-all box after each reload.
        chkSelecionarTodos.Checked = False
    End Sub

    ''' <summary>
    ''' Divides the millisecond tick count by 1000 to give seconds for Conectar's timeout.
    ''' </summary>
    Private Function RetornarSegundosSys() As Single
        RetornarSegundosSys = Variaveis.GetTickCount() / 1000
    End Function


    ''' <summary>
    ''' Opens the communication port and pings the selected device until it answers or 15 seconds
    ''' pass; returns True only when the last ping returned 0.
    ''' </summary>
    Private Function Conectar() As Boolean
        Dim consulta As clsBD
        Dim SegundosFim As Single

        consulta = New clsBD
        DefinirTipoConexao(Global_TipoConexao)

        ' Closing first keeps a port left open by an earlier action from blocking the new open.
        FecharPortaComunicacao()


        lstResultados.Items.Add("Conectando...")
        lstResultados.SelectedIndex = lstResultados.Items.Count - 1
        Ret = Biblioteca_Brimeno.AbrirPortaComunicacao(Global_PortaComunicacao)

        If Ret = 0 Then
            ' Example: with the tick count at 1,000,000 ms the deadline is 1015 s, which allows at
            ' most about 150 pings spaced 100 ms apart.
            SegundosFim = RetornarSegundosSys() + 15

            Do
                Ret = Biblioteca_Brimeno.Ping(Mid(cmbEquipamentos.Text, 1, 4))
                System.Threading.Thread.Sleep(100)
            Loop While (RetornarSegundosSys() <= SegundosFim And Not (Ret = 0))

            If Ret = 0 Then
                lstResultados.Items.Add("Conectado OK.")
                lstResultados.SelectedIndex = lstResultados.Items.Count - 1
            Else
                lstResultados.Items.Add("Não conectou.")
                lstResultados.SelectedIndex = lstResultados.Items.Count - 1
            End If

            Return (Ret = 0)
        Else
            ' A failed open logs its return code and returns False without pinging.
            lstResultados.Items.Add("Erro ao conectar: O Retorno é igual a " & Ret)
        End If
        Return False

    End Function

    Private Sub FinalizaConexao()
        FecharPortaComunicacao()
    End Sub

    ''' <summary>
    ''' Turns bytes into their decimal values joined by commas, so {12, 0, 255} gives "12,0,255";
    ''' this is the text stored in the template column.
    ''' </summary>
    Function convertByteArrayToStr(ByVal bytes As Byte()) As String
        Return Join(Array.ConvertAll(bytes, Function(x) CStr(x)), ",")
    End Function

    ''' <summary>
    ''' Inverse of convertByteArrayToStr: splits on commas and converts each part with CInt and then
    ''' CByte.
    ''' </summary>
    Function convertStrToByteArray(ByVal template As String) As Byte()
        Return Array.ConvertAll(template.Split(","c), Function(x) CByte(CInt(x)))
    End Function

    ''' <summary>
    ''' Updates the template when a row for the key exists and otherwise inserts the key and
    ''' template, so receiving twice does not add a second row.
    ''' </summary>
    Private Sub InserirAlterarDigital(ByVal Cracha As String, ByVal Template As String)
        Dim consulta As clsBD

        consulta = New clsBD
        Dim dados As DataTable = consulta.RetornaTabela("SELECT * FROM digitais WHERE cracha = '" & Cracha & "'", False)
        If dados.Rows.Count > 0 Then
            consulta.Atribuicao(0) = "template = '" & Template & "'"
            consulta.Alterar("digitais", "cracha = '" & Cracha & "'")
        Else
            consulta.Atribuicao(0) = "cracha = '" & Cracha & "'"
            consulta.Atribuicao(1) = "template = '" & Template & "'"
            consulta.Incluir("digitais")
        End If
    End Sub

    ''' <summary>
    ''' Runs on every start; the Catch discards the error raised when the table already exists,
    ''' along with any other error.
    ''' </summary>
    Private Sub CriarTabelaDigiatis()
        Dim consulta As clsBD
        consulta = New clsBD
        Try
            consulta.ExecutaScalar("CREATE TABLE digitais (cracha VARCHAR(10), template VARCHAR (5064))", True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns True at the first checked row; an empty grid gives False.
    ''' </summary>
    Private Function VerificaFuncSelecionado() As Boolean
        For Each row As DataGridViewRow In dgvFuncionarios.Rows
            If row.Cells(0).Value = True Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Recomputes the Biometria labels from a single query of all digitais, filtering in memory
    ''' with DataTable.Select instead of running one query per row as CarregarGrid does.
    ''' </summary>
    Private Sub ManterBioPreenchido()
        Try
            dgvFuncionarios.Visible = False
            Application.DoEvents()
            Dim consulta As clsBD
            Dim Digitais
            consulta = New clsBD
            Dim DadosDigitais As DataTable
            DadosDigitais = consulta.RetornaTabela("SELECT * FROM digitais", True)

            Dim indice As Integer
            For indice = 0 To dgvFuncionarios.Rows.Count - 1
                ' The key is read from the Cracha cell in both modes.
                If dgvFuncionarios.Rows.Item(indice).Cells("Cracha").Value.ToString <> Nothing Then
                    If Global_Cod_Referencia_Bio = "Codigo" Then
                        Digitais = DadosDigitais.Select("Cracha = '" + Format(Val(dgvFuncionarios.Rows.Item(indice).Cells("Cracha").Value.ToString), "0000000000") + "'")
                    Else
                        Digitais = DadosDigitais.Select("Cracha = '" + Mid(dgvFuncionarios.Rows.Item(indice).Cells("Cracha").Value, 7, 10).ToString + "'")
                    End If


                    ' Digitais is untyped, so length is resolved at run time on the DataRow array
                    ' that Select returns.
                    If Digitais.length > 0 Then
                        dgvFuncionarios.Rows.Item(indice).Cells("Biometria").Value = "Sim (" + Digitais.length.ToString + ")"
                    Else
                        dgvFuncionarios.Rows.Item(indice).Cells("Biometria").Value = "Não"
                    End If
                Else
                    dgvFuncionarios.Rows.Item(indice).Cells("Biometria").Value = "ERRO"
                End If
            Next
        Catch
            MsgBox("Não foi possível carregar os funcionários.", MsgBoxStyle.Information, "Anteção")
        Finally
            dgvFuncionarios.Visible = True
            Application.DoEvents()
        End Try

    End Sub

    ''' <summary>
    ''' Shows the bar and its label and sets Maximum to the number of checked rows.
    ''' </summary>
    Private Sub Progresso()
        Dim qtde As Integer
        qtde = 0
        pgbProgresso.Value = 0
        pgbProgresso.Visible = True
        lblProgresso.Visible = True
        For Each row As DataGridViewRow In dgvFuncionarios.Rows
            If row.Cells(0).Value = True Then
                qtde = qtde + 1
            End If
        Next
        pgbProgresso.Maximum = qtde
    End Sub

    ''' <summary>
    ''' Hides the bar and its label and sets the value back to zero.
    ''' </summary>
    Public Sub resetProgresso()
        pgbProgresso.Value = 0
        pgbProgresso.Visible = False
        lblProgresso.Visible = False
    End Sub

    ''' <summary>
    ''' Returns True when any password record exists, which is what makes Load demand a login.
    ''' </summary>
    Private Function SenhasCadastradas() As Boolean
        Dim Consulta As clsBD
        Dim DadosFuncionarios As DataTable

        Consulta = New clsBD

        DadosFuncionarios = Consulta.RetornaTabela("SELECT * FROM cad_senhas", True)

        If DadosFuncionarios.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Looks up the current Usuario and Senha in cad_senhas, with single quotes doubled, and sets
    ''' the two delete buttons from the ExBioEquip and ExBioBD flags, enabling each only for "S".
    ''' When no row matches, both buttons keep their current state.
    ''' </summary>
    Public Sub VerificaPermissao()
        Dim Consulta As clsBD
        Dim DadosFuncionarios As DataTable

        Consulta = New clsBD

        DadosFuncionarios = Consulta.RetornaTabela("SELECT * FROM cad_senhas where Login = '" + Replace(Usuario, "'", "''") + "' and Senha = '" + Replace(Senha, "'", "''") + "'", True)
        If DadosFuncionarios.Rows.Count > 0 Then
            If DadosFuncionarios.Rows(0).Item("ExBioEquip").ToString = "S" Then
                btnExcluiBioEquip.Enabled = True
            Else
                btnExcluiBioEquip.Enabled = False
            End If

            If DadosFuncionarios.Rows(0).Item("ExBioBD").ToString = "S" Then
                btnExcluiBioBD.Enabled = True
            Else
                btnExcluiBioBD.Enabled = False
            End If


        End If


    End Sub

    ''' <summary>
    ''' Runs on the first mouse move after a left press on the header, calls Funcoes.moverForm and
    ''' then detaches itself, so each press leads to one call.
    ''' </summary>
    Private Sub arrastaFormulario(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Funcoes.moverForm(Me)
        RemoveHandler hdrManutencao.MouseMove, AddressOf Me.arrastaFormulario
    End Sub

    ''' <summary>
    ''' Attaches the move handler on a left press; each new press attaches it again.
    ''' </summary>
    Private Sub hdkFuncionarios_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdrManutencao.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            AddHandler hdrManutencao.MouseMove, AddressOf Me.arrastaFormulario
        End If
    End Sub

    ''' <summary>
    ''' Lists which employees of the selected company, or of all companies, have a template on the
    ''' device, without storing anything. Employees are read straight from the database, so the grid
    ''' checkboxes play no part.
    ''' </summary>
    Private Sub btnFuncBioCatraca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFuncBioCatraca.Click
        Try
            Dim consulta As clsBD
            Dim Dados As DataTable
            consulta = New clsBD

            If chkTodas.Checked = False Then
                ' The columns come back as codigo, cracha and nome, so row(0), row(1) and row(2)
                ' below are code, badge and name.
                Dados = consulta.RetornaTabela("SELECT codigo, cracha, nome FROM cad_funcionarios WHERE codempresa = '" + Mid(cmbEmpresa.Text, 1, 4) + "' ORDER BY codigo", True)
            Else
                Dados = consulta.RetornaTabela("SELECT codigo, cracha, nome FROM cad_funcionarios ORDER BY codigo", True)
            End If

            If CriaArqEsperar() = False Then
                MsgBox("O processo não pôde ser concluído.")
                Exit Sub
            End If

            Dim Cartao As String = String.Empty
            Dim DIGITAL As Byte() = New Byte(843) {}
            Dim qtdebio As Integer
            Dim qtdefunc As Integer

            qtdefunc = 0
            qtdebio = 0

            desabilitarControles(False)

            If Dados.Rows.Count > 0 Then
                If Conectar() = True Then
                    qtdebio = 0
                    Call Progresso()
                    ' Replaces Progresso's checked-row count, because every employee row is
                    ' queried here.
                    pgbProgresso.Maximum = Dados.Rows.Count
                    For Each row As Object In Dados.Rows
                        If row(0).ToString <> "" Then
                            qtdefunc = qtdefunc + 1
                            If Global_Cod_Referencia_Bio = "Cracha" Then
                                If row(1).ToString <> Nothing Then
                                    Cartao = Mid(row(1).ToString(), 7, 10)
                                Else
                                    pgbProgresso.Increment(1)
                                    Continue For
                                End If
                            Else
                                If row(0).ToString <> Nothing Then
                                    Cartao = Format(Val(row(0).ToString), "0000000000")
                                Else
                                    pgbProgresso.Increment(1)
                                    Continue For
                                End If
                            End If
                            Ret = Biblioteca_Brimeno.SolicitarUsuarioCadastradoBio(Mid(cmbEquipamentos.Text, 1, 4), Cartao)
                            If Ret = 0 Then
                                Dim Fim As Date = Now.AddSeconds(5)
                                Do
                                    Ret = Biblioteca_Brimeno.ReceberUsuarioCadastradoBio(Mid(cmbEquipamentos.Text, 1, 4), 0, DIGITAL)
                                    If Ret = 0 Then
                                        ' Only successful receives are listed, as "code - badge -
                                        ' name".
                                        frmListaFuncBioCatraca.lstFunc.Items.Add(row(0).ToString & " - " & row(1).ToString & " - " & row(2).ToString)
                                        qtdebio = qtdebio + 1
                                        Exit Do
                                    Else
                                        If Ret <> 128 Then
                                            Call EscreveLog(Mid(cmbEquipamentos.Text, 1, 4), Cartao, False, "Erro ao receber biometria.")
                                        End If
                                    End If
                                Loop While (Ret = 128 And Now < Fim)
                            Else
                                Call EscreveLog(Mid(cmbEquipamentos.Text, 1, 4), Cartao, False, "Não tem biometria")
                            End If
                            Application.DoEvents()
                        End If
                        pgbProgresso.Increment(1)
                    Next
                    FinalizaConexao()
                    ' The port and FecharArqTerminou are released before the modal list opens, so
                    ' the list can stay open without holding the device.
                    FecharArqTerminou()

                    lstResultados.Items.Add("Finalizando...")
                    lstResultados.SelectedIndex = lstResultados.Items.Count - 1
                    resetProgresso()

                    ' Shows the collected employees modally; the grid reloads only after the list
                    ' closes.
                    frmListaFuncBioCatraca.ShowDialog()

                    CarregarGrid()
                    chkSelecionarTodos.Checked = False

                    lstResultados.Items.Add("Processo concluído.")
                    lstResultados.SelectedIndex = lstResultados.Items.Count - 1
                Else
                    ' Branches that skip the loop still call FecharArqTerminou to match the
                    ' earlier CriaArqEsperar.
                    FecharArqTerminou()
                End If
            Else
                FecharArqTerminou()
            End If
            desabilitarControles(True)
        Catch
            ' A failure frees the port and the controls and says so.
            FinalizaConexao()
            FecharArqTerminou()
            desabilitarControles(True)
            MsgBox("O processo não pôde ser concluído.", MsgBoxStyle.Information, "Atenção")
        End Try
    End Sub
End Class
