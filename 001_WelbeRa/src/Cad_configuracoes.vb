' Edits the turnstile and reader settings for equipment code 1 and stores them in three tables:
' Cad_Config_Catraca holds per-equipment settings, PARAMETROS holds shared login, USB-card and
' biometric settings, and CAD_EQUIPAMENTO holds reader type and digit count. On load the combo
' lists are filled first, then CarregaParametro, CarregaConfig and CarregaConfigEquipamentos copy
' stored values into the controls, in that order. TabPage1 is disabled except in edit mode:
' Alterar reloads and enables it, Salvar validates and writes all three tables, and Cancelar
' reloads from the database. Combo positions are stored as numbers, so the order in which items
' are added here is the stored encoding.
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Public Class Cad_configuracoes
    ''' <summary>
    ''' The combo items must be added before CarregaConfig and CarregaConfigEquipamentos assign
    ''' SelectedIndex from stored numbers, or those assignments would be out of range.
    ''' CarregaConfigEquipamentos runs last, so its TIPOLEITOR and QTDDIGITOS values replace the
    ''' ones CarregaConfig set.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FecharBanco()
        AbrirBanco()
        Me.TabPage1.Enabled = False
        ' Fixed equipment code; CarregaConfig and both saves filter Equipamento by this text, so
        ' it must be set before CarregaConfig runs.
        Me.txtcodigoequipamento.Text = 1
        ' Positions 0, 1 and 2 correspond to the stored FUNCDEFAULT values 10, 11 and 12 in
        ' CarregaConfig.
        With txtfuncaodefaul.Items
            .Add("10 - Registrar sempre como entrada.")
            .Add("11 - Registrar sempre como saída. ")
            .Add("12 - Libera a catraca nos dois sentidos e registra o bilhete conforme o sentido giro. ")
        End With
        ' The position is saved as TIPOLEITOR. Index 0 uses a configurable digit count, index 2
        ' forces 14 digits on save, and index 3 shows the widegan check.
        With cmbTipoLeitor.Items
            .Add("Leitor de código de barras(Default)")
            .Add("Leitor Magnético")
            .Add("Leitor proximidade AbaTrack2")
            .Add("Leitor proximidade Wiegand")
            .Add("Leitor proximidade Smart Card")
        End With

        ' Saved as FormaComunicacao by index; for example, a stored "2" selects the fixed-port
        ' TCP/IP item.
        With cmbFormaComunicacao.Items
            .Add("Comunicação serial, RS-232/485")
            .Add("Comunicação TCP/IP com porta variável")
            .Add("Comunicação TCP/IP com porta fixa (Default")
            .Add("Comunicação via modem")
            .Add("Comunicação via TopPendrive")
        End With

        CarregaParametro()
        ' CarregaParametro does not touch checkSapSREPInc, so this reflects the check's initial
        ' state; CarregaConfig later overwrites both the check and txtusasapewin from the row.
        If checkSapSREPInc.Checked = True Then
            txtusasapewin.Text = "S"
            gpbCaminhoBD.Enabled = True
        Else
            txtusasapewin.Text = "N"
            gpbCaminhoBD.Enabled = False
        End If
        btnAlterar.Enabled = True
        btnSalvar.Enabled = False
        btnCancelar.Enabled = False
        CarregaConfig()
        ' Enabling and then disabling leaves TabPage1 read-only until Alterar is pressed.
        TabPage1.Enabled = True
        TabPage1.Enabled = False
        CarregaConfigEquipamentos()
    End Sub

    ''' <summary>
    ''' Writes only communication, port, UsaSapewin and CaminhoBase for the current code. Single
    ''' quotes in the two free-text fields are doubled so the values stay inside their SQL literals.
    ''' </summary>
    Private Sub btn_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim SqlStr As String = ""
        SqlStr = SqlStr & " UPDATE Cad_Config_Catraca"
        SqlStr = SqlStr & " SET Equipamento   = '" & txtcodigoequipamento.Text & "',  "
        SqlStr = SqlStr & " FormaComunicacao= '" & cmbFormaComunicacao.SelectedIndex & "',  "
        SqlStr = SqlStr & " PortaComunicacao= '" & Replace(txtPortaComunicacao.Text, "'", "''") & "',  "
        SqlStr = SqlStr & " UsaSapewin= '" & txtusasapewin.Text & "',  "
        SqlStr = SqlStr & " CaminhoBase= '" & Replace(txtCaminhoBD.Text, "'", "''") & "',  "
        SqlStr = SqlStr & " LiberaCrachancadastrado= '1' "
        SqlStr = SqlStr & " WHERE Equipamento   = '" & Me.txtcodigoequipamento.Text & "'  "
        ExecutarComando(SqlStr)
        btnAlterar.Enabled = True
        btnSalvar.Enabled = False
        btnCancelar.Enabled = False

        ' confirma is set outside this form. The controls are reloaded only when it equals 1;
        ' otherwise the typed values stay on screen.
        If confirma = 1 Then
            Me.TabPage1.Enabled = False
            CarregaConfig()
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Enters edit mode without reloading, unlike btn_alterar_Click_1, which refreshes from the
    ''' database first.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.TabPage1.Enabled = True
        btnAlterar.Enabled = False
        btnSalvar.Enabled = True
        btnCancelar.Enabled = True
    End Sub

    ''' <summary>
    ''' Discards edits by reading the stored row back over the controls.
    ''' </summary>
    Private Sub btn_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.TabPage1.Enabled = False
        CarregaConfig()
        btnAlterar.Enabled = True
        btnSalvar.Enabled = False
        btnCancelar.Enabled = False
    End Sub

    ''' <summary>
    ''' Unchecking clears txtCaminhoBD, so the next save writes an empty CaminhoBase; the S/N text
    ''' is what the saves store in UsaSapewin.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkSapSREPInc.CheckedChanged
        If checkSapSREPInc.Checked = True Then
            gpbCaminhoBD.Enabled = True
            txtusasapewin.Text = "S"
        Else
            gpbCaminhoBD.Enabled = False
            txtCaminhoBD.Text = ""
            txtusasapewin.Text = "N"
        End If
    End Sub

    ''' <summary>
    ''' Loads every Cad_Config_Catraca row that matches the equipment code into the controls; if
    ''' there are several rows the last one wins, and if there are none the controls keep their
    ''' values. It then reads the first Parametros row for the USB card-reader settings. Numeric
    ''' columns go straight into SelectedIndex through Visual Basic's implicit string conversion, so
    ''' an empty value there raises InvalidCastException.
    ''' </summary>
    Private Sub CarregaConfig()
        Dim StrConexao As String = RetornaStrConexao()
        Dim strsql As String
        Dim cnn As New OleDbConnection(StrConexao)
        cnn.Open()
        Dim Ds As New Data.DataSet
        Dim da As New OleDbDataAdapter
        With da
            .TableMappings.Add("Table", "Cad_Config_Catraca")
            strsql = "Select * from Cad_Config_Catraca where Equipamento  = '" & Me.txtcodigoequipamento.Text & "'"
            Dim cmd As New OleDbCommand(strsql, cnn)
            cmd.CommandType = CommandType.Text
            .SelectCommand = cmd
            .Fill(Ds)
            .Dispose()
        End With
        ' Fill has already copied the rows into memory, so the DataTable stays usable after the
        ' DataSet is disposed and the connection is closed.
        Ds.AcceptChanges()
        Dim dt As DataTable
        dt = Ds.Tables(0)
        Ds.Dispose()
        cnn.Close()
        Dim row As DataRow
        For Each row In dt.Rows
            Me.txtcodigoequipamento.Text = row("Equipamento").ToString
            Me.cmbFormaComunicacao.SelectedIndex = (row("FormaComunicacao").ToString)
            Me.txtPortaComunicacao.Text = row("PortaComunicacao").ToString
            ' "S" checks widegan; on save a checked widegan forces 9 digits unless the reader is
            ' index 0 or 2.
            If row("FACILITYCODE").ToString = "S" Then
                widegan.Checked = True
            Else
                widegan.Checked = False
            End If
            Me.txtusasapewin.Text = row("UsaSapewin").ToString
            Me.txtCaminhoBD.Text = row("CaminhoBase").ToString
            Me.dudTempoOffline.Text = row("TEMPOSAIDAOFFLINE").ToString
            ' "2" means offline exit is on, matching the 2/1 that the save writes from checkOnOff;
            ' the time box is enabled only then.
            If row("SAIDAOFFLINE").ToString = "2" Then
                checkOnOff.Checked = True
                dudTempoOffline.Enabled = True
            Else
                checkOnOff.Checked = False
                dudTempoOffline.Enabled = False
            End If

            Me.txtCaminhoBD.Text = row("CaminhoBase").ToString
            If row("EmpCondominio").ToString = "S" Then
                checkComdominio.Checked = True
            Else
                checkComdominio.Checked = False
            End If
            ' Setting Checked raises the CheckedChanged handler when the state changes. Switching
            ' it to unchecked clears the txtCaminhoBD value just loaded above.
            If txtusasapewin.Text = "S" Then
                Me.checkSapSREPInc.Checked = True
            Else
                Me.checkSapSREPInc.Checked = False
            End If
            ' The string is converted and compared numerically: "10" gives index 0, "11" gives 1,
            ' "12" gives 2. Any other number leaves the previous selection.
            If row("FUNCDEFAULT").ToString = 10 Then
                Me.txtfuncaodefaul.SelectedIndex = 0
            ElseIf row("FUNCDEFAULT").ToString = 11 Then
                Me.txtfuncaodefaul.SelectedIndex = 1
            ElseIf row("FUNCDEFAULT").ToString = 12 Then
                Me.txtfuncaodefaul.SelectedIndex = 2
            End If
            ' This raises txttipoLeitor_SelectedIndexChanged, which can set the digit count to 6.
            ' The stored QTDDIGITOS is assigned on the next line so it replaces that value.
            cmbTipoLeitor.SelectedIndex = row("TIPOLEITOR").ToString
            Me.cmbQtdDigitos.Text = row("QTDDIGITOS").ToString

            ' The lower-case "s" matches what the variable-digit save writes. Slot texts are set
            ' after the check, because checking it runs chkQtdDigVariavel_CheckedChanged, which
            ' clears all four slots.
            If row("QtdVariavel").ToString = "s" Then
                chkQtdDigVariavel.Enabled = True
                chkQtdDigVariavel.Checked = True

                cmbQtdVariavel1.Text = row("QtdVariavel1").ToString

                ' Slot 2 is enabled in both branches, while slots 3 and 4 are enabled only when
                ' they hold a value. Setting Text can also change SelectedIndex and fire the
                ' slot-chaining handlers.
                If row("QtdVariavel2").ToString <> "" Then
                    cmbQtdVariavel2.Enabled = True
                    cmbQtdVariavel2.Text = row("QtdVariavel2").ToString
                Else
                    cmbQtdVariavel2.Enabled = True
                    cmbQtdVariavel2.SelectedIndex = -1
                End If

                If row("QtdVariavel3").ToString <> "" Then
                    cmbQtdVariavel3.Enabled = True
                    cmbQtdVariavel3.Text = row("QtdVariavel3").ToString
                Else
                    cmbQtdVariavel3.SelectedIndex = -1
                End If
                If row("QtdVariavel4").ToString <> "" Then
                    cmbQtdVariavel4.Enabled = True
                    cmbQtdVariavel4.Text = row("QtdVariavel4").ToString
                Else
                    cmbQtdVariavel4.SelectedIndex = -1
                End If


            Else
                ' In fixed-digit mode the four slot selections are emptied; the Enabled state of
                ' chkQtdDigVariavel is left unchanged.
                chkQtdDigVariavel.Checked = False

                cmbQtdVariavel1.SelectedIndex = -1
                cmbQtdVariavel2.SelectedIndex = -1
                cmbQtdVariavel3.SelectedIndex = -1
                cmbQtdVariavel4.SelectedIndex = -1
            End If

            ' Only an exact "N" unchecks the box; any other value, including empty, checks it.
            If row("NAOUSACATRACA").ToString = "N" Then
                chkNaoUsaCatraca.Checked = False
            Else
                chkNaoUsaCatraca.Checked = True
            End If
        Next
        ' Despite its name, this table holds Parametros. Only row 0 is read, and with no rows the
        ' USB controls keep their current state.
        Dim FormaComunicacao As DataTable = retTable("Select * from Parametros")
        If FormaComunicacao.Rows.Count > 0 Then
            ' The TipoCartaoLido strings map to cmbTipoCartaoLido positions 0 to 4, the same
            ' mapping the save uses in reverse. An unknown string unchecks the USB option even
            ' when UsaLeitorCartao is "S".
            If FormaComunicacao.Rows(0).Item("UsaLeitorCartao").ToString = "S" Then
                chkUsaLeitorUSB.Checked = True
                cmbTipoCartaoLido.Enabled = True
                If FormaComunicacao.Rows(0).Item("TipoCartaoLido").ToString = "CartaoAba" Then
                    chkUsaLeitorUSB.Checked = True
                    cmbTipoCartaoLido.Enabled = True
                    cmbTipoCartaoLido.SelectedIndex = 0
                ElseIf FormaComunicacao.Rows(0).Item("TipoCartaoLido").ToString = "CartaoSerial" Then
                    chkUsaLeitorUSB.Checked = True
                    cmbTipoCartaoLido.Enabled = True
                    cmbTipoCartaoLido.SelectedIndex = 1
                ElseIf FormaComunicacao.Rows(0).Item("TipoCartaoLido").ToString = "CartaoSerialKeypass" Then
                    chkUsaLeitorUSB.Checked = True
                    cmbTipoCartaoLido.Enabled = True
                    cmbTipoCartaoLido.SelectedIndex = 2
                ElseIf FormaComunicacao.Rows(0).Item("TipoCartaoLido").ToString = "CartaoWiegandFC" Then
                    chkUsaLeitorUSB.Checked = True
                    cmbTipoCartaoLido.Enabled = True
                    cmbTipoCartaoLido.SelectedIndex = 3
                ElseIf FormaComunicacao.Rows(0).Item("TipoCartaoLido").ToString = "CartaoWiegand" Then
                    chkUsaLeitorUSB.Checked = True
                    cmbTipoCartaoLido.Enabled = True
                    cmbTipoCartaoLido.SelectedIndex = 4
                Else
                    chkUsaLeitorUSB.Checked = False
                    cmbTipoCartaoLido.Enabled = False
                    cmbTipoCartaoLido.SelectedIndex = -1
                End If
            Else
                chkUsaLeitorUSB.Checked = False
                cmbTipoCartaoLido.Enabled = False
                cmbTipoCartaoLido.SelectedIndex = -1
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads every CAD_EQUIPAMENTO row and shows its reader type and digit count; with several rows
    ''' the last row's values stay on screen. It also writes a default reader type back to the table
    ''' when the stored one is missing.
    ''' </summary>
    Private Sub CarregaConfigEquipamentos()
        Dim StrConexao As String = RetornaStrConexao()
        Dim cnn As New OleDbConnection(StrConexao)
        cnn.Open()
        Dim Ds As New Data.DataSet
        Dim da As New OleDbDataAdapter
        With da
            .TableMappings.Add("Table", "CAD_EQUIPAMENTO")
            Dim strsql As String
            strsql = "Select * from CAD_EQUIPAMENTO"
            Dim cmd As New OleDbCommand(strsql, cnn)
            cmd.CommandType = CommandType.Text
            .SelectCommand = cmd
            .Fill(Ds)
            .Dispose()
        End With
        Ds.AcceptChanges()
        Dim dt As DataTable
        dt = Ds.Tables(0)
        Ds.Dispose()
        cnn.Close()
        Dim row As DataRow
        For Each row In dt.Rows

            ' "-1" is what an empty reader combo's SelectedIndex saves, and "" covers a null
            ' column. The UPDATE has no WHERE, so every row gets reader 0 and 6 digits. The
            ' in-memory row is patched so the index calculation below uses 6.
            If row("TIPOLEITOR").ToString = "-1" Or row("TIPOLEITOR").ToString = "" Then
                Dim SQLSTR As String = ""
                SQLSTR = SQLSTR & " UPDATE CAD_EQUIPAMENTO"
                SQLSTR = SQLSTR & " SET TIPOLEITOR  = '" & 0 & "', "
                SQLSTR = SQLSTR & " QTDDIGITOS = '" & 6 & "'  "
                ExecutarComando(SQLSTR)
                row("QTDDIGITOS") = 6
                cmbTipoLeitor.SelectedIndex = 0
            Else
                cmbTipoLeitor.SelectedIndex = row("TIPOLEITOR").ToString
            End If
            ' The index is the stored digit count minus 4: a count of 6 gives index 2 and 14 gives
            ' index 10. A count of 3 gives -1, which clears the selection, and a smaller count
            ' gives an index the ComboBox rejects.
            cmbQtdDigitos.SelectedIndex = CDbl((row("QTDDIGITOS").ToString)) - 4
            ' Only "S" shows the biometric reference combo and its Label6 caption.
            If row("BIOMETRICO").ToString = "S" Then
                Me.cmbCodRefBio.Visible = True
                Me.Label6.Visible = True
            Else
                Me.cmbCodRefBio.Visible = False
                Me.Label6.Visible = False
            End If
        Next
    End Sub
    ''' <summary>
    ''' Reads PARAMETROS into the login-prompt radios, the online-auto check and the biometric
    ''' reference combo. The defaults are set before the loop, so an empty table or empty columns
    ''' leave Nenhum selected and online-auto unchecked.
    ''' </summary>
    Private Sub CarregaParametro()
        Dim StrConexao As String = RetornaStrConexao()
        Dim strsql As String
        Dim cnn As New OleDbConnection(StrConexao)
        cnn.Open()
        Dim Ds As New Data.DataSet
        Dim da As New OleDbDataAdapter
        With da
            .TableMappings.Add("Table", "CAD_EQUIPAMENTO")
            strsql = "Select * from PARAMETROS"
            Dim cmd As New OleDbCommand(strsql, cnn)
            cmd.CommandType = CommandType.Text
            .SelectCommand = cmd
            .Fill(Ds)
            .Dispose()
        End With
        Ds.AcceptChanges()
        Dim dt As DataTable
        dt = Ds.Tables(0)
        Ds.Dispose()
        cnn.Close()

        rdbSenhaOnNenhum.Checked = True
        checkOnlineAuto.Checked = False

        Dim row As DataRow
        For Each row In dt.Rows
            ' "0", "1" and "2" select Ini, Fechar and Ambos. Any other value, including the "3"
            ' that the save writes, selects Nenhum, and an empty value keeps the default.
            If row("SOLICITALOGIN").ToString <> "" Then
                If row("SOLICITALOGIN").ToString = "0" Then
                    rdbSenhaOnIni.Checked = True
                ElseIf row("SOLICITALOGIN").ToString = "1" Then
                    rdbSenhaOnFechar.Checked = True
                ElseIf row("SOLICITALOGIN").ToString = "2" Then
                    rdbSenhaOnAmbos.Checked = True
                Else
                    rdbSenhaOnNenhum.Checked = True
                End If
            End If
            If row("ONLINEAUTO").ToString <> "" Then
                ' The check is only ever set here, never cleared, so it reflects a 1 in any row.
                ' Non-numeric text makes CDbl throw.
                If CDbl(row("ONLINEAUTO").ToString) = 1 Then
                    checkOnlineAuto.Checked = True
                End If
            End If
            ' "0" shows Código and every other value, including empty, shows Crachá. This mirrors
            ' the save, which writes 0 only for combo index 0.
            If row("CODREFBIO").ToString = "0" Then
                cmbCodRefBio.Text = "Código"
            Else
                cmbCodRefBio.Text = "Crachá"
            End If
        Next
    End Sub
    ''' <summary>
    ''' Validates first, and every rejected check exits before anything is written. It then logs the
    ''' change, normalizes the digit count and updates PARAMETROS. Next it works out the largest
    ''' variable slot, rewrites the Cad_Config_Catraca row in variable or fixed form, and finally
    ''' updates CAD_EQUIPAMENTO before returning the buttons to view mode.
    ''' </summary>
    Private Sub btn_salvar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click
        ' Variable mode needs at least slot 1, because the maximum below starts from it.
        If chkQtdDigVariavel.Checked And cmbQtdVariavel1.SelectedIndex = -1 Then
            MsgBox("É necessário definir pelo menos uma Quantidade Variável.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Atenção")
            cmbQtdVariavel1.Focus()
            Exit Sub
        End If

        Dim Qtd As Integer, Qtd1 As Integer, Qtd2 As Integer, Qtd3 As Integer, Qtd4 As Integer
        Dim SqlStr As String = ""
        Dim TipoCartao As String = "", UsaCatao As String = ""
        ' Positions 0 to 4 become the card-type strings that CarregaConfig maps back to positions.
        ' When the USB option is on, an unselected combo stops the save.
        If chkUsaLeitorUSB.Checked Then
            UsaCatao = "S"
            If cmbTipoCartaoLido.SelectedIndex = 0 Then
                TipoCartao = "CartaoAba"
            ElseIf cmbTipoCartaoLido.SelectedIndex = 1 Then
                TipoCartao = "CartaoSerial"
            ElseIf cmbTipoCartaoLido.SelectedIndex = 2 Then
                TipoCartao = "CartaoSerialKeypass"
            ElseIf cmbTipoCartaoLido.SelectedIndex = 3 Then
                TipoCartao = "CartaoWiegandFC"
            ElseIf cmbTipoCartaoLido.SelectedIndex = 4 Then
                TipoCartao = "CartaoWiegand"
            ElseIf cmbTipoCartaoLido.SelectedIndex = -1 Then
                MsgBox("É necessário escolher o Tipo do Cartão que será lido pelo leitor USB.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Atenção")
                cmbTipoCartaoLido.Focus()
                Exit Sub
            End If
        Else
            UsaCatao = "N"
            ' "semProximidade" is stored when USB is off; CarregaConfig sees UsaLeitorCartao "N"
            ' and never reads the type.
            TipoCartao = "semProximidade"
        End If
        If Me.cmbTipoLeitor.Text = "" Then
            MsgBox("O Campo Tipo Leitor não pode Estar em Branco", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Atenção")
            Exit Sub
        End If

        ' A digit count is required only for reader index 0; the other readers get a forced count
        ' below.
        If cmbTipoLeitor.SelectedIndex = 0 Then
            If Me.cmbQtdDigitos.Text = "" Then
                MsgBox("O Campo Quantidade de Digitos não pode Estar em Branco", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Atenção")
                Exit Sub
            End If
        End If
        ' The log entry is written after the reader-type and digit checks above. A save that
        ' stops at either check is not logged as a change.
        Salva_Log(frm_inicial.txtusuario.Text, "Cad. Configurações", " Foi Alterada As Configurações do Sistema")

        ' Reader 0 keeps the typed count, reader 2 gets 14, a checked widegan gets 9, and
        ' everything else gets 06. widegan is visible only for reader 3 but its state is read for
        ' readers 1 and 4 too, so reader 4 with widegan still checked saves 9.
        If cmbTipoLeitor.SelectedIndex = 0 Then '0 - df
            If Me.cmbQtdDigitos.Text = "" Then
                cmbQtdDigitos.Text = "06"
            Else
                cmbQtdDigitos.Text = cmbQtdDigitos.Text
            End If
        ElseIf cmbTipoLeitor.SelectedIndex = 2 Then '2 - ABA TRACK
            cmbQtdDigitos.Text = "14"
        ElseIf widegan.Checked Then
            cmbQtdDigitos.Text = "9"
        Else
            cmbQtdDigitos.Text = "06"
        End If

        ' The radio choice is written as 0, 1 or 2, and "3" when Nenhum or none is checked.
        ' CarregaParametro reads "3" back as Nenhum.
        If rdbSenhaOnIni.Checked Then
            ExecutarComando("UPDATE PARAMETROS Set SOLICITALOGIN = '0'")
        ElseIf rdbSenhaOnFechar.Checked Then
            ExecutarComando("UPDATE PARAMETROS Set SOLICITALOGIN = '1'")
        ElseIf rdbSenhaOnAmbos.Checked Then
            ExecutarComando("UPDATE PARAMETROS Set SOLICITALOGIN = '2'")
        Else
            ExecutarComando("UPDATE PARAMETROS Set SOLICITALOGIN = '3'")
        End If

        ' CodRefBio is 0 only for combo index 0; both index 1 and an empty selection (-1) store 1.
        ExecutarComando("UPDATE PARAMETROS Set UsaLeitorCartao = '" & UsaCatao & "', TipoCartaoLido = '" & TipoCartao & "', CodRefBio = '" & IIf(cmbCodRefBio.SelectedIndex = 0, "0", "1") & "'")

        Dim SQLStrVariavel As String = ""
        ' An unselected slot counts as 0, and a selected slot's text is converted with CInt.
        Qtd1 = 0
        If cmbQtdVariavel1.SelectedIndex <> -1 Then
            Qtd1 = CInt(cmbQtdVariavel1.Text)
        End If

        Qtd2 = 0
        If cmbQtdVariavel2.SelectedIndex <> -1 Then
            Qtd2 = CInt(cmbQtdVariavel2.Text)
        End If
        Qtd3 = 0
        If cmbQtdVariavel3.SelectedIndex <> -1 Then
            Qtd3 = CInt(cmbQtdVariavel3.Text)
        End If
        Qtd4 = 0
        If cmbQtdVariavel4.SelectedIndex <> -1 Then
            Qtd4 = CInt(cmbQtdVariavel4.Text)
        End If

        ' Qtd is the largest slot value. For example, slots 8, 10 and two empty slots give 10,
        ' stored as "10"; slot 8 alone is stored as "08" through the "00" format.
        Qtd = 0
        Qtd = Qtd1
        If Qtd2 > Qtd Then
            Qtd = Qtd2
        End If
        If Qtd3 > Qtd Then
            Qtd = Qtd3
        End If
        If Qtd4 > Qtd Then
            Qtd = Qtd4
        End If

        ' Writes 1 or 0; CarregaParametro checks the box only on 1.
        ExecutarComando("UPDATE PARAMETROS Set ONLINEAUTO = '" & IIf(checkOnlineAuto.Checked, "1", "0") & "'")

        'ALTERADO 17/02/2012 - EQUIPAMENTO 1 FIXO
        If chkQtdDigVariavel.Checked Then

            ' Variable branch: QTDDIGITOS gets the largest slot and QtdVariavel gets a lower-case
            ' "s". Each slot stores its text, or empty when nothing is selected. The SET rewrites
            ' Equipamento to the same code used in the WHERE, so the key is unchanged.
            SQLStrVariavel = SQLStrVariavel & " UPDATE Cad_Config_Catraca"
            SQLStrVariavel = SQLStrVariavel & " SET Equipamento   = '" & Me.txtcodigoequipamento.Text & "',  "
            SQLStrVariavel = SQLStrVariavel & " FormaComunicacao= '" & cmbFormaComunicacao.SelectedIndex & "',  "
            SQLStrVariavel = SQLStrVariavel & " PortaComunicacao= '" & Replace(txtPortaComunicacao.Text, "'", "''") & "',  "
            SQLStrVariavel = SQLStrVariavel & " UsaSapewin= '" & txtusasapewin.Text & "',  "
            SQLStrVariavel = SQLStrVariavel & " QTDDIGITOS= '" & Format(Val(Qtd), "00") & "',"
            SQLStrVariavel = SQLStrVariavel & " QtdVariavel = 's', "
            SQLStrVariavel = SQLStrVariavel & " QtdVariavel1 = '" & IIf(cmbQtdVariavel1.SelectedIndex = -1, "", cmbQtdVariavel1.Text) & "', "
            SQLStrVariavel = SQLStrVariavel & " QtdVariavel2 = '" & IIf(cmbQtdVariavel2.SelectedIndex = -1, "", cmbQtdVariavel2.Text) & "', "
            SQLStrVariavel = SQLStrVariavel & " QtdVariavel3 = '" & IIf(cmbQtdVariavel3.SelectedIndex = -1, "", cmbQtdVariavel3.Text) & "', "
            SQLStrVariavel = SQLStrVariavel & " QtdVariavel4 = '" & IIf(cmbQtdVariavel4.SelectedIndex = -1, "", cmbQtdVariavel4.Text) & "', "

            SQLStrVariavel = SQLStrVariavel & " EmpCondominio= '" & IIf(checkComdominio.Checked, "S", "N") & "',"
            SQLStrVariavel = SQLStrVariavel & " TIPOLEITOR= '" & cmbTipoLeitor.SelectedIndex & "',"
            SQLStrVariavel = SQLStrVariavel & " CaminhoBase= '" & Replace(txtCaminhoBD.Text, "'", "''") & "',  "
            SQLStrVariavel = SQLStrVariavel & " FACILITYCODE= '" & IIf(widegan.Checked, "S", "N") & "',"
            SQLStrVariavel = SQLStrVariavel & " SaidaOffline = '" & IIf(Me.checkOnOff.Checked, "2", "1") & "',"

            SQLStrVariavel = SQLStrVariavel & " TEMPOSAIDAOFFLINE = '" & Me.dudTempoOffline.Text & "',  "

            SQLStrVariavel = SQLStrVariavel & " LiberaCrachancadastrado= '1', "
            SQLStrVariavel = SQLStrVariavel & " NaoUsaCatraca = '" & IIf(chkNaoUsaCatraca.Checked, "S", "N") & "' "
            SQLStrVariavel = SQLStrVariavel & " WHERE Equipamento   = '" & Me.txtcodigoequipamento.Text & "'  "

            ExecutarComando(SQLStrVariavel)

        Else

            ' Fixed branch: it stores the normalized cmbQtdDigitos text and clears all four slots
            ' with QtdVariavel "n", so the next CarregaConfig takes its fixed-digit path.
            SqlStr = SqlStr & " UPDATE Cad_Config_Catraca"
            SqlStr = SqlStr & " SET Equipamento   = '" & Me.txtcodigoequipamento.Text & "',  "
            SqlStr = SqlStr & " FormaComunicacao= '" & cmbFormaComunicacao.SelectedIndex & "',  "
            SqlStr = SqlStr & " PortaComunicacao= '" & Replace(txtPortaComunicacao.Text, "'", "''") & "',  "
            SqlStr = SqlStr & " UsaSapewin= '" & txtusasapewin.Text & "',  "
            SqlStr = SqlStr & " QTDDIGITOS= '" & Me.cmbQtdDigitos.Text & "',"
            SqlStr = SqlStr & " QtdVariavel = 'n', "
            SqlStr = SqlStr & " QtdVariavel1 = '', "
            SqlStr = SqlStr & " QtdVariavel2 = '', "
            SqlStr = SqlStr & " QtdVariavel3 = '', "
            SqlStr = SqlStr & " QtdVariavel4 = '', "

            SqlStr = SqlStr & " EmpCondominio= '" & IIf(checkComdominio.Checked, "S", "N") & "',"
            SqlStr = SqlStr & " TIPOLEITOR= '" & cmbTipoLeitor.SelectedIndex & "',"
            SqlStr = SqlStr & " CaminhoBase= '" & Replace(txtCaminhoBD.Text, "'", "''") & "',  "
            SqlStr = SqlStr & " FACILITYCODE= '" & IIf(widegan.Checked, "S", "N") & "',"
            SqlStr = SqlStr & " SaidaOffline = '" & IIf(Me.checkOnOff.Checked, "2", "1") & "',"

            SqlStr = SqlStr & " TEMPOSAIDAOFFLINE = '" & Me.dudTempoOffline.Text & "',  "

            SqlStr = SqlStr & " LiberaCrachancadastrado= '1', "

            SqlStr = SqlStr & " NaoUsaCatraca = '" & IIf(chkNaoUsaCatraca.Checked, "S", "N") & "' "
            SqlStr = SqlStr & " WHERE Equipamento   = '" & Me.txtcodigoequipamento.Text & "'  "
            ExecutarComando(SqlStr)
        End If

        'ALTERADO 17/02/2012 - EQUIPAMENTO 1 FIXO
        SqlStr = ""
        ' This UPDATE has no WHERE, so every CAD_EQUIPAMENTO row gets the same reader and count.
        ' The count comes from cmbQtdDigitos rather than Qtd, even in variable mode, and a blank
        ' count falls back to "6".
        SqlStr = SqlStr & " UPDATE CAD_EQUIPAMENTO"
        SqlStr = SqlStr & " SET TIPOLEITOR  = '" & Me.cmbTipoLeitor.SelectedIndex & "', "
        SqlStr = SqlStr & " QTDDIGITOS = '" & IIf(Me.cmbQtdDigitos.Text = "", "6", Me.cmbQtdDigitos.Text) & "'  "
        ExecutarComando(SqlStr)
        btnAlterar.Enabled = True
        btnSalvar.Enabled = False
        btnCancelar.Enabled = False

        If confirma = 1 Then
            Me.TabPage1.Enabled = False
            CarregaConfig()
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' CarregaConfigEquipamentos is not re-run, so the reader type shown after cancelling is the
    ''' one stored in Cad_Config_Catraca.
    ''' </summary>
    Private Sub btn_cancelar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        CarregaConfig()
        Me.TabPage1.Enabled = False
        btnSalvar.Enabled = False
        btnCancelar.Enabled = False
        btnAlterar.Enabled = True
    End Sub

    ''' <summary>
    ''' Editing needs an equipment code and starts from freshly reloaded database values, not from
    ''' whatever was left on screen.
    ''' </summary>
    Private Sub btn_alterar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlterar.Click
        If txtcodigoequipamento.Text <> "" Then
            CarregaConfig()
            Me.TabPage1.Enabled = True
            btnSalvar.Enabled = True
            btnCancelar.Enabled = True
            btnAlterar.Enabled = False
        Else
            MsgBox("Selecione um Relógio Para alterar", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Atenção")
        End If
    End Sub

    ''' <summary>
    ''' Disposes the form directly instead of calling Close, so the FormClosing and FormClosed
    ''' events are skipped.
    ''' </summary>
    Private Sub btn_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dispose()
    End Sub

    ''' <summary>
    ''' Starts the export executable next to the application, in a normal focused window, only when
    ''' a database path is filled in and the file exists; otherwise nothing happens.
    ''' </summary>
    Private Sub btnImportadados_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If txtCaminhoBD.Text <> "" Then
            If Dir(System.Windows.Forms.Application.StartupPath & "/WelbeRa - Exportação.exe") <> "" Then
                Shell(System.Windows.Forms.Application.StartupPath & "/WelbeRa - Exportação.exe", 1)
            Else
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reader 0 shows the digit-count and variable-slot controls and presets 6 digits. Other
    ''' readers hide them and uncheck variable mode, whose handler clears the slots and re-enables
    ''' cmbQtdDigitos. widegan is shown only for index 3, and the default function is locked for
    ''' reader 0.
    ''' </summary>
    Private Sub txttipoLeitor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoLeitor.SelectedIndexChanged
        If cmbTipoLeitor.SelectedIndex = 0 Then
            lblQtdDigitos.Visible = True
            cmbQtdDigitos.Visible = True
            cmbQtdDigitos.Text = "6"

            chkQtdDigVariavel.Visible = True
            cmbQtdVariavel1.Visible = True
            cmbQtdVariavel2.Visible = True
            cmbQtdVariavel3.Visible = True
            cmbQtdVariavel4.Visible = True

        Else
            lblQtdDigitos.Visible = False
            cmbQtdDigitos.Visible = False

            chkQtdDigVariavel.Checked = False
            chkQtdDigVariavel.Visible = False
            cmbQtdVariavel1.Visible = False
            cmbQtdVariavel2.Visible = False
            cmbQtdVariavel3.Visible = False
            cmbQtdVariavel4.Visible = False
        End If

        If cmbTipoLeitor.SelectedIndex = 3 Then
            widegan.Visible = True
        Else
            widegan.Visible = False
        End If
        If cmbTipoLeitor.SelectedIndex = 0 Then
            Me.txtfuncaodefaul.Enabled = False
        Else
            Me.txtfuncaodefaul.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Paints a horizontal WhiteSmoke-to-LightBlue gradient across the full form size on every
    ''' repaint, and releases the brush afterwards.
    ''' </summary>
    Private Sub Cad_configuracoes_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        Dim backBrush As System.Drawing.Brush
        Dim recs As New Rectangle(0, 0, Me.Width, Me.Height)
        backBrush = New LinearGradientBrush(recs, Color.WhiteSmoke, Color.LightBlue, LinearGradientMode.Horizontal)

        e.Graphics.FillRectangle(backBrush, recs)
        backBrush.Dispose()
    End Sub

    ''' <summary>
    ''' Uses the form's Width and Height rather than the tab page's for the gradient.
    ''' </summary>
    Private Sub TabPage1_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs)
        Dim backBrush As System.Drawing.Brush
        Dim recs As New Rectangle(0, 0, Me.Width, Me.Height)
        backBrush = New LinearGradientBrush(recs, Color.WhiteSmoke, Color.LightBlue, LinearGradientMode.Horizontal)
        e.Graphics.FillRectangle(backBrush, recs)
    End Sub

    ''' <summary>
    ''' Limits the dialog to Sap.mdb and pre-fills FileName with the text after the last "/". The
    ''' dialog result is not checked, so on Cancel that preset name is written back into
    ''' txtCaminhoBD.
    ''' </summary>
    Private Sub Button7_Click_1(sender As System.Object, e As System.EventArgs) Handles btnCaminhoBD.Click

        If txtCaminhoBD.Text = "" Then
            OpenFileDialog1.Filter = "Base de Dados(Sap.mdb)|Sap.mdb"
        Else
            If txtCaminhoBD.Text.EndsWith(".mdb") Then
                OpenFileDialog1.Filter = "Base de Dados Sap.mdb)|Sap.mdb"
            End If
        End If
        OpenFileDialog1.FileName = txtCaminhoBD.Text.Split("/")(txtCaminhoBD.Text.Split("/").Length - 1)
        Me.OpenFileDialog1.ShowDialog()
        txtCaminhoBD.Text = Me.OpenFileDialog1.FileName

    End Sub

    Private Sub btn_close_Click(sender As System.Object, e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' 0 or 1 toggle for btnBarra; it starts at 0, so the first click gives the form a FixedSingle
    ''' border and the next click removes the border.
    ''' </summary>
    Dim Mover As Integer
    Private Sub KryptonButton4_Click(sender As System.Object, e As System.EventArgs) Handles btnBarra.Click
        If Mover = 1 Then
            Mover = 0
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Else
            Mover = 1
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        End If
    End Sub

    ''' <summary>
    ''' The offline-exit time can be edited only while offline exit is on.
    ''' </summary>
    Private Sub checkSaidaOffline_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles checkOnOff.CheckedChanged
        If checkOnOff.Checked = True Then
            dudTempoOffline.Enabled = True
        Else
            dudTempoOffline.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Moves the form only while the left button is held, then detaches itself, so it runs at most
    ''' once for each MouseDown.
    ''' </summary>
    Private Sub arrastaFormulario(sender As Object, e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            moverForm(Me)
        End If
        RemoveHandler hdkConfiguracoes.MouseMove, AddressOf arrastaFormulario
    End Sub

    ''' <summary>
    ''' Removing the handler before adding it keeps repeated presses from stacking copies; removing
    ''' a handler that is not attached does nothing.
    ''' </summary>
    Private Sub hdkConfiguracoes_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles hdkConfiguracoes.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            RemoveHandler hdkConfiguracoes.MouseMove, AddressOf arrastaFormulario
            AddHandler hdkConfiguracoes.MouseMove, AddressOf arrastaFormulario
        End If
    End Sub

    ''' <summary>
    ''' The card-type combo is usable only while the USB reader option is checked; its selection is
    ''' kept when it is disabled.
    ''' </summary>
    Private Sub chkUsaLeitorUSB_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkUsaLeitorUSB.CheckedChanged
        If chkUsaLeitorUSB.Checked Then
            cmbTipoCartaoLido.Enabled = True
        Else
            cmbTipoCartaoLido.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Slots fill in order: slot 2 is enabled only while slot 1 has a selection. Clearing slot 1
    ''' disables slot 2 but leaves its value.
    ''' </summary>
    Private Sub cmbQtdVariavel1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbQtdVariavel1.SelectedIndexChanged
        If cmbQtdVariavel1.SelectedIndex <> -1 Then
            cmbQtdVariavel2.Enabled = True
        Else
            cmbQtdVariavel2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same chaining one step on: slot 3 is enabled only while slot 2 has a selection.
    ''' </summary>
    Private Sub cmbQtdVariavel2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbQtdVariavel2.SelectedIndexChanged
        If cmbQtdVariavel2.SelectedIndex <> -1 Then
            cmbQtdVariavel3.Enabled = True
        Else
            cmbQtdVariavel3.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The last link: slot 4 is enabled only while slot 3 has a selection.
    ''' </summary>
    Private Sub cmbQtdVariavel3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbQtdVariavel3.SelectedIndexChanged
        If cmbQtdVariavel3.SelectedIndex <> -1 Then
            cmbQtdVariavel4.Enabled = True
        Else
            cmbQtdVariavel4.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Switches editing between the four variable slots and the fixed digit count. In both
    ''' directions all slots are cleared, which cascades through the chaining handlers and disables
    ''' slots 2 to 4.
    ''' </summary>
    Private Sub chkQtdDigVariavel_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkQtdDigVariavel.CheckedChanged
        If chkQtdDigVariavel.Checked Then
            cmbQtdVariavel1.Enabled = True
            cmbQtdDigitos.Enabled = False
        Else
            cmbQtdVariavel1.Enabled = False
            cmbQtdDigitos.Enabled = True
        End If
        cmbQtdVariavel1.SelectedIndex = -1
        cmbQtdVariavel2.SelectedIndex = -1
        cmbQtdVariavel3.SelectedIndex = -1
        cmbQtdVariavel4.SelectedIndex = -1
    End Sub
End Class
