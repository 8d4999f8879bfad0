' Event handlers and helpers for the employee registration form. They handle the ten per-equipment
' access slots, loading the employee picked in the grid, taking or importing a photo, occasional
' releases, provisional badges, the search list and saving. Handlers pass state through
' module-level values such as funcoes.retDado, Module1.EscalaFuncionario, CrachaCadastrado and
' AumentaCodigoParametros, which are set before the routines that read them are called. Loading a
' record is one fixed chain of load routines in DataGridView1_CellClick1, which ends by disabling
' the panels. Saving inserts a stub row for a new code and then updates every field, then rewrites
' the badge flags, terminal rows, photo and log, and reloads the list. Queries either build SQL
' text for raw OleDb adapters or pass values to Consulta as trailing arguments, in the same order
' as the ? markers.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms
Imports WelbeRa.BD
Imports WelbeRa.funcoes
Imports WelbeRa.Module1

Partial Public Class Cad_Funcionarios
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets all ten equipment slots to their idle state. Access and quantity combos go to their
    ''' first item, so each of those twenty combos must hold at least one item or setting
    ''' SelectedIndex to 0 throws. Schedule combos go to -1, which shows no selection, the same
    ''' empty state an unticked access box leaves.
    ''' </summary>
    Private Sub LimpaEquipamentos()

        checkEquipamento1.Checked = False
        checkEquipamento2.Checked = False
        checkEquipamento3.Checked = False
        checkEquipamento4.Checked = False
        checkEquipamento5.Checked = False
        checkEquipamento6.Checked = False
        checkEquipamento7.Checked = False
        checkEquipamento8.Checked = False
        checkEquipamento9.Checked = False
        checkEquipamento10.Checked = False
        cmbAcesso1.SelectedIndex = 0
        cmbAcesso2.SelectedIndex = 0
        cmbAcesso3.SelectedIndex = 0
        cmbAcesso4.SelectedIndex = 0
        cmbAcesso5.SelectedIndex = 0
        cmbAcesso6.SelectedIndex = 0
        cmbAcesso7.SelectedIndex = 0
        cmbAcesso8.SelectedIndex = 0
        cmbAcesso9.SelectedIndex = 0
        cmbAcesso10.SelectedIndex = 0
        cmbQtdAcessos1.SelectedIndex = 0
        cmbQtdAcessos2.SelectedIndex = 0
        cmbQtdAcessos3.SelectedIndex = 0
        cmbQtdAcessos4.SelectedIndex = 0
        cmbQtdAcessos5.SelectedIndex = 0
        cmbQtdAcessos6.SelectedIndex = 0
        cmbQtdAcessos7.SelectedIndex = 0
        cmbQtdAcessos8.SelectedIndex = 0
        cmbQtdAcessos9.SelectedIndex = 0
        cmbQtdAcessos10.SelectedIndex = 0
        checkacesso1.Checked = False
        checkacesso2.Checked = False
        checkacesso3.Checked = False
        checkacesso4.Checked = False
        checkacesso5.Checked = False
        checkacesso6.Checked = False
        checkacesso7.Checked = False
        checkacesso8.Checked = False
        checkacesso9.Checked = False
        checkacesso10.Checked = False
        cmbEscalaAcesso1.SelectedIndex = -1
        cmbEscalaAcesso2.SelectedIndex = -1
        cmbEscalaAcesso3.SelectedIndex = -1
        cmbEscalaAcesso4.SelectedIndex = -1
        cmbEscalaAcesso5.SelectedIndex = -1
        cmbEscalaAcesso6.SelectedIndex = -1
        cmbEscalaAcesso7.SelectedIndex = -1
        cmbEscalaAcesso8.SelectedIndex = -1
        cmbEscalaAcesso9.SelectedIndex = -1
        cmbEscalaAcesso10.SelectedIndex = -1
        Checkponto1.Checked = False
        Checkponto2.Checked = False
        Checkponto3.Checked = False
        Checkponto4.Checked = False
        Checkponto5.Checked = False
        Checkponto6.Checked = False
        Checkponto7.Checked = False
        Checkponto8.Checked = False
        checkponto9.Checked = False
        Checkponto10.Checked = False
    End Sub

    ''' <summary>
    ''' Slots 2 to 10 follow one pattern: a slot's schedule combo is usable only while its access
    ''' box is ticked. Unticking disables the combo and clears its text, so no schedule from an
    ''' earlier choice stays behind for that slot.
    ''' </summary>
    Private Sub checkacesso2_CheckedChanged(sender As Object, e As EventArgs) Handles checkacesso2.CheckedChanged
        If (checkacesso2.Checked = True) Then
            cmbEscalaAcesso2.Enabled = True
        Else

            cmbEscalaAcesso2.Enabled = False
            cmbEscalaAcesso2.Text = ""
        End If

    End Sub

    Private Sub checkacesso3_CheckedChanged(sender As Object, e As EventArgs) Handles checkacesso3.CheckedChanged
        If (checkacesso3.Checked = True) Then
            cmbEscalaAcesso3.Enabled = True
        Else

            cmbEscalaAcesso3.Enabled = False
            cmbEscalaAcesso3.Text = ""
        End If

    End Sub

    Private Sub checkacesso4_CheckedChanged(sender As Object, e As EventArgs) Handles checkacesso4.CheckedChanged
        If (checkacesso4.Checked = True) Then
            cmbEscalaAcesso4.Enabled = True
        Else

            cmbEscalaAcesso4.Enabled = False
            cmbEscalaAcesso4.Text = ""
        End If

    End Sub

    Private Sub checkacesso5_CheckedChanged(sender As Object, e As EventArgs) Handles checkacesso5.CheckedChanged
        If (checkacesso5.Checked = True) Then
            cmbEscalaAcesso5.Enabled = True
        Else

            cmbEscalaAcesso5.Enabled = False
            cmbEscalaAcesso5.Text = ""
        End If

    End Sub

    Private Sub checkacesso6_CheckedChanged(sender As Object, e As EventArgs) Handles checkacesso6.CheckedChanged
        If (checkacesso6.Checked = True) Then
            cmbEscalaAcesso6.Enabled = True
        Else

            cmbEscalaAcesso6.Enabled = False
            cmbEscalaAcesso6.Text = ""
        End If

    End Sub

    Private Sub checkacesso7_CheckedChanged(sender As Object, e As EventArgs) Handles checkacesso7.CheckedChanged
        If (checkacesso7.Checked = True) Then
            cmbEscalaAcesso7.Enabled = True
        Else

            cmbEscalaAcesso7.Enabled = False
            cmbEscalaAcesso7.Text = ""
        End If

    End Sub

    Private Sub checkacesso8_CheckedChanged(sender As Object, e As EventArgs) Handles checkacesso8.CheckedChanged
        If (checkacesso8.Checked = True) Then
            cmbEscalaAcesso8.Enabled = True
        Else

            cmbEscalaAcesso8.Enabled = False
            cmbEscalaAcesso8.Text = ""
        End If

    End Sub

    Private Sub checkacesso9_CheckedChanged(sender As Object, e As EventArgs) Handles checkacesso9.CheckedChanged
        If (checkacesso9.Checked = True) Then
            cmbEscalaAcesso9.Enabled = True
        Else

            cmbEscalaAcesso9.Enabled = False
            cmbEscalaAcesso9.Text = ""
        End If

    End Sub

    Private Sub checkacesso10_CheckedChanged(sender As Object, e As EventArgs) Handles checkacesso10.CheckedChanged
        If (checkacesso10.Checked = True) Then
            cmbEscalaAcesso10.Enabled = True
        Else

            cmbEscalaAcesso10.Enabled = False
            cmbEscalaAcesso10.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Enabling the note fills it with the standard authorization text and overwrites anything
    ''' typed there before.
    ''' </summary>
    Private Sub RecebeSim_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)

        txtObservacao.Enabled = True
        txtObservacao.Text = "Autorizado a Receber Visitas"

    End Sub

    ''' <summary>
    ''' Only disables the note. Its text stays and is still written to RecebeVisitasDescri by
    ''' btnSalvar.
    ''' </summary>
    Private Sub RecebeNao_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)

        txtObservacao.Enabled = False

    End Sub

    Private Sub Desativa()

    End Sub

    ''' <summary>
    ''' Searches upward from the code in txtCodigo for one that neither an employee nor a visitor
    ''' uses. On a hit it increments AumentaCodigoParametros, writes the result into txtCodigo and
    ''' calls itself again. Example: txtCodigo "57" is checked as '00000057'. If that code is taken
    ''' and the counter is 57, the next call checks '00000058'. The next candidate comes from the
    ''' counter, not from txtCodigo, so the two must start equal.
    ''' </summary>
    Private Sub VerificaCodigoCadastradoaumentado()
        MostraFuncionarioCadastrado = 0

        Dim DbCon As OleDb.OleDbConnection
        Dim comando As OleDbCommand
        Dim dap As OleDbDataAdapter
        Dim st As String

        ' Both branches run the same query; only the function that supplies the connection string
        ' differs.
        If BaseFirebird = 1 Then
            Dim StrConexao = funcoes.RetornaStrConexao()

            DbCon = New OleDbConnection(StrConexao)
            DbCon.Open()
            Dim ds As DataSet = New DataSet
            dap = New OleDb.OleDbDataAdapter

            With dap
                .TableMappings.Add("Table", "Cad_Funcionarios")
            End With

            ' Val and the "00000000" format pad the typed code to eight digits, so "12" and "0012"
            ' both become '00000012'. Text with no leading digits becomes '00000000'. UNION ALL
            ' means a row from either table marks the code as taken.
            st = "Select Cad_Funcionarios.codigo from Cad_Funcionarios where Cad_Funcionarios.Codigo = '" & Format(Val(txtCodigo.Text), "00000000") & "' union all Select Cad_Visitantes.codigo from Cad_Visitantes where Cad_Visitantes.Codigo = '" & Format(Val(txtCodigo.Text), "00000000") & "'"

            comando = New OleDbCommand(st, DbCon)
            comando.CommandType = CommandType.Text
            dap.SelectCommand = comando
            dap.Fill(ds)
            dap.Dispose()
            dap = Nothing
            ds.AcceptChanges()

            Dim tabela As DataTable = ds.Tables(0)
            Dim linha As DataRow

            ' Fill has already copied the rows into tabela, so the table can still be read after
            ' the DataSet is disposed and the connection is closed.
            ds.Dispose()
            DbCon.Close()

            ' Exit For makes the body run at most once, so the loop acts as a check that at least
            ' one row exists.
            For Each linha In tabela.Rows
                MostraFuncionarioCadastrado = 1
                AumentaCodigoParametros = AumentaCodigoParametros + 1

                txtCodigo.Text = AumentaCodigoParametros
                VerificaCodigoCadastradoaumentado()
                Exit For
            Next
        Else
            Dim StrConexao = funcoes.RetornaStrConexaoSAPEwin()

            DbCon = New OleDbConnection(StrConexao)
            DbCon.Open()
            Dim ds As DataSet = New DataSet
            dap = New OleDb.OleDbDataAdapter

            With dap
                .TableMappings.Add("Table", "Cad_Funcionarios")
            End With

            st = "Select Cad_Funcionarios.codigo from Cad_Funcionarios where Cad_Funcionarios.Codigo = '" & Format(Val(txtCodigo.Text), "00000000") & "' union all Select Cad_Visitantes.codigo from Cad_Visitantes where Cad_Visitantes.Codigo = '" & Format(Val(txtCodigo.Text), "00000000") & "'"

            comando = New OleDbCommand(st, DbCon)
            comando.CommandType = CommandType.Text
            dap.SelectCommand = comando
            dap.Fill(ds)
            dap.Dispose()
            dap = Nothing
            ds.AcceptChanges()

            Dim tabela As DataTable = ds.Tables(0)
            Dim linha As DataRow

            ds.Dispose()
            DbCon.Close()

            For Each linha In tabela.Rows
                MostraFuncionarioCadastrado = 1
                AumentaCodigoParametros = AumentaCodigoParametros + 1

                txtCodigo.Text = AumentaCodigoParametros
                VerificaCodigoCadastradoaumentado()
                Exit For
            Next
        End If

    End Sub

    Public Sub VerificaParaSalvar()

    End Sub

    ''' <summary>
    ''' CarregaEscalaAcesso refills the schedule combos. The ten current texts are saved first and
    ''' written back afterwards, so each slot keeps its current text across the reload. Index 0 of
    ''' the array is never used.
    ''' </summary>
    Private Sub txtescalaacesso1_Click(sender As Object, e As EventArgs) Handles cmbEscalaAcesso1.Click

        Dim EscalaAcesso(10) As String

        EscalaAcesso(1) = cmbEscalaAcesso1.Text
        EscalaAcesso(2) = cmbEscalaAcesso2.Text
        EscalaAcesso(3) = cmbEscalaAcesso3.Text
        EscalaAcesso(4) = cmbEscalaAcesso4.Text
        EscalaAcesso(5) = cmbEscalaAcesso5.Text
        EscalaAcesso(6) = cmbEscalaAcesso6.Text
        EscalaAcesso(7) = cmbEscalaAcesso7.Text
        EscalaAcesso(8) = cmbEscalaAcesso8.Text
        EscalaAcesso(9) = cmbEscalaAcesso9.Text
        EscalaAcesso(10) = cmbEscalaAcesso10.Text

        CarregaEscalaAcesso()

        cmbEscalaAcesso1.Text = EscalaAcesso(1)
        cmbEscalaAcesso2.Text = EscalaAcesso(2)
        cmbEscalaAcesso3.Text = EscalaAcesso(3)
        cmbEscalaAcesso4.Text = EscalaAcesso(4)
        cmbEscalaAcesso5.Text = EscalaAcesso(5)
        cmbEscalaAcesso6.Text = EscalaAcesso(6)
        cmbEscalaAcesso7.Text = EscalaAcesso(7)
        cmbEscalaAcesso8.Text = EscalaAcesso(8)
        cmbEscalaAcesso9.Text = EscalaAcesso(9)
        cmbEscalaAcesso10.Text = EscalaAcesso(10)

    End Sub

    Private Sub txtescalaacesso1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbEscalaAcesso1.SelectedIndexChanged

    End Sub

    Private Sub txtsetor_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    ''' <summary>
    ''' Opens the badge form as an MDI child of frm_inicial, not as a modal dialog as
    ''' btncad_cartao_Click_1 does.
    ''' </summary>
    Private Sub btncad_cartao_Click(ByVal sender As Object, ByVal e As EventArgs)
        Cad_Cartoes.MdiParent = frm_inicial
        Cad_Cartoes.Show()

    End Sub

    Private Sub Btncad_setor_Click(ByVal sender As Object, ByVal e As EventArgs)
        Cad_Setor1.MdiParent = frm_inicial
        Cad_Setor1.Show()

    End Sub

    ''' <summary>
    ''' Clears the slots and then reads the current row from the DataTable bound to the grid.
    ''' DirectCast needs DataSource to be a DataTable, and the grid's row index is used directly as
    ''' the table's row index.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs)

        LimpaEquipamentos()
        If (dgvFuncionariosCadastrados.RowCount = 0) Then Exit Sub

        Dim dt As New DataTable
        Dim indice As Integer = dgvFuncionariosCadastrados.CurrentRow.Index
        dt = DirectCast(dgvFuncionariosCadastrados.DataSource, DataTable)
        ' The row is left in funcoes.retDado, where the line below and any later reader of retDado
        ' take it from.
        funcoes.retDado = dt.Rows(indice)

        txtCodigo.Text = funcoes.retDado("Codigo").ToString
        Module1.EscalaFuncionario = ""

        CarregaFunc()
        ' Keeps the badge loaded for this employee, so btnSalvar can tell whether the badge was
        ' changed.
        Module1.CrachaCadastrado = cmbCartao.Text

        FotoFuncionario.Visible = True

    End Sub

    ''' <summary>
    ''' Reads every row of Cad_Equipamento and stops scanning at the first row whose ANTIPASSBACK is
    ''' "1".
    ''' </summary>
    Private Sub Carregaconfig()

        Dim DbCon As OleDb.OleDbConnection
        Dim comando As OleDbCommand
        Dim dap As OleDbDataAdapter
        Dim st As String
        Dim StrConexao = funcoes.RetornaStrConexao()
        DbCon = New OleDbConnection(StrConexao)
        DbCon.Open()
        Dim ds As DataSet = New DataSet
        dap = New OleDb.OleDbDataAdapter

        With dap
            .TableMappings.Add("Table", "Cad_Equipamento")
        End With

        st = ""
        st = "Select * from Cad_Equipamento"


        comando = New OleDbCommand(st, DbCon)
        comando.CommandType = CommandType.Text
        dap.SelectCommand = comando
        dap.Fill(ds)
        dap.Dispose()
        dap = Nothing
        ds.AcceptChanges()

        Dim tabela As DataTable = ds.Tables(0)
        Dim linha As DataRow
        ds.Dispose()
        DbCon.Close()

        For Each linha In tabela.Rows
            If linha.Item("ANTIPASSBACK").ToString = "1" Then
                Exit Sub
            End If

        Next


    End Sub

    Private Sub btncaminho_Click(sender As Object, e As EventArgs)

        ' A photo is stored under the employee's code, so a blank code first gets a proposed one.
        If txtCodigo.Text = "" Then AumentaCodigo()
        If SalvarCaminhoFoto = "" Then
            OpenFileDialog1.Filter = "Imagem | *.jpg;*.bmp"

        ElseIf SalvarCaminhoFoto.EndsWith(".jpeg / .bmp") Then
            OpenFileDialog1.Filter = "Imagem | *.jpg;*.bmp"

        End If

        ' The copy below is named with the unpadded text of txtCodigo plus ".bmp", whatever format
        ' the chosen file has.
        OpenFileDialog1.ShowDialog()


        If Dir(CaminhoFoto & "\Fotos\" & txtCodigo.Text & ".bmp") <> "" Then
            Kill(CaminhoFoto & "\Fotos\" & txtCodigo.Text & ".bmp")

        End If

        ' Stops here when the path from the dialog does not name an existing file.
        If Dir(OpenFileDialog1.FileName) = "" Then
            Exit Sub
        End If

        FileCopy(OpenFileDialog1.FileName, CaminhoFoto & "\Fotos\" & txtCodigo.Text & ".bmp")


    End Sub

#Region "TICKERS"

    ''' <summary>
    ''' Ticks or unticks all ten equipment boxes together. Each change runs whatever CheckedChanged
    ''' handler that box has.
    ''' </summary>
    Private Sub CheckTodos_CheckedChanged(sender As Object, e As EventArgs) Handles checkTodos.CheckedChanged
        If checkTodos.Checked Then
            checkEquipamento1.Checked = True
            checkEquipamento2.Checked = True
            checkEquipamento3.Checked = True
            checkEquipamento4.Checked = True
            checkEquipamento5.Checked = True
            checkEquipamento6.Checked = True
            checkEquipamento7.Checked = True
            checkEquipamento8.Checked = True
            checkEquipamento9.Checked = True
            checkEquipamento10.Checked = True
        Else
            checkEquipamento1.Checked = False
            checkEquipamento2.Checked = False
            checkEquipamento3.Checked = False
            checkEquipamento4.Checked = False
            checkEquipamento5.Checked = False
            checkEquipamento6.Checked = False
            checkEquipamento7.Checked = False
            checkEquipamento8.Checked = False
            checkEquipamento9.Checked = False
            checkEquipamento10.Checked = False
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Opens the camera preview into FotoFuncionario. On success only Capture and Cancel are
    ''' usable. On any failure the three buttons go back to the idle state and the exception message
    ''' is shown.
    ''' </summary>
    Private Sub btnIniciar_Click_1(sender As Object, e As EventArgs) Handles btnIniciar.Click
        Try
            cam = New Capture(0, 640, 480, 24, Me.FotoFuncionario)
            btnIniciar.Enabled = False
            btnCapturar.Enabled = True
            btnCancel.Enabled = True

        Catch ex As Exception
            btnIniciar.Enabled = True
            btnCapturar.Enabled = False
            btnCancel.Enabled = False
            MsgBox(ex.Message, vbInformation, "Atenção")
        End Try
    End Sub

    ''' <summary>
    ''' Takes one frame and then closes the camera. The previous frame buffer is freed with
    ''' FreeCoTaskMem before a new one is taken, because the Bitmap built below reads m_ip directly
    ''' rather than holding its own copy.
    ''' </summary>
    Private Sub btncapturar_Click(sender As Object, e As EventArgs) Handles btnCapturar.Click
        Cursor.Current = Cursors.WaitCursor
        If m_ip <> IntPtr.Zero Then
            System.Runtime.InteropServices.Marshal.FreeCoTaskMem(m_ip)
            m_ip = IntPtr.Zero
        End If

        m_ip = cam.Click()

        Dim b As Bitmap
        ' This Bitmap constructor uses the caller's memory as its pixel data, with cam's stride
        ' and 24 bits per pixel. The memory at m_ip therefore has to stay allocated for as long as
        ' the image is displayed.
        b = New Bitmap(cam.Width, cam.Height, cam.Stride, Imaging.PixelFormat.Format24bppRgb, m_ip)

        'workaround a horizontal flip
        b.RotateFlip(RotateFlipType.Rotate180FlipX)
        Me.FotoFuncionario.Image = b
        FotoFuncionario.Visible = True

        Me.FotoFuncionario.Refresh()
        btnIniciar.Enabled = True
        ' As with the file import, a blank code gets a proposed one so the photo has a code to be
        ' saved under.
        If txtCodigo.Text = "" Then AumentaCodigo()
        NOME = cmbCartao.Text
        Cursor.Current = Cursors.Default
        ' The camera is closed after a single shot and the buttons return to the idle state; a new
        ' picture needs Start again.
        FecharConexaoWebcam()
        btnCapturar.Enabled = False
        btnCancel.Enabled = False
        btnIniciar.Enabled = True

    End Sub


    ''' <summary>
    ''' Imports a photo file for the employee. The file is stored as the eight-digit padded code
    ''' plus ".bmp", the same padded code MostrarFotoFuncVis receives when a record loads. For
    ''' example, code "45" is written to Fotos\00000045.bmp.
    ''' </summary>
    Private Sub btncaminho_Click_1(sender As Object, e As EventArgs) Handles btnImagem.Click

        If txtCodigo.Text = "" Then AumentaCodigo()
        If SalvarCaminhoFoto = "" Then
            OpenFileDialog1.Filter = "Imagem | *.jpg;*.bmp"

        ElseIf SalvarCaminhoFoto.EndsWith(".jpeg / .bmp") Then
            OpenFileDialog1.Filter = "Imagem | *.jpg;*.bmp"

        End If

        OpenFileDialog1.ShowDialog()


        If Dir(OpenFileDialog1.FileName) = "" Then
            Exit Sub
        End If

        ' Only a chosen file replaces the stored photo file; the picture goes to the photo database on save.
        If Dir(CaminhoFoto & "\Fotos\" & Format(Val(txtCodigo.Text), "00000000") & ".bmp") <> "" Then
            Kill(CaminhoFoto & "\Fotos\" & Format(Val(txtCodigo.Text), "00000000") & ".bmp")

        End If
        FileCopy(OpenFileDialog1.FileName, CaminhoFoto & "\Fotos\" & Format(Val(txtCodigo.Text), "00000000") & ".bmp")

        ' Shows the chosen file itself, not the copy; FotoFuncionario.Image is what btnSalvar
        ' stores.
        FotoFuncionario.ImageLocation = OpenFileDialog1.FileName


    End Sub


    ''' <summary>
    ''' Main path for loading an employee. A row index of -1 (a header click, or the reload from
    ''' btnSalvar) keeps the code already in txtCodigo instead of reading one from the grid.
    ''' </summary>
    Private Sub DataGridView1_CellClick1(sender As Object, e As DataGridViewCellEventArgs) Handles dgvFuncionariosCadastrados.CellClick
        If dgvFuncionariosCadastrados.RowCount = 0 Then Exit Sub
        If e.RowIndex > -1 Then
            txtCodigo.Text = dgvFuncionariosCadastrados.Rows(e.RowIndex).Cells("Codigo").Value.ToString
        End If

        Module1.EscalaFuncionario = ""
        ' Order matters here. LimpaEquipamentos runs after the first three loads, so any slot
        ' checks or combo choices they left are reset before CarregaFunc fills in this employee.
        CarregaEquipamentos()
        CarregaValores()
        verificatick()
        LimpaEquipamentos()

        CarregaEscalaAcesso()
        CarregaFunc()
        CarregaFunc_DadosAdicionais()
        Module1.CrachaCadastrado = cmbCartao.Text
        ' EscalaFuncionario was cleared above, so ModificaEscalaAcesso runs only when one of the
        ' load routines between set it.
        If EscalaFuncionario <> "" Then

            ModificaEscalaAcesso()

        End If

        FotoFuncionario.Image = MostrarFotoFuncVis(Format(Val(txtCodigo.Text), "00000000"))
        FotoFuncionario.Visible = True

        ' A loaded record opens read-only. Acesso_visible runs after CarregaEquipamentos because
        ' it counts the equipment items that CarregaEquipamentos filled in.
        Desabilita()
        Acesso_visible()

    End Sub

    Private Sub crachas_Click(sender As Object, e As EventArgs) Handles btnPesquisaCrachas.Click

        ' The lookup leaves the picked card in funcoes.retDado.
        funcoes.retDado = Nothing
        PesquisaCracha.ShowDialog()
        If funcoes.retDado IsNot Nothing Then cmbCartao.Text = funcoes.retDado("CODIGOCRACHA").ToString
    End Sub

    Private Sub btncad_cartao_Click_1(sender As Object, e As EventArgs) Handles btnCadCartao.Click
        Cad_Cartoes.ShowDialog()

    End Sub

    Private Sub setores_Click(sender As Object, e As EventArgs) Handles setores.Click
        PesquisaSetor.ShowDialog()

    End Sub

    Private Sub Btncad_setor_Click_1(sender As Object, e As EventArgs) Handles Btncad_setor.Click
        Cad_Setor1.ShowDialog()
    End Sub

    ''' <summary>
    ''' Adds one occasional release for the current employee on the chosen date and equipment, then
    ''' reloads the grid and resets the inputs.
    ''' </summary>
    Private Sub btn_Incluir_Click(sender As Object, e As EventArgs) Handles btnIncluirOcasional.Click

        Dim sql As String
        Dim TipoAcao As String

        If checkControlado.Checked = True Then
            ' Times are compared as text, which orders zero-padded "HH:mm" correctly. For example
            ' "09:00" >= "08:30" is rejected. The empty mask "  :" skips this check but then fails
            ' IsDate below.
            If txtHoraIniOcasional.Text >= txtHoraFimOcasional.Text And txtHoraIniOcasional.Text <> "  :" And txtHoraFimOcasional.Text <> "  :" Then
                MsgBox("O Horario Inicial não pode ser  menor doque o Final", vbInformation, "Atenção")
                Exit Sub
            End If

            If IsDate(txtHoraIniOcasional.Text) = False Then
                MsgBox("Horario Invalido", vbInformation, "Atenção")
                Exit Sub
            End If

            If IsDate(txtHoraFimOcasional.Text) = False Then
                MsgBox("Horario Invalido", vbInformation, "Atenção")
                Exit Sub
            End If

            ' The Controlado handler leaves the quantity blank, so this check makes the user
            ' choose a quantity.
            If dudQtdAcessos.Text = "" Then
                MsgBox("Selecione a Quantidade de Acessos", vbInformation, "Atenção")
                Exit Sub
            End If
        End If

        If cmbEquipamentos.Text = "" Then
            MsgBox("Selecione um Equipamento", vbInformation, "Atenção")
            Exit Sub
        End If

        TipoAcao = String.Empty

        ' The first ticked box decides the type. If none is ticked, an empty type is stored.
        If Me.checkBloqueado.Checked Then
            TipoAcao = "Blo"
        ElseIf Me.checkControlado.Checked Then
            TipoAcao = "Con"
        ElseIf Me.checkLiberado.Checked Then
            TipoAcao = "Liv"
        End If

        sql = ""
        sql += " INSERT INTO LIB_OCASIONAL(CODFUNC,"
        sql += " DATA,"
        sql += " HORARIO,"
        sql += " EQUIPAMENTO_OCA,"
        sql += " HORARIO_INI,"
        sql += " HORARIO_FIM,"
        sql += " QTD_ACESSOS)"

        sql += " VALUES ('" & Format(Val(txtCodigo.Text), "00000000") & "',"
        sql += " '" & dtpDataOcasional.Text & "',"
        sql += " '" & TipoAcao & "',"
        ' Only the first four characters of the equipment item are stored. dgvOcasional_CellClick
        ' finds the item again by that prefix.
        sql += " '" & Replace(Microsoft.VisualBasic.Left(cmbEquipamentos.Text, 4), "'", "''") & "',"
        sql += " '" & Replace(txtHoraIniOcasional.Text, "'", "''") & "',"
        sql += " '" & Replace(txtHoraFimOcasional.Text, "'", "''") & "',"
        sql += " '" & Replace(dudQtdAcessos.Text, "'", "''") & "')   "
        ExecutarComando(sql)
        Module1.sql = "select DATA,HORARIO_INI,HORARIO_FIM,HORARIO,EQUIPAMENTO_OCA from LIB_OCASIONAL  where CODFUNC = '" & Replace(txtCodigo.Text, "'", "''") & "'"
        dgvOcasional.DataSource = BD.retTabela(Module1.sql)
        dgvOcasional.Columns(0).Width = 130
        dgvOcasional.Columns(1).Width = 25
        dgvOcasional.Columns(2).Width = 10
        dgvOcasional.Columns(3).Width = 10
        dgvOcasional.Columns(4).Width = 10
        dgvOcasional.Columns(0).HeaderText = "Data    " 'setando datagrid
        dgvOcasional.Columns(1).HeaderText = "Ini"
        dgvOcasional.Columns(2).HeaderText = "Fim"
        dgvOcasional.Columns(3).HeaderText = "Tipo"
        dgvOcasional.Columns(4).HeaderText = "Equip"

        ' Unticking also raises the three CheckedChanged handlers, and check_Controlado's handler
        ' re-enables the time and quantity fields. The lines after this therefore disable them
        ' again and restore quantity "00".
        checkBloqueado.Checked = False
        checkControlado.Checked = False
        checkLiberado.Checked = False

        txtHoraIniOcasional.Text = ""
        txtHoraIniOcasional.Enabled = False
        txtHoraFimOcasional.Enabled = False
        dudQtdAcessos.Enabled = False
        txtHoraFimOcasional.Text = ""
        dudQtdAcessos.Text = "00"
        ' Needs at least one equipment item, otherwise setting index 0 throws.
        cmbEquipamentos.SelectedIndex = 0

    End Sub


    ''' <summary>
    ''' Runs on both ticking and unticking. The time and quantity fields are emptied and locked,
    ''' with quantity "00" because this type does not use them.
    ''' </summary>
    Private Sub check_Liberado_CheckedChanged(sender As Object, e As EventArgs) Handles checkLiberado.CheckedChanged
        txtHoraIniOcasional.Text = ""
        txtHoraFimOcasional.Text = ""
        dudQtdAcessos.Text = "00"
        txtHoraIniOcasional.Enabled = False
        txtHoraFimOcasional.Enabled = False
        dudQtdAcessos.Enabled = False


    End Sub

    ''' <summary>
    ''' Same as Liberado: a blocked release has no time window or quantity, so the fields are
    ''' emptied and locked.
    ''' </summary>
    Private Sub Check_Bloqueado_CheckedChanged(sender As Object, e As EventArgs) Handles checkBloqueado.CheckedChanged

        txtHoraIniOcasional.Text = ""
        txtHoraFimOcasional.Text = ""
        dudQtdAcessos.Text = "00"
        txtHoraIniOcasional.Enabled = False
        txtHoraFimOcasional.Enabled = False
        dudQtdAcessos.Enabled = False


    End Sub

    ''' <summary>
    ''' Opens the time and quantity fields and leaves the quantity blank, so btn_Incluir_Click
    ''' refuses to save until a quantity is chosen.
    ''' </summary>
    Private Sub check_Controlado_CheckedChanged(sender As Object, e As EventArgs) Handles checkControlado.CheckedChanged
        txtHoraIniOcasional.Text = ""
        txtHoraFimOcasional.Text = ""
        dudQtdAcessos.Text = ""
        txtHoraIniOcasional.Enabled = True
        txtHoraFimOcasional.Enabled = True
        dudQtdAcessos.Enabled = True
    End Sub

    ' Shows the access, quantity and schedule combos of the equipment slots that CarregaEquipamentos filled.
    Private Sub Acesso_visible()
        For n As Integer = 1 To 10
            For Each nome As String In {"cmbAcesso", "cmbQtdAcessos", "cmbEscalaAcesso"}
                ' Finds the control by name, for example n = 3 gives "cmbQtdAcessos3". With 4
                ' equipment items, slots 1 to 4 are shown and 5 to 10 are hidden. The string
                ' indexer returns Nothing for a name that is not a direct child of Krypiton, so
                ' all thirty combos must sit directly in that panel.
                Krypiton.Controls(nome & n).Visible = n <= cmbEquipamentos.Items.Count
            Next
        Next
    End Sub

    ''' <summary>
    ''' Locks the four editing panels so a loaded record cannot be changed until Habilita unlocks
    ''' them.
    ''' </summary>
    Private Sub Desabilita()
        KryptonPanel1.Enabled = False
        Krypiton.Enabled = False
        KryptonPanel4.Enabled = False
        KryptonPanel5.Enabled = False
    End Sub

    Private Sub Habilita()
        KryptonPanel1.Enabled = True
        Krypiton.Enabled = True
        KryptonPanel4.Enabled = True
        KryptonPanel5.Enabled = True
    End Sub

    ' A new employee has no saved code yet, so its occasional accesses wait until it is saved.
    Private Sub Habilita_Novo()
        Habilita()
        KryptonPanel4.Enabled = False
    End Sub

    ''' <summary>
    ''' Locks only KryptonGroupBox3 and leaves the other panels as they are.
    ''' </summary>
    Private Sub Desabilitatxt()
        KryptonGroupBox3.Enabled = False
    End Sub

    ' The buffer m_ip stays with the picture until the next capture frees it.
    Private Sub FecharConexaoWebcam()
        ' Any exception, including cam being Nothing, is swallowed, so this can run whether or not
        ' a camera is open.
        Try
            cam.Dispose()
            cam = Nothing
        Catch
        End Try
    End Sub

    ' Loads the occasional accesses, provisional badges and status of the employee in txtCodigo.
    Private Sub CarregaFunc_DadosAdicionais()
        dgvOcasional.DataSource = Consulta("select DATA,HORARIO_INI,HORARIO_FIM,HORARIO,EQUIPAMENTO_OCA from LIB_OCASIONAL where CODFUNC = ?", txtCodigo.Text)
        DataGridView_Provisorios.DataSource = Consulta("select CRACHA,DATA_INI,DATA_FIM from CAD_FUNCIONARIOS_PROV where CODFUNCIONARIO = ?", txtCodigo.Text)
        For Each linha As DataRow In Consulta("select STATUS from Cad_Funcionarios where Codigo = ?", txtCodigo.Text).Rows
            ' STATUS is stored as the combo's index. For example "2" selects index 2, and an empty
            ' value gives Val 0, which selects the first item.
            cmbStatusFunc.SelectedIndex = Val(linha("STATUS").ToString)
        Next
    End Sub

    ' Lists the company's employees matching the search box, without the dismissed ones while the filter is ticked.
    Private Sub CarregaLista()
        ' The hint text shown by the focus handlers is treated as an empty search, so the hint
        ' never becomes a search term.
        Dim busca As String = IIf(txtPesquisa.Text = " Busca Avançada", "", txtPesquisa.Text)
        ' The RECISAO condition is spliced in before the search markers, so the order of the ?
        ' values stays Empresa, busca, busca.
        dgvFuncionariosCadastrados.DataSource = Consulta("select Codigo,Nome from Cad_Funcionarios where Nome <> '' and CodEmpresa = ?" & IIf(chkOcultarDemitidos.Checked, " and RECISAO = '0'", "") & " and (Nome containing ? or Codigo containing ?) order by Codigo", Empresa, busca, busca)
        dgvFuncionariosCadastrados.Columns(0).Width = 75
        dgvFuncionariosCadastrados.Columns(1).Width = 190
        dgvFuncionariosCadastrados.Columns(0).HeaderText = "Código"
        dgvFuncionariosCadastrados.Columns(1).HeaderText = "Nome"
    End Sub

    Private Sub btnSalvar_Click(sender As Object, e As EventArgs) Handles btnSalvar.Click
        If Funcao = "Novo" Then
            ' A blank or proposed code (the photo buttons propose one) takes the next free one after Parametros.Funcionario.
            AumentaCodigo()
            ' The free-code search runs only when the code equals the counter. The counter moves
            ' up while AlmentaCodigoCadastrado leaves confirma at 1, and the last value is saved
            ' to Parametros. Example: counter 57 with 57 taken tries 58, and stores 58 once
            ' confirma changes.
            If Val(txtCodigo.Text) = Val(AumentaCodigoParametros) Then
                AlmentaCodigoCadastrado()
                Do While confirma = 1
                    AumentaCodigoParametros = AumentaCodigoParametros + 1
                    txtCodigo.Text = AumentaCodigoParametros
                    AlmentaCodigoCadastrado()
                Loop
                Consulta("update Parametros set Funcionario = ?", AumentaCodigoParametros)
            End If
            ' Both checks must pass; otherwise the save is abandoned before anything is inserted.
            If Not VerificaCodigoCadastrado() OrElse Not VerificaCodigoCadastradoVisitante() Then Exit Sub
            txtCodigo.Text = Format(Val(txtCodigo.Text), "00000000")
            ' A stub row holding only the code and company lets the single update below serve new
            ' and existing employees alike.
            Consulta("insert into Cad_Funcionarios (Codigo, CodEmpresa) values (?, ?)", txtCodigo.Text, Empresa)
        ElseIf CrachaCadastrado <> cmbCartao.Text Then
            ' When an existing employee's badge changes, the old badge is released here and the
            ' new one is marked used at the next step, for example badge A becomes 'N' and badge B
            ' becomes 'S'.
            Consulta("update Cad_Crachas set Usado = 'N' where CodigoCracha = ?", CrachaCadastrado)
        End If
        ' Setor keeps only the text before " - ", so "12 - X" stores "12". The check boxes become
        ' "S"/"N" or "1"/"0", and Status is the combo index. The arguments follow the order of the
        ' ? markers, with Codigo last.
        Consulta("update Cad_Funcionarios set Nome = ?, Setor = ?, Cracha = ?, RECEBEVISITAS = ?, RecebeVisitasDescri = ?, INCLUSAO = ?, RECISAO = ?, ATIVAANTIPASSBACK = ?, Folga_Feriados = ?, Status = ? where Codigo = ?",
                 txtNome.Text, Split(cmbSetor.Text, " - ")(0), cmbCartao.Text, IIf(checkRecebeVisita.Checked, "S", "N"), txtObservacao.Text, dtpDataIni.Value.ToShortDateString,
                 IIf(checkRecisao.Checked, "1", "0"), IIf(checkAntiReEntrada.Checked, "1", "0"), txttrabalhaferiado.Text, cmbStatusFunc.SelectedIndex, txtCodigo.Text)
        Consulta("update Cad_Crachas set Usado = 'S' where CodigoCracha = ?", cmbCartao.Text)
        ' Salvar only inserts, so the employee's old terminal rows go first.
        Consulta("delete from CAD_FUNCIONARIOS_EQUIP where COD_FUNCIONARIO = ?", txtCodigo.Text)
        Salvar()
        ' The photo database is written only when a picture is shown.
        If FotoFuncionario.Image IsNot Nothing Then SalvarFotoFuncVis(txtCodigo.Text, FotoFuncionario.Image)
        Salva_Log(frm_inicial.txtusuario.Text, "Cad. Funcionarios", "Foi Salvo o Funcionario  : " & txtCodigo.Text & " - " & txtNome.Text)
        btn_cancelar_Click(sender, e)
        CarregaLista()
        ' Row index -1 makes CellClick1 keep txtCodigo rather than read a grid row, so the
        ' employee just saved is loaded again, read-only.
        DataGridView1_CellClick1(sender, New DataGridViewCellEventArgs(0, -1))
    End Sub

    ''' <summary>
    ''' Drops the live preview and shows the stored photo for the padded code again, then returns
    ''' the buttons to the idle state.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        FecharConexaoWebcam()
        FotoFuncionario.Image = MostrarFotoFuncVis(Format(Val(txtCodigo.Text), "00000000"))
        btnIniciar.Enabled = True
        btnCapturar.Enabled = False
        btnCancel.Enabled = False
    End Sub

    ''' <summary>
    ''' Ticking or unticking the filter reloads the list at once.
    ''' </summary>
    Private Sub chkOcultarDemitidos_CheckedChanged(sender As Object, e As EventArgs) Handles chkOcultarDemitidos.CheckedChanged
        CarregaLista()
    End Sub

    Private Sub btnPesquisa_Click(sender As Object, e As EventArgs) Handles btnPesquisa.Click
        CarregaLista()
    End Sub

    Private Sub txtPesquisa_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPesquisa.KeyPress
        ' Chr(13) is Enter, so pressing Enter in the box runs the search.
        If e.KeyChar = Chr(13) Then CarregaLista()
    End Sub

    Private Sub txtPesquisa_GotFocus(sender As Object, e As EventArgs) Handles txtPesquisa.GotFocus
        ' Entering the box removes the hint; leaving it empty puts the hint back.
        If txtPesquisa.Text = " Busca Avançada" Then txtPesquisa.Text = ""
    End Sub

    Private Sub txtPesquisa_LostFocus(sender As Object, e As EventArgs) Handles txtPesquisa.LostFocus
        If txtPesquisa.Text = "" Then txtPesquisa.Text = " Busca Avançada"
    End Sub

    ' Loads the row reached with the keyboard; a mouse click loads through CellClick.
    Private Sub dgvFuncionariosCadastrados_SelectionChanged(sender As Object, e As EventArgs) Handles dgvFuncionariosCadastrados.SelectionChanged
        ' Exits while a mouse button is down, because the click path loads in that case. Also
        ' exits when the grid does not have focus, so selection changes made by rebinding in
        ' CarregaLista do not trigger a load, and when there is no current row.
        If MouseButtons <> MouseButtons.None OrElse Not dgvFuncionariosCadastrados.Focused OrElse dgvFuncionariosCadastrados.CurrentRow Is Nothing Then Exit Sub
        DataGridView1_CellClick1(sender, New DataGridViewCellEventArgs(0, dgvFuncionariosCadastrados.CurrentRow.Index))
    End Sub

    ''' <summary>
    ''' Puts the clicked release back into the inputs so it can be viewed or deleted.
    ''' </summary>
    Private Sub dgvOcasional_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvOcasional.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Dim linha As DataGridViewRow = dgvOcasional.Rows(e.RowIndex)
        ' The three boxes are set one by one, and each change runs a handler that empties the time
        ' fields. The times are therefore written last.
        checkBloqueado.Checked = linha.Cells("HORARIO").Value.ToString = "Blo"
        checkControlado.Checked = linha.Cells("HORARIO").Value.ToString = "Con"
        checkLiberado.Checked = linha.Cells("HORARIO").Value.ToString = "Liv"
        dtpDataOcasional.Text = linha.Cells("DATA").Value.ToString
        ' FindString returns the first item starting with the stored four-character prefix. It
        ' returns -1 when none matches, which clears the selection.
        cmbEquipamentos.SelectedIndex = cmbEquipamentos.FindString(linha.Cells("EQUIPAMENTO_OCA").Value.ToString)
        txtHoraIniOcasional.Text = linha.Cells("HORARIO_INI").Value.ToString
        txtHoraFimOcasional.Text = linha.Cells("HORARIO_FIM").Value.ToString
    End Sub

    ''' <summary>
    ''' A release has no id of its own, so the delete matches five columns. The code is padded
    ''' exactly as btn_Incluir_Click stored it.
    ''' </summary>
    Private Sub btnExcluirOcasional_Click(sender As Object, e As EventArgs) Handles btnExcluirOcasional.Click
        If dgvOcasional.CurrentRow Is Nothing Then Exit Sub
        Dim linha As DataGridViewRow = dgvOcasional.CurrentRow
        Consulta("delete from LIB_OCASIONAL where CODFUNC = ? and DATA = ? and HORARIO = ? and EQUIPAMENTO_OCA = ? and HORARIO_INI = ?", Format(Val(txtCodigo.Text), "00000000"),
                 linha.Cells("DATA").Value, linha.Cells("HORARIO").Value, linha.Cells("EQUIPAMENTO_OCA").Value, linha.Cells("HORARIO_INI").Value)
        CarregaFunc_DadosAdicionais()
    End Sub

    Private Sub DataGridView_Provisorios_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView_Provisorios.CellClick
        If e.RowIndex < 0 Then Exit Sub
        ' Copies the clicked badge period into the text boxes that the insert and delete buttons
        ' read.
        txtcracha_oca.Text = DataGridView_Provisorios.Rows(e.RowIndex).Cells("CRACHA").Value.ToString
        txtdata_ini.Text = DataGridView_Provisorios.Rows(e.RowIndex).Cells("DATA_INI").Value.ToString
        txtdata_fim.Text = DataGridView_Provisorios.Rows(e.RowIndex).Cells("DATA_FIM").Value.ToString
    End Sub

    Private Sub btn_incluir_prov_Click(sender As Object, e As EventArgs) Handles btn_incluir_prov.Click
        ' The dates are stored as typed in the text boxes, and the grid reloads afterwards.
        Consulta("insert into CAD_FUNCIONARIOS_PROV (CODFUNCIONARIO, CRACHA, DATA_INI, DATA_FIM, CODEMPRESA) values (?, ?, ?, ?, ?)", txtCodigo.Text, txtcracha_oca.Text, txtdata_ini.Text, txtdata_fim.Text, Empresa)
        CarregaFunc_DadosAdicionais()
    End Sub

    Private Sub btn_excluir_prov_Click(sender As Object, e As EventArgs) Handles btn_excluir_prov.Click
        ' Removes every period of this badge for the employee, whatever its dates, because only
        ' the code and badge are matched.
        Consulta("delete from CAD_FUNCIONARIOS_PROV where CODFUNCIONARIO = ? and CRACHA = ?", txtCodigo.Text, txtcracha_oca.Text)
        CarregaFunc_DadosAdicionais()
    End Sub

    ''' <summary>
    ''' Holds the border state for btnBarra: 1 means bordered, 0 means borderless. It starts at 0,
    ''' so the first click turns on FixedSingle.
    ''' </summary>
    Dim Mover As Integer
    Private Sub btnBarra_Click(sender As Object, e As EventArgs) Handles btnBarra.Click
        If Mover = 1 Then
            Mover = 0
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Else
            Mover = 1
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        End If
    End Sub

    ''' <summary>
    ''' Runs for the first mouse move after a press. With the left button down it calls moverForm
    ''' once, then detaches itself so the next press has to attach it again.
    ''' </summary>
    Private Sub arrastaFormulario(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            moverForm(Me)
        End If
        RemoveHandler hdkFuncionarios.MouseMove, AddressOf arrastaFormulario
    End Sub

    Private Sub hdkFuncionarios_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles hdkFuncionarios.MouseDown
        If e.Button = MouseButtons.Left Then
            ' Removing the handler before adding it keeps at most one MouseMove subscription, even
            ' if a press happens without a following move.
            RemoveHandler hdkFuncionarios.MouseMove, AddressOf arrastaFormulario
            AddHandler hdkFuncionarios.MouseMove, AddressOf arrastaFormulario
        End If
    End Sub

End Class
