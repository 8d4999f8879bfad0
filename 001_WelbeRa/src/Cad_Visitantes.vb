' Keeps a register of visitors: it lists the current Empresa's visitors in a grid, loads the
' selected one into the edit fields, and inserts, updates or deletes rows of Cad_Visitantes with
' SQL built as strings. Novo and Alterar enable TabControl1 and the Salvar and Cancelar buttons,
' and Salvar or Cancelar return the form to browse mode. The shared Funcao value ("Novo" or
' "Alterar") tells the Salvar handler whether to INSERT or UPDATE. New codes come from the
' Funcionario counter in Parametros through AumentaCodigo, which leaves the incremented value in
' AumentaCodigoParametros for the later update of that counter. Photos come from a webcam preview
' built on avicap32 and user32 calls held together by hHwnd, and photo files are keyed by the
' visitor code padded to eight digits.
Imports System.Drawing.Image
Partial Public Class Cad_Visitantes

    ''' <summary>
    ''' Message numbers for the avicap capture window, all sent through SendMessage to hHwnd. The
    ''' two WS_ values are window styles, combined with Or when the capture window is created so
    ''' that it is drawn inside its parent.
    ''' </summary>
    Private Const WM_CAP_DRIVER_CONNECT As Integer = 1034
    Private Const WM_CAP_DRIVER_DISCONNECT As Integer = 1035
    Private Const WM_CAP_EDIT_COPY As Integer = 1054
    Private Const WM_CAP_SET_PREVIEW As Integer = 1074
    Private Const WM_CAP_SET_PREVIEWRATE As Integer = 1076
    Private Const WM_CAP_SET_SCALE As Integer = 1077
    Private Const WS_CHILD As Integer = &H40000000
    Private Const WS_VISIBLE As Integer = &H10000000
    ''' <summary>
    ''' Handle of the capture window made by abreJanelaVisualizacao. fechaJanelaVisualizacao and
    ''' Button2_Click send their messages to whatever handle is stored here, so a preview must have
    ''' been opened before they run. It is an Integer to match the Declare signatures below.
    ''' </summary>
    Private hHwnd As Integer

    ''' <summary>
    ''' The Declare signatures take handles and wParam as Integer. Passing True as wParam, as
    ''' abreJanelaVisualizacao does, converts to -1, which is a nonzero value that the capture
    ''' messages read as on.
    ''' </summary>
    Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Declare Function SetWindowPos Lib "user32" (ByVal hwnd As Integer, ByVal hWndInsertAfter As Integer, ByVal x As Integer, ByVal y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal wFlags As Integer) As Integer
    Declare Function DestroyWindow Lib "user32" (ByVal hndw As Integer) As Boolean
    Declare Function capCreateCaptureWindowA Lib "avicap32.dll" (ByVal lpszWindowName As String, ByVal dwStyle As Integer, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Short, ByVal hWndParent As Integer, ByVal nID As Integer) As Integer
    ''' <summary>
    ''' Writes the driver name and version into the string buffers the caller supplies. It returns
    ''' False when no driver exists at index wDriver.
    ''' </summary>
    Declare Function capGetDriverDescriptionA Lib "avicap32.dll" (ByVal wDriver As Short, ByVal lpszName As String, ByVal cbName As Integer, ByVal lpszVer As String, ByVal cbVer As Integer) As Boolean

    ''' <summary>
    ''' Resets the database connection by closing it and then opening it before any query runs. The
    ''' device list is filled before its count is tested. The first visitor in the grid is then
    ''' loaded, so the form opens showing a record.
    ''' </summary>
    Private Sub Cad_Visitantes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmbTipoDoc.SelectedIndex = 0
        txtfiltro.SelectedIndex = 0
        FecharBanco()
        AbrirBanco()
        carregaDispositivos()
        Caminhodafoto()
        imgFotoFuncionario.Visible = True
        ' When no capture driver is found, a message item is added so the list is never blank. No
        ' item is selected in that case, so SelectedIndex stays -1.
        If lstDispositivos.Items.Count > 0 Then
            btnIniciar.Enabled = True
            lstDispositivos.SelectedIndex = 0
            btnIniciar.Enabled = True
        Else
            lstDispositivos.Items.Add("Não dispositivo de captura instalado.")
            btnIniciar.Enabled = False
        End If
        btnCapturar.Enabled = False
        btnIniciar.Enabled = True
        btnNovo.Enabled = True
        btnAlterar.Enabled = True
        btnSalvar.Enabled = False
        btnCancelar.Enabled = False
        ' Delete permission depends on V_ExFuncVis being "S". The same test is repeated after
        ' Salvar and after Cancelar.
        If V_ExFuncVis = "S" Then
            btnExcluir.Enabled = True
        Else
            btnExcluir.Enabled = False
        End If
        ' The edit tabs stay disabled in browse mode. Only Novo or Alterar enables them.
        TabControl1.Enabled = False

        CarregaEscala()
        ProcuraEquipamentos()

        ' Shows only visitors of the current Empresa that have a name, ordered by Codigo. The
        ' Salvar and Excluir handlers rebuild the grid with this same query.
        sql = "select Codigo,Nome from Cad_Visitantes where Nome <> '' and CodEmpresa = '" & Empresa & "' order by codigo"
        dgvVisitantesCadastrados.DataSource = BD.retTabela(sql)
        dgvVisitantesCadastrados.Columns(0).Width = 70
        dgvVisitantesCadastrados.Columns(1).Width = 260
        dgvVisitantesCadastrados.Columns(0).HeaderText = "Código"
        dgvVisitantesCadastrados.Columns(1).HeaderText = "Nome"

        If dgvVisitantesCadastrados.RowCount = 0 Then
        Else

            Dim tab As New DataTable
            Dim Ind As Integer
            ' The grid's current row index is used directly as a row index into the DataTable
            ' bound as its DataSource.
            Ind = dgvVisitantesCadastrados.CurrentRow.Index
            tab = dgvVisitantesCadastrados.DataSource
            retDado = tab.Rows(Ind)
            txtCodigo.Text = retDado.Item("Codigo").ToString
            CarregaVisitante()
            ' Photos are looked up by the code padded to eight digits. For example, code "42"
            ' becomes "00000042".
            imgFotoFuncionario.Image = MostrarFotoFuncVis(Format(Val(txtCodigo.Text), "00000000"))

            imgFotoFuncionario.SizeMode = PictureBoxSizeMode.StretchImage
        End If

    End Sub

    ''' <summary>
    ''' Asks avicap for driver 0, 1, 2 and so on until a call returns False, adding each name it
    ''' finds. For example, with two drivers, indexes 0 and 1 add names, and index 2 returns False
    ''' and ends the loop. The index order therefore matches list order, which btnIniciar_Click
    ''' relies on.
    ''' </summary>
    Private Sub carregaDispositivos()

        Dim resultado As Boolean
        ' Each buffer is preallocated with 100 spaces, matching the 100 passed as its size, so the
        ' API has room to write the name. Trim drops the leftover padding.
        Dim vDeviceName As String = Space(100)
        Dim versDev As String = Space(100)
        Dim i As Integer = 0

        Do
            resultado = capGetDriverDescriptionA(i, vDeviceName, 100, _
                versDev, 100)
            If resultado = True Then
                lstDispositivos.Items.Add(vDeviceName.Trim)
            End If
            i = i + 1
        Loop Until resultado = 0

    End Sub

    ''' <summary>
    ''' Creates a 640x480 capture window as a child of the picture box and connects it to driver
    ''' iDevice. Only if the connect succeeds are scaling, the preview rate and preview switched on.
    ''' If it fails, the window is destroyed so no empty child is left over the photo.
    ''' </summary>
    Private Sub abreJanelaVisualizacao()
        Dim CapX As Integer = imgFotoFuncionario.Height
        Dim CapY As Integer = imgFotoFuncionario.Width

        hHwnd = capCreateCaptureWindowA(iDevice, WS_VISIBLE Or _
                WS_CHILD, 0, 0, 640, 480, imgFotoFuncionario.Handle.ToInt32(), 0)
        If SendMessage(hHwnd, WM_CAP_DRIVER_CONNECT, iDevice, 0) <> 0 Then
            SendMessage(hHwnd, WM_CAP_SET_SCALE, True, 0)
            ' The preview rate is the interval between frames in milliseconds, so 66 gives about
            ' 15 frames per second.
            SendMessage(hHwnd, WM_CAP_SET_PREVIEWRATE, 66, 0)
            SendMessage(hHwnd, WM_CAP_SET_PREVIEW, True, 0)
            ' Resizes the capture window to the picture box's current size so the scaled preview
            ' fills it. It stays at position 0,0 inside its parent.
            SetWindowPos(hHwnd, &H1, 0, 0, imgFotoFuncionario.Width, imgFotoFuncionario.Height, &H6)
            btnIniciar.Enabled = False
        Else
            DestroyWindow(hHwnd)
        End If
    End Sub

    Private Sub btnIniciar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The selected index is the driver index, because carregaDispositivos adds names in driver
        ' order. An index of -1 means nothing is selected.
        iDevice = lstDispositivos.SelectedIndex
        If iDevice <> -1 Then
            abreJanelaVisualizacao()
        Else
            MsgBox("Selecione um dispositivo de video...")
            Exit Sub
        End If
        btnCapturar.Enabled = True
        btnIniciar.Enabled = False
    End Sub

    ''' <summary>
    ''' Disconnects the driver while the window still exists, then destroys the window. The order
    ''' matters because the disconnect message is sent to that same handle.
    ''' </summary>
    Private Sub fechaJanelaVisualizacao()
        SendMessage(hHwnd, WM_CAP_DRIVER_DISCONNECT, _
            iDevice, 0)
        DestroyWindow(hHwnd)
    End Sub

    Private Sub btnParar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        fechaJanelaVisualizacao()
        btnIniciar.Enabled = True
    End Sub
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
    ''' <summary>
    ''' Clears the fields and sets Funcao to "Novo" so that Salvar inserts. txtCodigo is left empty
    ''' so that Salvar draws a fresh code from Parametros. GroupBox3 stays disabled until Salvar or
    ''' Cancelar re-enables it.
    ''' </summary>
    Private Sub btnnovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNovo.Click
        txtData.Text = Today.ToShortDateString
        cmbTipoDoc.SelectedIndex = 0
        TabControl1.Enabled = True
        txtCodigo.Text = ""
        txtEmpresa.Text = ""
        cmbTipoDoc.Text = ""
        txtDataExp.Text = ""
        txtOrgao.Text = ""
        txtescala.Text = ""
        txtRg.Text = ""
        txtNome.Text = ""
        txtEmpresaAServico.Text = ""
        txtCracha2.Text = ""
        Funcao = "Novo"
        CarregaEscala()
        btnNovo.Enabled = False
        btnAlterar.Enabled = False
        btnCancelar.Enabled = True
        btnExcluir.Enabled = False
        btnSalvar.Enabled = True
        ' Shows the photo stored under the name "000000" as a blank placeholder. The Excluir
        ' handler also points the picture box at 000000.bmp.
        imgFotoFuncionario.Image = MostrarFotoFuncVis("000000")

        txtRg.Focus()


        GroupBox3.Enabled = False
        btnIniciar.Enabled = True
        btnCaminhoImagem.Enabled = True
        btnCapturar.Enabled = False
        btnCancelarVisualizacao.Enabled = False


    End Sub
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
    ''' <summary>
    ''' Edit mode is entered only when a visitor code is already loaded in txtCodigo. Funcao is set
    ''' to "Alterar" before that check, so it stays "Alterar" even when the message box path exits.
    ''' </summary>
    Private Sub btn_alterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlterar.Click
        If dgvVisitantesCadastrados.RowCount = 0 Then
        Else

            ' Takes the DataRow behind the current grid row through its DataRowView, which stays
            ' correct even when the grid order differs from the table order.
            retDado = CType(dgvVisitantesCadastrados.CurrentRow.DataBoundItem, DataRowView).Row

            Funcao = "Alterar"

            If Not txtCodigo.Text = "" Then
                TabControl1.Enabled = True
                btnNovo.Enabled = False
                btnAlterar.Enabled = False
                btnCancelar.Enabled = True
                btnExcluir.Enabled = False
                btnSalvar.Enabled = True

            Else
                MsgBox("Selecione algum Funcionario Para Alterar", MsgBoxStyle.Information, "Atenção")
                Exit Sub
            End If
            txtNome.Focus()
            GroupBox3.Enabled = False
            btnCancelarVisualizacao.Enabled = False
            btnCaminhoImagem.Enabled = True
        End If
    End Sub
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
    Private Sub btn_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click
        ' Closes the webcam preview before saving, so the photo saved at the end is the image
        ' already in the picture box.
        FecharConexaoWebcam()
        btnIniciar.Enabled = True
        btnCapturar.Enabled = False
        Dim sql As String = ""
        ' Any equipment box that is enabled and has a label is forced to checked. This way every
        ' available item is marked before VerificaEquipamentochicado turns the boxes into the
        ' SalvaEquipamento values used below.
        If Equipamento1.Enabled = True And Equipamento1.Text <> "" Then
            Equipamento1.Checked = True
        End If
        If Equipamento2.Enabled = True And Equipamento2.Text <> "" Then
            Equipamento2.Checked = True
        End If
        If Equipamento3.Enabled = True And Equipamento3.Text <> "" Then
            Equipamento3.Checked = True
        End If
        If Equipamento4.Enabled = True And Equipamento4.Text <> "" Then
            Equipamento4.Checked = True
        End If
        If Equipamento5.Enabled = True And Equipamento5.Text <> "" Then
            Equipamento5.Checked = True
        End If
        If Equipamento6.Enabled = True And Equipamento6.Text <> "" Then
            Equipamento6.Checked = True
        End If
        If Equipamento7.Enabled = True And Equipamento7.Text <> "" Then
            Equipamento7.Checked = True
        End If
        If Equipamento8.Enabled = True And Equipamento8.Text <> "" Then
            Equipamento8.Checked = True
        End If
        If Equipamento9.Enabled = True And Equipamento9.Text <> "" Then
            Equipamento9.Checked = True
        End If
        If Equipamento10.Enabled = True And Equipamento10.Text <> "" Then
            Equipamento10.Checked = True
        End If
        ' Nothing is written when Nome or RG is empty, and only the first missing field is
        ' reported.
        If txtNome.Text = "" Then
            MsgBox("Campo Nome não pode ficar em Branco", MsgBoxStyle.Critical, "Atenção")
        ElseIf txtRg.Text = "" Then
            MsgBox("Campo RG não pode ficar em Branco", MsgBoxStyle.Critical, "Atenção")
        ElseIf Funcao = "Novo" Then
            ' A code is drawn from the Parametros counter only when none is present. A code
            ' already placed by the capture handler, which also calls AumentaCodigo, is kept.
            If txtCodigo.Text = "" Then
                AumentaCodigo()
                VerificaCodigoCadastradoaumentado()
            End If
            VerificaEquipamentochicado()
            ' The column list must stay in the same order as the VALUES pieces that follow. Any
            ' new column needs a value added at the matching position.
            sql = sql & " INSERT INTO " & _
                   "Cad_Visitantes(Nome," & _
                   " Equipamento1," & _
                   " Equipamento2," & _
                   " Equipamento3," & _
                   " Equipamento4," & _
                   " Equipamento5," & _
                   " Equipamento6," & _
                   " ASERVICO," & _
                   " TipoDoc," & _
                   " Data," & _
                   " DATAEXPEDICAO," & _
                   " ORGAO," & _
                   " Equipamento7," & _
                   " Equipamento8," & _
                   " Equipamento9," & _
                   " Equipamento10," & _
                   " Codigo," & _
                   " RG," & _
                   " Empresa,CodEmpresa," & _
                   " Escala)"
            sql = sql & " VALUES ('" & EscapaAspas(txtNome.Text) & "',"
            sql = sql & " '" & SalvaEquipamento1 & "',"
            sql = sql & " '" & SalvaEquipamento2 & "',"
            sql = sql & " '" & SalvaEquipamento3 & "',"
            sql = sql & " '" & SalvaEquipamento4 & "',"
            sql = sql & " '" & SalvaEquipamento5 & "',"
            sql = sql & " '" & SalvaEquipamento6 & "',"
            sql = sql & " '" & EscapaAspas(txtEmpresaAServico.Text) & "',"
            ' TipoDoc is stored as the combo's index, not its text.
            sql = sql & " '" & cmbTipoDoc.SelectedIndex & "',"
            sql = sql & " '" & EscapaAspas(txtData.Text) & "',"
            sql = sql & " '" & EscapaAspas(txtDataExp.Text) & "',"
            sql = sql & " '" & EscapaAspas(txtOrgao.Text) & "',"
            sql = sql & " '" & SalvaEquipamento7 & "',"
            sql = sql & " '" & SalvaEquipamento8 & "',"
            sql = sql & " '" & SalvaEquipamento9 & "',"
            sql = sql & " '" & SalvaEquipamento10 & "',"
            ' The stored Codigo is padded to 8 digits, e.g. "42" becomes "00000042".
            sql = sql & " '" & Format(Val(txtCodigo.Text), "00000000") & "',"
            sql = sql & " '" & EscapaAspas(txtRg.Text) & "',"
            ' txtEmpresa is stored whole, as on update. CodEmpresa ties the
            ' visitor to the current Empresa, which is the filter used by the grid.
            sql = sql & " '" & EscapaAspas(txtEmpresa.Text) & "','" & Empresa & "',"
            sql = sql & " '" & IIf(Strings.Left(txtescala.Text, 4) = "", "Null", "Null") & "')   "
            ExecutarComando(sql)
            ' The badge is saved under the same eight-digit code that was just inserted.
            SalvaCracha(Format(Val(txtCodigo.Text), "00000000"))
            Salva_Log(frm_inicial.txtusuario.Text, "Cad. Visitantes", "Foi Adicionado o visitante " & txtNome.Text & "Com o Documento " & txtRg.Text)


            ' When confirma is 1, Parametros.Funcionario is set to the value AumentaCodigo
            ' computed, so the next new visitor gets the following code. For example, a counter of
            ' "41" gives 42, txtCodigo is "42", the row is stored as "00000042", and the counter
            ' becomes 42.
            If confirma = 1 Then
                FecharBanco()
                AbrirBanco()
                sql = ""
                sql = sql & " UPDATE Parametros"
                sql = sql & " SET Funcionario = '" & AumentaCodigoParametros & "'"
                ExecutarComando(sql)
            End If

            TabControl1.Enabled = False
        Else
            ' txtCodigo holds the code as it was loaded from the grid, which is the stored text.
            ' The WHERE therefore matches that row, and setting Codigo to the same value leaves
            ' the key unchanged.
            VerificaEquipamentochicado()
            sql = sql & " UPDATE Cad_Visitantes"
            sql = sql & " SET Codigo    = '" & EscapaAspas(txtCodigo.Text) & "',  "
            sql = sql & "     Equipamento1 = '" & SalvaEquipamento1 & "', "
            sql = sql & "     Equipamento2 = '" & SalvaEquipamento2 & "', "
            sql = sql & "     Equipamento3 = '" & SalvaEquipamento3 & "', "
            sql = sql & "     Equipamento4 = '" & SalvaEquipamento4 & "', "
            sql = sql & "     Equipamento5 = '" & SalvaEquipamento5 & "', "
            sql = sql & "     Equipamento6 = '" & SalvaEquipamento6 & "', "
            sql = sql & "     Equipamento7 = '" & SalvaEquipamento7 & "', "
            sql = sql & "     Equipamento8 = '" & SalvaEquipamento8 & "', "
            sql = sql & "     Equipamento9 = '" & SalvaEquipamento9 & "', "
            sql = sql & "     Equipamento10 = '" & SalvaEquipamento10 & "', "
            sql = sql & "     ASERVICO = '" & EscapaAspas(txtEmpresaAServico.Text) & "', "
            sql = sql & "     TipoDoc = '" & cmbTipoDoc.SelectedIndex & "', "
            sql = sql & "     DATAEXPEDICAO = '" & EscapaAspas(txtDataExp.Text) & "', "
            sql = sql & "     ORGAO = '" & EscapaAspas(txtOrgao.Text) & "', "
            sql = sql & "     Nome = '" & EscapaAspas(txtNome.Text) & "', "
            sql = sql & "     Empresa = '" & EscapaAspas(txtEmpresa.Text) & "', "
            sql = sql & "     RG = '" & EscapaAspas(txtRg.Text) & "', "
            ' Only the first four characters of txtescala are stored as the Escala value.
            sql = sql & "    Escala = '" & EscapaAspas(Strings.Left(txtescala.Text, 4)) & "' "
            sql = sql & " WHERE Codigo    = '" & EscapaAspas(txtCodigo.Text) & "'  "
            ExecutarComando(sql)
            SalvaCracha(txtCodigo.Text)

            Salva_Log(frm_inicial.txtusuario.Text, "Cad. Visitantes", "Foi Alterado o visitante " & txtNome.Text & "Com o Documento " & txtRg.Text)

            TabControl1.Enabled = False
        End If

        ' Remembers the saved code so the scan below can find and reselect its row after the grid
        ' is reloaded.
        CodigoAtuliza = txtCodigo.Text
        Contadorvezes = 0

        btnNovo.Enabled = True
        btnAlterar.Enabled = True
        btnCancelar.Enabled = False
        If V_ExFuncVis = "S" Then
            btnExcluir.Enabled = True
        Else
            btnExcluir.Enabled = False
        End If
        btnSalvar.Enabled = False
        ' The photo is saved under the padded code on both the insert path and the update path.
        SalvarFotoFuncVis(Format(Val(txtCodigo.Text), "00000000"), imgFotoFuncionario.Image)

        ' Qualified with Module1 because the local sql declared in this method hides the
        ' module-level one.
        Module1.sql = "select Codigo,Nome from Cad_Visitantes where Nome <> '' and CodEmpresa = '" & Empresa & "' order by codigo"
        dgvVisitantesCadastrados.DataSource = BD.retTabela(Module1.sql)
        dgvVisitantesCadastrados.Columns(0).Width = 50
        dgvVisitantesCadastrados.Columns(1).Width = 275
        dgvVisitantesCadastrados.Columns(0).HeaderText = "Código"
        dgvVisitantesCadastrados.Columns(1).HeaderText = "Nome"
        GroupBox3.Enabled = True

        ContadorLinhas = dgvVisitantesCadastrados.RowCount
        ' Clears the grid's default selection of the first row, so that only the matched row ends
        ' up selected.
        dgvVisitantesCadastrados.Rows(0).Selected = False

        ' Walks the reloaded rows from index 0. Val compares the codes as numbers, so "00000042"
        ' in the grid matches "42" in CodigoAtuliza.
        While Val(Contadorvezes) < Val(ContadorLinhas)
            If dgvVisitantesCadastrados.RowCount = 0 Then
                Exit Sub
            Else

                Dim tab1 As New DataTable
                tab1 = dgvVisitantesCadastrados.DataSource
                retDado = tab1.Rows(Contadorvezes)

                If Val((retDado.Item("Codigo").ToString) & "") = Val(CodigoAtuliza) Then

                    ' The equipment boxes are cleared so that CarregaVisitante fills them only
                    ' from the saved record.
                    Equipamento1.Checked = False
                    Equipamento2.Checked = False
                    Equipamento3.Checked = False
                    Equipamento4.Checked = False
                    Equipamento5.Checked = False
                    Equipamento6.Checked = False
                    Equipamento7.Checked = False
                    Equipamento8.Checked = False
                    Equipamento9.Checked = False
                    Equipamento10.Checked = False

                    txtCodigo.Text = retDado.Item("Codigo").ToString
                    CarregaVisitante()
                    ' AtualizaGrid is 1 only while the row is being selected from code, and is
                    ' reset right after.
                    AtualizaGrid = 1
                    dgvVisitantesCadastrados.Rows(Contadorvezes).Selected = True
                    AtualizaGrid = 0
                    imgFotoFuncionario.Image = MostrarFotoFuncVis(Format(Val(txtCodigo.Text), "00000000"))
                    Exit Sub
                Else
                    Contadorvezes = Contadorvezes + 1
                End If
            End If
        End While
        ' Reached only when no grid row matched the saved code.
        btnIniciar.Enabled = True
        btnCapturar.Enabled = False
        imgFotoFuncionario.Image = MostrarFotoFuncVis(Format(Val(txtCodigo.Text), "00000000"))
    End Sub
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
    ''' <summary>
    ''' Leaves edit mode without writing anything and reloads the stored photo for the current code,
    ''' which discards any captured preview. The text fields are not reloaded, so any edits stay
    ''' visible until another visitor is loaded.
    ''' </summary>
    Private Sub btn_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        FecharConexaoWebcam()
        btnIniciar.Enabled = True
        btnCapturar.Enabled = False
        btnNovo.Enabled = True
        btnAlterar.Enabled = True
        btnCancelar.Enabled = False
        If V_ExFuncVis = "S" Then
            btnExcluir.Enabled = True
        Else
            btnExcluir.Enabled = False
        End If

        btnSalvar.Enabled = False
        TabControl1.Enabled = False
        imgFotoFuncionario.Image = MostrarFotoFuncVis(Format(Val(txtCodigo.Text), "00000000"))
        GroupBox3.Enabled = True
    End Sub
#Enable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
    Private Sub btn_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluir.Click
        ' MsgBox style 4 + 32 shows Yes and No buttons with a question icon. A result of 7 is No,
        ' which cancels the delete.
        If MsgBox("Confirma a exclusão do visitante selecionado?", _
                  4 + 32, "Atenção") = 7 Then
            Exit Sub
        End If

        If Not txtCodigo.Text = "" Then
            ' The log entry is written before the row is removed, while Nome and RG still hold the
            ' visitor's values.
            Salva_Log(frm_inicial.txtusuario.Text, "Cad. Visitantes", "Foi Excluido o visitante " & txtNome.Text & "Com o Documento " & txtRg.Text)
            Dim sql As String = ""
            sql = sql & " DELETE FROM Cad_Visitantes"
            sql = sql & " WHERE Codigo    = '" & EscapaAspas(txtCodigo.Text) & "'  "
            ExecutarComando(sql)
            sql = ""
            sql = sql & " UPDATE Cad_Crachas"
            ' Marks the badge loaded into txtcracha as unused again, so it can be handed out once the
            ' visitor row is gone.
            sql = sql & " SET Usado = 'N'  "
            sql = sql & " WHERE CodigoCracha  = '" & txtcracha.Text & "'  "
            ExecutarComando(sql)

        Else
            MsgBox("Selecione algo visitante Para excluir", MsgBoxStyle.Information, "Atenção")

        End If

        ' Runs even when no code was selected. With txtCodigo empty, Val gives 0, so the file name
        ' becomes "00000000".
        DeletaFotoFuncVis(Format(Val(txtCodigo.Text), "00000000"))
        sql = "select Codigo,Nome from Cad_Visitantes where Nome <> '' and CodEmpresa = '" & Empresa & "' order by codigo"
        dgvVisitantesCadastrados.DataSource = BD.retTabela(sql)
        dgvVisitantesCadastrados.Columns(0).Width = 50
        dgvVisitantesCadastrados.Columns(1).Width = 275
        dgvVisitantesCadastrados.Columns(0).HeaderText = "Código"
        dgvVisitantesCadastrados.Columns(1).HeaderText = "Nome"

        ' Clears the key fields so that a later Alterar finds no code and refuses to enter edit
        ' mode.
        txtCodigo.Text = ""
        txtEmpresa.Text = ""
        txtescala.Text = ""
        txtRg.Text = ""
        txtNome.Text = ""

        imgFotoFuncionario.ImageLocation = CaminhoFoto & "\Fotos\000000.bmp"
    End Sub
#Enable Warning BC42105 ' Function doesn't return a value on all code paths

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim sql As String = ""

        sql = sql & " UPDATE Cad_Visitantes"
        sql = sql & " SET Codigo    = '" & txtCodigo.Text & "',  "
        sql = sql & "     Cracha = '00000000', "
        sql = sql & " WHERE Codigo    = '" & txtCodigo.Text & "'  "

    End Sub
#Enable Warning BC42105 ' Function doesn't return a value on all code paths

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Asks the capture window to copy its current frame to the clipboard, then reads the frame
        ' back as a Bitmap. If no bitmap is present, nothing changes and the preview keeps
        ' running.
        SendMessage(hHwnd, WM_CAP_EDIT_COPY, 0, 0)
        Dim clipBit As IDataObject = Clipboard.GetDataObject()
        If clipBit.GetDataPresent(GetType(Bitmap)) Then
            Dim clipImage As Image = CType(clipBit.GetData _
                                  (GetType(Bitmap)), Image)
            fechaJanelaVisualizacao()
            ' A visitor without a code is given one here, so the photo file name matches the code
            ' that Salvar will insert.
            If txtCodigo.Text = "" Then
                AumentaCodigo()
            End If
            btnIniciar.Enabled = True
            sfdImage.FileName = Format(Val(txtCodigo.Text), "00000000")
            Dim nome As String
            nome = txtCodigo.Text
            ' The file is named with the eight-digit code, the same name that MostrarFotoFuncVis
            ' and SalvarFotoFuncVis are given.
            clipImage.Save(CaminhoFoto & "\Fotos\" & Format(Val(txtCodigo.Text), "00000000") & ".bmp", System.Drawing.Imaging.ImageFormat.Jpeg)
            btnCapturar.Enabled = False
            btnIniciar.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Reads the Parametros rows whose Funcionario is not empty and keeps the value from the last
    ''' one. It adds 1 and puts the result in txtCodigo. The text is converted to a number for the
    ''' addition, so "41" gives 42. If no row matches, the previous AumentaCodigoParametros is the
    ''' value that gets incremented.
    ''' </summary>
    Private Sub AumentaCodigo()
        Dim Str_Conexao As String
        'abrir banco access
        Str_Conexao = RetornaStrConexao()
        'abre conexão
        Dim Con = New OleDb.OleDbConnection(Str_Conexao)
        Con.Open()

        'Consulta
        Dim DS = New DataSet
        Dim Adp = New OleDb.OleDbDataAdapter
        With Adp
            .TableMappings.Add("Table", "Parametros")
            Dim sSQL As String = "Select * from Parametros where Funcionario <> ''"
            Dim Cmd = New OleDb.OleDbCommand(sSQL, Con)
            Cmd.CommandType = CommandType.Text
            .SelectCommand = Cmd
            .Fill(DS)
            .Dispose()
            .Dispose()
        End With
        ' The DataTable is taken out before the DataSet is disposed and the connection is closed.
        ' Fill has already copied the rows into memory, so the loop below needs no open
        ' connection.
        DS.AcceptChanges()
        Dim TBL = DS.Tables(0)
        DS.Dispose()
        Con.Close()
        For Each Row As DataRow In TBL.Rows
            AumentaCodigoParametros = Row.Item("Funcionario").ToString
        Next
        AumentaCodigoParametros = AumentaCodigoParametros + 1
        txtCodigo.Text = AumentaCodigoParametros
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted SQL literal. For example, it's
    ''' becomes it''s.
    ''' </summary>
    Private Function EscapaAspas(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

End Class
