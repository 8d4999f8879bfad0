' Event handlers for a visitor registration form: selecting a row in dgvVisitantesCadastrados puts
' its code in txtCodigo, calls CarregaVisitante and shows the photo stored under that code padded
' to eight digits. The webcam buttons open a Capture that previews into imgFotoFuncionario, grab
' one frame into unmanaged memory kept in m_ip, then close the camera again through
' FecharConexaoWebcam. The button enable states enforce the order Iniciar, then Capturar or
' Cancelar, then back to Iniciar. The search box rebuilds the grid from a query limited to the
' current Empresa. The header panel drags the form, and VerificaCodigoCadastradoaumentado keeps
' raising a new code until it is free among employees and visitors.
Imports System.Data.OleDb
Imports WelbeRa.conexao

Partial Public Class Cad_Visitantes
    Inherits System.Windows.Forms.Form

    Friend WithEvents lstDispositivos As System.Windows.Forms.ListBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

    ''' <summary>
    ''' Created by btnIniciar_Click_2 and disposed by FecharConexaoWebcam; btn_capturar_Click reads
    ''' it without a check, relying on btnCapturar being enabled only after a successful start.
    ''' </summary>
    Dim cam As Capture
    ''' <summary>
    ''' Border toggle flag: it starts at 0, so the first btnBarra click gives FixedSingle and sets
    ''' it to 1, and the second click removes the border again.
    ''' </summary>
    Dim Mover As Integer

    ''' <summary>
    ''' Index chosen in lstDispositivos, where -1 means no device is selected.
    ''' </summary>
    Dim iDevice As Integer
    ''' <summary>
    ''' Frame buffer returned by cam.Click. It is released with FreeCoTaskMem before the next
    ''' capture and in FecharConexaoWebcam, and reset to IntPtr.Zero so it is never freed twice.
    ''' </summary>
    Dim m_ip As IntPtr

#Region "Controles Visitantes"

#End Region

#Region "Controles Na hora de dar dblclick no visitante cadastrado do combobox"

    ''' <summary>
    ''' Takes the row at the grid's current index from the bound DataTable, loads that visitor, then
    ''' picks the photo file. Code 42 gives Fotos\00000042.bmp, and when Dir finds no such file the
    ''' default 000000.jpg is shown instead.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        If dgvVisitantesCadastrados.RowCount = 0 Then Exit Sub
            Dim dt As New DataTable
            Dim i As Integer = dgvVisitantesCadastrados.CurrentRow.Index
            dt = dgvVisitantesCadastrados.DataSource
            retDado = dt.Rows(i)
            txtCodigo.Text = retDado.Item("Codigo").ToString
            CarregaVisitante()
        If Dir(CaminhoFoto & "\Fotos\" & Format(Val(txtCodigo.Text), "00000000") & ".bmp") = "" Then
            imgFotoFuncionario.ImageLocation = CaminhoFoto & "\Fotos\000000.jpg"
        Else
            imgFotoFuncionario.ImageLocation = CaminhoFoto & "\Fotos\" & Format(Val(txtCodigo.Text), "00000000") & ".bmp"
        End If

    End Sub
#End Region

#Region "Botao IMagem"
    Private Sub txtempresa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtcracha2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtempresa_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        ToolTip1.SetToolTip(txtEmpresa, "Selecione a Empresa no botão ao lado")
    End Sub

    Private Sub txtempresa_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtvisitado_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ToolTip1.SetToolTip(txtEmpresa, "Selecione o Visitado no Botão ao lado")
    End Sub

    ''' <summary>
    ''' Runs a query on Cad_Equipamento for the number held in EQUIPAMENTOUSADO. It resets
    ''' ContadorEquipamentos and confirma, then leaves confirma holding EQUIPAMENTOVISITANTE from
    ''' the last returned row, or empty when no row matches.
    ''' </summary>
    Private Sub ProcuraEquipamentosVisitantes()
        Dim bd As String = RetornaStrConexao()
        Dim con As New OleDbConnection(bd)
        con.Open()
        Dim ds As New DataSet
        Dim da As New OleDbDataAdapter
        da.TableMappings.Add("Table", "Cad_Equipamento")
        ' Single quotes in the value are doubled so the SQL literal stays closed; for example A'B
        ' is sent as 'A''B'.
        Dim sql As String = "Select * from Cad_Equipamento" _
        & " where NUMEROEQUIPAMENTO = '" & Replace(EQUIPAMENTOUSADO, "'", "''") & "'" _
        & " order by NUMEROEQUIPAMENTO"
        Dim cmd As OleDbCommand
        cmd = New OleDbCommand(sql, con)
        cmd.CommandType = CommandType.Text
        da.SelectCommand = cmd
        da.Fill(ds)
        da.Dispose()
        ds.AcceptChanges()
        Dim dt As DataTable = ds.Tables(0)
        ds.Dispose()
        con.Close()
        ContadorEquipamentos = 0
        confirma = ""
        For Each dr As DataRow In dt.Rows
            confirma = dr.Item("EQUIPAMENTOVISITANTE").ToString
        Next
    End Sub

#End Region

#Region "Botao Cadastro de empresa"
    Private Sub Btncad_empresa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Opens the company form as an MDI child of frm_inicial; Button2_Click_1 below does the
        ' same.
        Cad_Empresasvisitantes.MdiParent = frm_inicial
        Cad_Empresasvisitantes.Show()
    End Sub

    Private Sub btncaminho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

#End Region

#Region "Botao Capturar Foto"
    ''' <summary>
    ''' Needs a device selected in lstDispositivos. Without one it shows a message and returns
    ''' before the buttons change, so btnCapturar stays as it was.
    ''' </summary>
    Private Sub btnIniciar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        iDevice = lstDispositivos.SelectedIndex
        If iDevice <> -1 Then
            abreJanelaVisualizacao()
        Else
            MsgBox("Selecione um dispositivo de video...")
            Exit Sub
        End If
        btnIniciar.Enabled = False
        btnCapturar.Enabled = True
    End Sub

    Private Sub btncapturar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

#End Region

#Region "Gradiente Tela"
    Private Sub Cad_Visitantes_PaddingChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Fills the whole client area with a horizontal gradient from WhiteSmoke on the left to
    ''' LightBlue on the right, sized from the form's current width and height.
    ''' </summary>
    Private Sub Cad_Visitantes_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim rec As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim bBrush As Brush = New System.Drawing.Drawing2D.LinearGradientBrush(rec, _
                       Color.WhiteSmoke, Color.LightBlue, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
        e.Graphics.FillRectangle(bBrush, rec)
    End Sub


    Private Sub TabPage1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim rec As New Rectangle(0, 0, Me.Width, Me.Height)
        Dim bBrush As Brush = New System.Drawing.Drawing2D.LinearGradientBrush(rec, _
                       Color.WhiteSmoke, Color.LightBlue, System.Drawing.Drawing2D.LinearGradientMode.Horizontal)
        e.Graphics.FillRectangle(bBrush, rec)
    End Sub

#End Region

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cad_Empresasvisitantes.MdiParent = frm_inicial
        Cad_Empresasvisitantes.Show()
    End Sub

    Private Sub btnIniciar_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIniciar.Click
        Try
            ' Opens device 0 at 640x480 and 24 bits per pixel, previewing into imgFotoFuncionario.
            ' If the constructor throws, the Catch puts the buttons back to their idle state, so
            ' Capturar can never run against a camera that failed to open.
            cam = New Capture(0, 640, 480, 24, imgFotoFuncionario)

        btnIniciar.Enabled = False
        btnCapturar.Enabled = True
            btnCaminhoImagem.Enabled = False
            btnCancelarVisualizacao.Enabled = True
        Catch ex As Exception
            btnIniciar.Enabled = True
            btnCapturar.Enabled = False
            btnCaminhoImagem.Enabled = True
            btnCancelarVisualizacao.Enabled = False
            MsgBox(ex.Message, MsgBoxStyle.Information, "Atenção")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Copies one frame from the open camera into imgFotoFuncionario, then closes the camera so
    ''' another photo needs a new press of Iniciar.
    ''' </summary>
    Private Sub btn_capturar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCapturar.Click
        Cursor.Current = Cursors.WaitCursor

        If m_ip <> IntPtr.Zero Then
            Runtime.InteropServices.Marshal.FreeCoTaskMem(m_ip)
            m_ip = IntPtr.Zero
        End If

        ' The Bitmap below wraps the unmanaged buffer directly, using the camera's Stride as the
        ' row length in bytes.
        m_ip = cam.Click()
        Dim b As New Bitmap(cam.Width, cam.Height, cam.Stride, Imaging.PixelFormat.Format24bppRgb, m_ip)
        ' Rotate180FlipX amounts to a vertical flip, so the top and bottom rows of the frame swap
        ' places.
        b.RotateFlip(RotateFlipType.Rotate180FlipX)
        ' New Bitmap(b) draws the pixels into a managed bitmap, so the picture box keeps a valid
        ' image after FecharConexaoWebcam frees m_ip.
        imgFotoFuncionario.Image = New Bitmap(b)
        imgFotoFuncionario.Visible = True

        imgFotoFuncionario.Refresh()

        ' A visitor without a code gets one from AumentaCodigo here, as btncaminho_Click_1 also
        ' does before choosing a file.
        If txtCodigo.Text = "" Then
            AumentaCodigo()
        End If

        Cursor.Current = Cursors.Default
        FecharConexaoWebcam()


        btnIniciar.Enabled = True
        btnCaminhoImagem.Enabled = True
        btnCapturar.Enabled = False
        btnCancelarVisualizacao.Enabled = False
    End Sub

    ''' <summary>
    ''' Closes the preview without capturing, puts the buttons back to their idle state and reloads
    ''' the photo stored for the current code.
    ''' </summary>
    Private Sub btn_CancelarVisualizacao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelarVisualizacao.Click
        FecharConexaoWebcam()

        imgFotoFuncionario.Visible = True
        btnIniciar.Enabled = True
        btnCapturar.Enabled = False
        btnCaminhoImagem.Enabled = True
        btnCancelarVisualizacao.Enabled = False

        imgFotoFuncionario.Refresh()
        imgFotoFuncionario.SuspendLayout()
        ' Clearing Image first drops the live preview frame before MostrarFotoFuncVis supplies the
        ' stored photo for the eight-digit code.
        imgFotoFuncionario.Image = Nothing
        imgFotoFuncionario.Image = MostrarFotoFuncVis(Format(Val(txtCodigo.Text), "00000000"))
        imgFotoFuncionario.ResumeLayout()
        imgFotoFuncionario.Refresh()


    End Sub

    ''' <summary>
    ''' Lets the user choose a photo file from disk instead of the webcam, making sure the visitor
    ''' has a code first.
    ''' </summary>
    Private Sub btncaminho_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCaminhoImagem.Click

        If txtCodigo.Text = "" Then
            AumentaCodigo()
        End If

        If SalvarCaminhoFoto = "" Then
            OpenFileDialog1.Filter = "Imagem | *.jpg;*.bmp"
        Else
            If SalvarCaminhoFoto.EndsWith(".jpeg / .bmp") Then
                OpenFileDialog1.Filter = "Imagem | *.jpg;*.bmp"
            End If
        End If
        OpenFileDialog1.ShowDialog()
        ' The stored .bmp for this code, for example Fotos\00000042.bmp, is deleted when present,
        ' and the chosen file is then shown by its path through ImageLocation.
        If Dir(CaminhoFoto & "\Fotos\" & Format(Val(txtCodigo.Text), "00000000") & ".bmp") <> "" Then
            Kill(CaminhoFoto & "\Fotos\" & Format(Val(txtCodigo.Text), "00000000") & ".bmp")
        End If
        If Dir(OpenFileDialog1.FileName) = "" Then Exit Sub
        imgFotoFuncionario.ImageLocation = OpenFileDialog1.FileName
    End Sub

#Region "Controles seleção de dispositivos"
    Private Sub lstDispositivos_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
#End Region

#Region "Controles Na hora de clicar no visitante cadastrado no datagrid"

    Private Sub KryptonDataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvVisitantesCadastrados.CellClick

        ' All ten equipment boxes are cleared before the empty-grid check, so they end up
        ' unchecked even when there is no row to load.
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

        If dgvVisitantesCadastrados.RowCount = 0 Then Exit Sub
        ' Takes the bound DataTable row from the grid's current row, so the grid's sort order
        ' does not matter.
        retDado = CType(dgvVisitantesCadastrados.CurrentRow.DataBoundItem, DataRowView).Row
        txtCodigo.Text = retDado.Item("Codigo").ToString
        CarregaVisitante()

        ' The photo is fetched by the code padded to eight digits, so code 7 is looked up as
        ' 00000007.
        imgFotoFuncionario.Image = MostrarFotoFuncVis(Format(Val(txtCodigo.Text), "00000000"))

        imgFotoFuncionario.Visible = True

    End Sub

    Private Sub KryptonDataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvVisitantesCadastrados.SelectionChanged

    End Sub

#End Region

#Region "Verifica Foco"
    Private Sub txtpesquisa_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPesquisa.GotFocus
        ' " Busca Avançada", with its leading space, is placeholder text: focus clears it, losing
        ' focus with an empty box puts it back, and the search handler ignores that exact text.
        If txtPesquisa.Text = " Busca Avançada" Then
            txtPesquisa.Text = ""
        End If
    End Sub

    Private Sub txtpesquisa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPesquisa.LostFocus
        If txtPesquisa.Text = "" Then
            txtPesquisa.Text = " Busca Avançada"
        End If
    End Sub

#End Region

#Region "Pesquisas"
    ''' <summary>
    ''' Filter index 0 matches names that contain the typed text or codes LIKE %text%. Any other
    ''' index matches codes containing the text, and both queries are limited to CodEmpresa =
    ''' Empresa.
    ''' </summary>
    Private Sub KryptonTextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPesquisa.TextChanged

        If txtPesquisa.Text = " Busca Avançada" Then
            Exit Sub
        End If

        If txtfiltro.SelectedIndex = 0 Then
            sql = "select Codigo,Nome,RG from Cad_Visitantes where (Nome CONTAINING '" & Replace(txtPesquisa.Text, "'", "''") & "' or Codigo Like '%" & Replace(txtPesquisa.Text, "'", "''") & "%') and CodEmpresa = '" & Replace(Empresa, "'", "''") & "' order by Nome"
        Else
            sql = "select Codigo,Nome,RG from Cad_Visitantes where Codigo CONTAINING '" & Replace(txtPesquisa.Text, "'", "''") & "' and CodEmpresa = '" & Replace(Empresa, "'", "''") & "' order by Codigo"
        End If
        ' The grid is rebound on every keystroke. Column 2 (RG) is given zero width and hidden,
        ' leaving Código and Nome visible.
        Me.dgvVisitantesCadastrados.DataSource = BD.retTabela(sql)
        dgvVisitantesCadastrados.Columns.Item(0).Width = 50
        dgvVisitantesCadastrados.Columns.Item(1).Width = 275
        dgvVisitantesCadastrados.Columns.Item(2).Width = 0
        dgvVisitantesCadastrados.Columns(0).HeaderText = "Código"
        dgvVisitantesCadastrados.Columns(1).HeaderText = "Nome"
        dgvVisitantesCadastrados.Columns(2).Visible = False
    End Sub

#End Region

#Region "Botao Bottão Minimizar"
    Private Sub KryptonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBarra.Click
        If Mover = 1 Then
            Mover = 0
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Else
            Mover = 1
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        End If
    End Sub
#End Region

#Region "Botao Fechar"
    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click

        ' The camera is released before closing. FormClosed calls FecharConexaoWebcam again, and
        ' any exception from that second call is absorbed by its empty Catch.
        FecharConexaoWebcam()

        Me.Close()
    End Sub

#End Region

#Region "Label"
    Private Sub lbl_Funcionarios_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles hdkVisitantes.Paint

    End Sub
#End Region

#Region "Botao Chamada constante do frmPesquisa"
    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscaEmpresa.Click
        ' EmpresaCadastrada tells PesquisaEmpresas which button opened it: 1 here, 2 in
        ' KryptonButton2_Click, which also makes it an MDI child of frm_inicial.
        EmpresaCadastrada = 1
        PesquisaEmpresas.Show()
    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscaEmpresaAServico.Click
        EmpresaCadastrada = 2
        PesquisaEmpresas.MdiParent = frm_inicial
        PesquisaEmpresas.Show()
    End Sub
#End Region

#Region "Botao arrastar panel cadastro de visitantes"

    ''' <summary>
    ''' Attached on MouseDown and runs once: on the first mouse move with the left button held it
    ''' calls moverForm, then detaches itself until the next press.
    ''' </summary>
    Private Sub arrastaFormulario(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            moverForm(Me)
        End If
        RemoveHandler hdkVisitantes.MouseMove, AddressOf arrastaFormulario
    End Sub

    Private Sub hdkVisitantes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdkVisitantes.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Removing before adding keeps at most one subscription, even when MouseDown fires
            ' again before any move has detached the handler.
            RemoveHandler hdkVisitantes.MouseMove, AddressOf arrastaFormulario
            AddHandler hdkVisitantes.MouseMove, AddressOf arrastaFormulario
        End If
    End Sub
#End Region

#Region "VerificaCodigoseexistir aumentado"
    ''' <summary>
    ''' Makes the code in txtCodigo unique across Cad_Funcionarios and Cad_Visitantes, clearing
    ''' MostraFuncionarioCadastrado at the start of every call, recursive calls included.
    ''' </summary>
    Private Sub VerificaCodigoCadastradoaumentado()

        MostraFuncionarioCadastrado = 0

        ' BaseFirebird = 1 selects the RetornaStrConexao connection, and any other value selects
        ' RetornaStrConexaoSAPEwin; the query is the same in both. For example, if txtCodigo is 7,
        ' AumentaCodigoParametros holds 7 and 00000007 is taken, the code becomes 8 and 00000008
        ' is checked next.
        If BaseFirebird = 1 Then
            Dim bd As String = RetornaStrConexao()
            Dim con As New OleDbConnection(bd)
            con.Open()
            Dim ds As New DataSet
            Dim da As New OleDbDataAdapter
            da.TableMappings.Add("Table", "Cad_Funcionarios")
            ' A row comes back when the 8-digit code exists as a visitor or as an employee code.
            ' The loop body runs for the first returned row only: it bumps AumentaCodigoParametros,
            ' writes it to txtCodigo and re-checks recursively. Recursion stops only when the padded
            ' code returns no rows.
            Dim sql As String = "Select Cad_Funcionarios.codigo from Cad_Funcionarios where Cad_Funcionarios.Codigo = '" & Format(Val(txtCodigo.Text), "00000000") & "' union all Select Cad_Visitantes.codigo from Cad_Visitantes where Cad_Visitantes.Codigo = '" & Format(Val(txtCodigo.Text), "00000000") & "'"
            Dim cmd As OleDbCommand
            cmd = New OleDbCommand(sql, con)
            cmd.CommandType = CommandType.Text
            da.SelectCommand = cmd
            da.Fill(ds)
            da.Dispose()
            ds.AcceptChanges()
            Dim dt As DataTable = ds.Tables(0)
            ds.Dispose()
            con.Close()
            For Each dr As DataRow In dt.Rows
                MostraFuncionarioCadastrado = 1
                AumentaCodigoParametros = AumentaCodigoParametros + 1
                txtCodigo.Text = AumentaCodigoParametros
                VerificaCodigoCadastradoaumentado()
                Exit For
            Next
        Else
            Dim bd As String = RetornaStrConexaoSAPEwin()
            Dim con As New OleDbConnection(bd)
            con.Open()
            Dim ds As New DataSet
            Dim da As New OleDbDataAdapter
            da.TableMappings.Add("Table", "Cad_Funcionarios")
            Dim sql As String = "Select Cad_Funcionarios.codigo from Cad_Funcionarios where Cad_Funcionarios.Codigo = '" & Format(Val(txtCodigo.Text), "00000000") & "' union all Select Cad_Visitantes.codigo from Cad_Visitantes where Cad_Visitantes.Codigo = '" & Format(Val(txtCodigo.Text), "00000000") & "'"
            Dim cmd As OleDbCommand
            cmd = New OleDbCommand(sql, con)
            cmd.CommandType = CommandType.Text
            da.SelectCommand = cmd
            da.Fill(ds)
            da.Dispose()
            ds.AcceptChanges()
            Dim dt As DataTable = ds.Tables(0)
            ds.Dispose()
            con.Close()
            For Each dr As DataRow In dt.Rows
                MostraFuncionarioCadastrado = 1
                AumentaCodigoParametros = AumentaCodigoParametros + 1
                txtCodigo.Text = AumentaCodigoParametros
                VerificaCodigoCadastradoaumentado()
                Exit For
            Next
        End If
    End Sub
#End Region

#Region "Botao de fechar o form"

    Private Sub Cad_Visitantes_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Releases the camera and frame buffer whichever way the form is closed.
        FecharConexaoWebcam()
    End Sub
#End Region

    ''' <summary>
    ''' Disposes the camera and frees the frame buffer. When cam was never created, Dispose throws
    ''' and the empty Catch ends the method; m_ip is still zero in that case because only cam.Click
    ''' sets it. cam keeps its reference after disposal.
    ''' </summary>
    Private Sub FecharConexaoWebcam()
        Try
            cam.Dispose()
            If m_ip <> IntPtr.Zero Then
                Runtime.InteropServices.Marshal.FreeCoTaskMem(m_ip)
                m_ip = IntPtr.Zero
            End If
        Catch
        End Try
    End Sub

#Region "Atualizar grid"
    ''' <summary>
    ''' Loads the clicked visitor the same way as the CellClick handler, but returns before touching
    ''' the checkboxes or the photo while AtualizaGrid is 1.
    ''' </summary>
    Private Sub dgvVisitantesCadastrados_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvVisitantesCadastrados.Click

        If AtualizaGrid = 1 Then Exit Sub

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

            If dgvVisitantesCadastrados.RowCount = 0 Then Exit Sub
            ' DataBoundItem gives the DataRowView behind the current grid row, so the right
            ' DataTable row is read even when the grid is sorted.
            retDado = CType(dgvVisitantesCadastrados.CurrentRow.DataBoundItem, DataRowView).Row
            txtCodigo.Text = retDado.Item("Codigo").ToString
            CarregaVisitante()

            imgFotoFuncionario.Image = MostrarFotoFuncVis(Format(Val(txtCodigo.Text), "00000000"))

        imgFotoFuncionario.Visible = True

    End Sub
#End Region

    Private Sub dgvVisitantesCadastrados_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvVisitantesCadastrados.CellContentClick

    End Sub
End Class
