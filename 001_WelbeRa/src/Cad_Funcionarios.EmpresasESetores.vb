' Handles the employee registration form's delete, cancel and lookup work: deleting an employee
' along with its photo, badge and equipment links, resetting the form on cancel, grabbing a webcam
' frame as the employee photo, and loading companies, sectors, free badges and employee names.
' Most loaders follow one pattern: choose a connection string from BaseFirebird, open an OleDb
' connection, fill a DataSet through an adapter, close the connection, then copy the rows into a
' combo box or its text. The shared Empresa value scopes companies, sectors and the employee grid.
' Employee codes are formatted as eight-digit zero-padded strings so the photo file name and the
' database keys line up.
Imports System.Windows.Forms
Imports System.Drawing
Partial Public Class Cad_Funcionarios
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Window message sent to the capture window hHwnd in Button2_Click; right after sending it,
    ''' the handler looks on the clipboard for a Bitmap, so the frame is expected to arrive there.
    ''' </summary>
    Private Const WM_CAP_EDIT_COPY As Integer = &H41E

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim COMANDO As String = ""
        COMANDO = COMANDO & " UPDATE Cad_Funcionarios"
        COMANDO = COMANDO & " SET Codigo    = '" & txtCodigo.Text & "',  "
        COMANDO = COMANDO & "     Cracha = '00000000', "
        COMANDO = COMANDO & " WHERE Codigo    = '" & txtCodigo.Text & "'  "

    End Sub

    ''' <summary>
    ''' Returns the form to browse mode after an edit or insert. The webcam connection is closed
    ''' first, before the field and button states are reset. The preview window is then closed and
    ''' the photo box shown again. The webcam buttons end in their idle state: Iniciar on, Capturar
    ''' and Cancel off.
    ''' </summary>
    Private Sub btn_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click

        FecharConexaoWebcam()
        Desabilita()
        LimpaEquipamentos()
        KryptonGroupBox1.Enabled = True
        KryptonGroupBox3.Enabled = False
        btnNovo.Enabled = True
        btnAlterar.Enabled = True
        btnCancelar.Enabled = False
        ' Delete stays available only when the V_ExFuncVis setting is "S"; any other value leaves
        ' btnExcluir disabled after cancelling.
        If V_ExFuncVis = "S" Then btnExcluir.Enabled = True Else btnExcluir.Enabled = False
        btnSalvar.Enabled = False
        fechaJanelaVisualizacao()
        FotoFuncionario.Visible = True
        btnIniciar.Enabled = True
        btnCapturar.Enabled = False
        btnCancel.Enabled = False
    End Sub

    ''' <summary>
    ''' Deletes the selected employee after a Yes/No confirmation; answering No leaves everything
    ''' untouched. With a code present, it removes the photo file, logs the action, frees the badge,
    ''' deletes the equipment links and then the employee row. The photo-by-visitor cleanup and the
    ''' grid reload run after the If on both branches, so they also run when no code was entered.
    ''' </summary>
    Private Sub btn_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluir.Click

        Dim comando As String

        If MsgBox("Confirma a exclusão do funcionário selecionado?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atenção") = MsgBoxResult.No Then Exit Sub

        LimpaEquipamentos()

        If txtCodigo.Text <> "" Then

            ' Dir returns an empty string when the file is missing, so Kill is only reached for an
            ' existing photo. Example: code "57" gives the file "\Fotos\00000057.bmp" under
            ' CaminhoFoto.
            If Dir(CaminhoFoto & "\Fotos\" & Format(Val(txtCodigo.Text), "00000000") & ".bmp") <> "" Then

                Kill(CaminhoFoto & "\Fotos\" & Format(Val(txtCodigo.Text), "00000000") & ".bmp")

            End If

            ' NomeFuncionario takes the badge combo text here, before the fields are cleared at
            ' the end of the handler.
            NomeFuncionario = cmbCartao.Text


            comando = ""
            ' The log entry is written before any of the deletes run, using the code and name
            ' still shown in the form.
            Salva_Log(frm_inicial.txtusuario.Text, "Cad. Funcionarios", "Foi Excluído o Funcionario  : " & txtCodigo.Text & " - " & txtNome.Text)

            ' Marks the employee's badge as free again, so CarregaCracha will list it among the
            ' available badges the next time it loads. The badge is matched as a 16-digit
            ' zero-padded string, e.g. "1234" becomes "0000000000001234".
            comando = comando & " UPDATE Cad_Crachas"
            comando = comando & " SET Usado = 'N'  "
            comando = comando & " WHERE CodigoCracha  = '" & Format(Val(cmbCartao.Text), "0000000000000000") & "'  "

            ExecutarComando(comando)

            comando = ""
            ' Equipment links are matched on COD_FUNCIONARIO against the 8-digit employee code,
            ' as Salvar writes them.
            comando = comando & " DELETE FROM CAD_FUNCIONARIOS_EQUIP"
            comando = comando & " WHERE COD_FUNCIONARIO    = '" & Format(Val(txtCodigo.Text), "00000000") & "'  "

            ExecutarComando(comando)


            comando = ""
            ' The employee row is deleted last, after its equipment links, using the same
            ' eight-digit key format as the photo file and the link rows.
            comando = comando & " DELETE FROM Cad_Funcionarios"
            comando = comando & " WHERE Codigo    = '" & Format(Val(txtCodigo.Text), "00000000") & "'  "

            ExecutarComando(comando)

            ' Both blocks test the same condition, so when BaseFirebird is 0 they run in sequence:
            ' close the Access connection, open the other one, close that again, and finally
            ' reopen the Access connection.
            If BaseFirebird = 0 Then
                FecharBancoAcess()
                AbrirBanco()
            End If

            If BaseFirebird = 0 Then
                FecharBanco()
                AbrirBancoAcess()
            End If

        Else
            MsgBox("Selecione algum funcionário Para excluir", _
                    MsgBoxStyle.Information, "Atenção")
        End If

        ' Runs outside the If, so it is called even when the code box was empty and the user only
        ' saw the selection message.
        funcoes.DeletaFotoFuncVis(Format(Val(txtCodigo.Text), "00000000"))

        ' Reloads the grid with only the current company's employees that have a non-empty name
        ' and RECISAO = '0', ordered by code, so the deleted row disappears from the list.
        sql = "select Codigo,Nome from Cad_Funcionarios where Nome <> '' and CodEmpresa = '" & Empresa & "' and RECISAO = '0' order by Codigo"
        dgvFuncionariosCadastrados.DataSource = BD.retTabela(sql)
        ' Column widths and headers are set again after each rebind, because assigning DataSource
        ' regenerates the columns.
        dgvFuncionariosCadastrados.Columns(0).Width = 75
        dgvFuncionariosCadastrados.Columns(1).Width = 190
        dgvFuncionariosCadastrados.Columns(0).HeaderText = "Código"
        dgvFuncionariosCadastrados.Columns(1).HeaderText = "Nome"

        txtCodigo.Text = ""
        txtcracha.Text = ""
        cmbCartao.Text = ""
        txtempresa.Text = ""
        ' checkRecebeVisita is toggled several times here but ends unchecked after the last
        ' assignment.
        checkRecebeVisita.Checked = False
        checkRecebeVisita.Checked = True
        txtObservacao.Text = ""
        txtescala.Text = ""
        txtescala.Text = ""
        txtNome.Text = ""
        cmbSetor.Text = ""
        checkRecebeVisita.Checked = False
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Copies the current webcam frame into the photo box and saves it as the employee's photo
        ' file. The clipboard is read only after SendMessage has asked the capture window to copy
        ' its frame. If no Bitmap is present on the clipboard, nothing changes and the capture
        ' buttons keep their state.
        Dim CaptureBitmap As Image
        Dim cracha As String
        SendMessage(hHwnd, WM_CAP_EDIT_COPY, 0, 0)
        Dim data As IDataObject
        Dim result As Boolean
        data = Clipboard.GetDataObject
        result = data.GetDataPresent(GetType(Bitmap))

        If result = True Then
            CaptureBitmap = CType(data.GetData(GetType(Bitmap)), Image)
            FotoFuncionario.Image = CaptureBitmap
            fechaJanelaVisualizacao()
            btnIniciar.Enabled = True
            ' When no code has been typed yet, AumentaCodigo is called first, because the code is
            ' needed to build the photo file name.
            If txtCodigo.Text = "" Then Call AumentaCodigo()
            sfdImage.FileName = Format(Val(txtCodigo.Text), "00000000")
            ' Any existing photo with the same eight-digit name is removed first, so Save writes a
            ' new file instead of colliding with the old one.
            If Dir(CaminhoFoto & "\Fotos\" & Format(Val(txtCodigo.Text), "00000000") & ".bmp") <> "" Then
                Kill(CaminhoFoto & "\Fotos\" & Format(Val(txtCodigo.Text), "00000000") & ".bmp")
            End If
            cracha = cmbCartao.Text
            ' The path mirrors the one btn_excluir_Click deletes, so a later delete finds this
            ' file; the image data is written with the Jpeg encoder under the .bmp name.
            CaptureBitmap.Save(CaminhoFoto & "\Fotos\" & Format(Val(txtCodigo.Text), "00000000") & ".bmp", System.Drawing.Imaging.ImageFormat.Jpeg)
            btnCapturar.Enabled = False
            btnCancel.Enabled = False
            btnIniciar.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Fills the company combo with "Code - Razao" entries for the current Empresa. The connection
    ''' comes from RetornaStrConexao when BaseFirebird is 1 and from RetornaStrConexaoSAPEwin
    ''' otherwise. The two branches are otherwise identical, so a change to the query must be made
    ''' in both.
    ''' </summary>
    Private Sub CarregaEmpresa()


        If BaseFirebird = 1 Then

            Dim strConexao As String
            strConexao = funcoes.RetornaStrConexao()
            Dim MinhaConexao As System.Data.OleDb.OleDbConnection
            MinhaConexao = New System.Data.OleDb.OleDbConnection(strConexao)
            MinhaConexao.Open()
            Dim MeuDataSet As System.Data.DataSet
            MeuDataSet = New System.Data.DataSet()
            Dim MeuComando As System.Data.OleDb.OleDbCommand
            Dim MeuDataAdapter As System.Data.OleDb.OleDbDataAdapter
            MeuDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
            With MeuDataAdapter
                .TableMappings.Add("Table", "Cad_Empresas")

            End With
            Dim txt As String
            txt = ""

            ' OleDb binds parameters by position, so the single "?" takes the one value added
            ' below; the "@CodEmpresa" name is only a label.
            txt = "Select * from Cad_Empresas where Razao <> 'fulanoficticio' and CodEmpresa = ?"

            MeuComando = New OleDb.OleDbCommand(txt, MinhaConexao)
            ' If(Empresa, "") sends an empty string instead of Nothing when Empresa has never been
            ' set.
            MeuComando.Parameters.AddWithValue("@CodEmpresa", If(Empresa, ""))

            MeuComando.CommandType = CommandType.Text
            MeuDataAdapter.SelectCommand = MeuComando
            MeuDataAdapter.Fill(MeuDataSet)
            MeuDataAdapter.Dispose()
            MeuDataAdapter = Nothing
            MeuDataSet.AcceptChanges()
            Dim MinhaTabela As DataTable
            MinhaTabela = MeuDataSet.Tables(0)
            ' The DataTable keeps its rows after the DataSet is disposed and the connection
            ' closed, so the loop below reads from memory only.
            MeuDataSet.Dispose()
            MinhaConexao.Close()

            Dim LinhaTabela As DataRow

            ' Items are cleared before BeginUpdate; the matching EndUpdate runs once after the If,
            ' shared by both branches.
            txtempresa.Items.Clear()

            txtempresa.BeginUpdate()

            For Each LinhaTabela In MinhaTabela.Rows
                txtempresa.Items.Add(LinhaTabela.Item("CodEmpresa").ToString & " - " & LinhaTabela.Item("Razao").ToString)
            Next

        Else

            Dim strConexao As String
            strConexao = funcoes.RetornaStrConexaoSAPEwin()
            Dim MinhaConexao As System.Data.OleDb.OleDbConnection
            MinhaConexao = New System.Data.OleDb.OleDbConnection(strConexao)
            MinhaConexao.Open()
            Dim MeuDataSet As System.Data.DataSet
            MeuDataSet = New System.Data.DataSet()
            Dim MeuComando As System.Data.OleDb.OleDbCommand
            Dim MeuDataAdapter As System.Data.OleDb.OleDbDataAdapter
            MeuDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
            With MeuDataAdapter
                .TableMappings.Add("Table", "Cad_Empresas")

            End With
            Dim txt As String
            txt = ""

            txt = "Select * from Cad_Empresas where Razao <> 'fulanoficticio' and CodEmpresa = ?"

            MeuComando = New OleDb.OleDbCommand(txt, MinhaConexao)
            MeuComando.Parameters.AddWithValue("@CodEmpresa", If(Empresa, ""))

            MeuComando.CommandType = CommandType.Text
            MeuDataAdapter.SelectCommand = MeuComando
            MeuDataAdapter.Fill(MeuDataSet)
            MeuDataAdapter.Dispose()
            MeuDataAdapter = Nothing
            MeuDataSet.AcceptChanges()
            Dim MinhaTabela As DataTable
            MinhaTabela = MeuDataSet.Tables(0)
            MeuDataSet.Dispose()
            MinhaConexao.Close()

            Dim LinhaTabela As DataRow

            txtempresa.Items.Clear()

            txtempresa.BeginUpdate()

            For Each LinhaTabela In MinhaTabela.Rows
                txtempresa.Items.Add(LinhaTabela.Item("CodEmpresa").ToString & " - " & LinhaTabela.Item("Razao").ToString)
            Next

        End If

        txtempresa.EndUpdate()

        ' Guarantees at least one entry: with no matching company rows the combo still offers
        ' "0000 - Demonstração".
        If txtempresa.Items.Count = 0 Then txtempresa.Items.Add("0000 - Demonstração")

    End Sub

    ''' <summary>
    ''' Shows the current Empresa's company as the combo's text instead of adding items, so the
    ''' existing item list is kept. Unlike CarregaEmpresa, the query has no Razao filter. If several
    ''' rows match, each loop pass overwrites Text and the last row is what stays shown; with no
    ''' rows the text is left unchanged.
    ''' </summary>
    Private Sub AtualizaEmpresa()


        If BaseFirebird = 1 Then

            Dim strConexao As String
            strConexao = funcoes.RetornaStrConexao()
            Dim MinhaConexao As System.Data.OleDb.OleDbConnection
            MinhaConexao = New System.Data.OleDb.OleDbConnection(strConexao)
            MinhaConexao.Open()
            Dim MeuDataSet As System.Data.DataSet
            MeuDataSet = New System.Data.DataSet()
            Dim MeuComando As System.Data.OleDb.OleDbCommand
            Dim MeuDataAdapter As System.Data.OleDb.OleDbDataAdapter
            MeuDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
            With MeuDataAdapter
                .TableMappings.Add("Table", "Cad_Empresas")

            End With
            Dim txt As String


            txt = "Select * from Cad_Empresas where CodEmpresa = ?"

            MeuComando = New OleDb.OleDbCommand(txt, MinhaConexao)
            MeuComando.Parameters.AddWithValue("@CodEmpresa", If(Empresa, ""))

            MeuComando.CommandType = CommandType.Text
            MeuDataAdapter.SelectCommand = MeuComando
            MeuDataAdapter.Fill(MeuDataSet)
            MeuDataAdapter.Dispose()
            MeuDataAdapter = Nothing
            MeuDataSet.AcceptChanges()
            Dim MinhaTabela As DataTable
            MinhaTabela = MeuDataSet.Tables(0)
            MeuDataSet.Dispose()
            MinhaConexao.Close()

            Dim LinhaTabela As DataRow

            txtempresa.BeginUpdate()

            For Each LinhaTabela In MinhaTabela.Rows
                txtempresa.Text = LinhaTabela.Item("CodEmpresa").ToString & " - " & LinhaTabela.Item("Razao").ToString
            Next

        Else

            Dim strConexao As String
            strConexao = funcoes.RetornaStrConexaoSAPEwin()
            Dim MinhaConexao As System.Data.OleDb.OleDbConnection
            MinhaConexao = New System.Data.OleDb.OleDbConnection(strConexao)
            MinhaConexao.Open()
            Dim MeuDataSet As System.Data.DataSet
            MeuDataSet = New System.Data.DataSet()
            Dim MeuComando As System.Data.OleDb.OleDbCommand
            Dim MeuDataAdapter As System.Data.OleDb.OleDbDataAdapter
            MeuDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
            With MeuDataAdapter
                .TableMappings.Add("Table", "Cad_Empresas")

            End With
            Dim txt As String
            txt = "Select * from Cad_Empresas where CodEmpresa = ?"

            MeuComando = New OleDb.OleDbCommand(txt, MinhaConexao)
            MeuComando.Parameters.AddWithValue("@CodEmpresa", If(Empresa, ""))

            MeuComando.CommandType = CommandType.Text
            MeuDataAdapter.SelectCommand = MeuComando
            MeuDataAdapter.Fill(MeuDataSet)
            MeuDataAdapter.Dispose()
            MeuDataAdapter = Nothing
            MeuDataSet.AcceptChanges()
            Dim MinhaTabela As DataTable
            MinhaTabela = MeuDataSet.Tables(0)
            MeuDataSet.Dispose()
            MinhaConexao.Close()

            Dim LinhaTabela As DataRow

            txtempresa.BeginUpdate()

            For Each LinhaTabela In MinhaTabela.Rows
                txtempresa.Text = LinhaTabela.Item("CodEmpresa").ToString & " - " & LinhaTabela.Item("Razao").ToString
            Next

        End If
        txtempresa.EndUpdate()

    End Sub

    ''' <summary>
    ''' Fills the sector combo with "Codigo - Descricao" entries for the current Empresa, using the
    ''' same BaseFirebird switch between connection strings as CarregaEmpresa. Unlike the company
    ''' list, no fallback item is added when no rows come back.
    ''' </summary>
    Private Sub CarregaSetor()

        If BaseFirebird = 1 Then

            Dim strConexao As String
            strConexao = funcoes.RetornaStrConexao()
            Dim MinhaConexao As System.Data.OleDb.OleDbConnection
            MinhaConexao = New System.Data.OleDb.OleDbConnection(strConexao)
            MinhaConexao.Open()
            Dim MeuDataSet As System.Data.DataSet
            MeuDataSet = New System.Data.DataSet()
            Dim MeuComando As System.Data.OleDb.OleDbCommand
            Dim MeuDataAdapter As System.Data.OleDb.OleDbDataAdapter
            MeuDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
            With MeuDataAdapter
                ' The mapping name only names the table inside the DataSet; the rows are read
                ' through Tables(0), so the leading space in the name has no effect on what is
                ' loaded.
                .TableMappings.Add("Table", " Cad_Setor1")
            End With
            Dim txt As String
            txt = ""

            txt = "Select * from  Cad_Setor1 where Descricao <> 'fulanoficticio' and CodEmpresa = ?"

            MeuComando = New OleDb.OleDbCommand(txt, MinhaConexao)
            MeuComando.Parameters.AddWithValue("@CodEmpresa", If(Empresa, ""))

            MeuComando.CommandType = CommandType.Text
            MeuDataAdapter.SelectCommand = MeuComando
            MeuDataAdapter.Fill(MeuDataSet)
            MeuDataAdapter.Dispose()
            MeuDataAdapter = Nothing
            MeuDataSet.AcceptChanges()
            Dim MinhaTabela As DataTable
            MinhaTabela = MeuDataSet.Tables(0)
            MeuDataSet.Dispose()
            MinhaConexao.Close()

            Dim LinhaTabela As DataRow

            cmbSetor.Items.Clear()

            cmbSetor.BeginUpdate()

            For Each LinhaTabela In MinhaTabela.Rows
                cmbSetor.Items.Add(LinhaTabela.Item("Codigo").ToString & " - " & LinhaTabela.Item("Descricao").ToString)
            Next

        Else

            Dim strConexao As String
            strConexao = funcoes.RetornaStrConexaoSAPEwin()
            Dim MinhaConexao As System.Data.OleDb.OleDbConnection
            MinhaConexao = New System.Data.OleDb.OleDbConnection(strConexao)
            MinhaConexao.Open()
            Dim MeuDataSet As System.Data.DataSet
            MeuDataSet = New System.Data.DataSet()
            Dim MeuComando As System.Data.OleDb.OleDbCommand
            Dim MeuDataAdapter As System.Data.OleDb.OleDbDataAdapter
            MeuDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
            With MeuDataAdapter
                .TableMappings.Add("Table", " Cad_Setor1")
            End With
            Dim txt As String
            txt = ""

            txt = "Select * from  Cad_Setor1 where Descricao <> 'fulanoficticio' and CodEmpresa = ?"

            MeuComando = New OleDb.OleDbCommand(txt, MinhaConexao)
            MeuComando.Parameters.AddWithValue("@CodEmpresa", If(Empresa, ""))

            MeuComando.CommandType = CommandType.Text
            MeuDataAdapter.SelectCommand = MeuComando
            MeuDataAdapter.Fill(MeuDataSet)
            MeuDataAdapter.Dispose()
            MeuDataAdapter = Nothing
            MeuDataSet.AcceptChanges()
            Dim MinhaTabela As DataTable
            MinhaTabela = MeuDataSet.Tables(0)
            MeuDataSet.Dispose()
            MinhaConexao.Close()

            Dim LinhaTabela As DataRow

            cmbSetor.Items.Clear()

            cmbSetor.BeginUpdate()

            For Each LinhaTabela In MinhaTabela.Rows
                cmbSetor.Items.Add(LinhaTabela.Item("Codigo").ToString & " - " & LinhaTabela.Item("Descricao").ToString)
            Next

        End If

        cmbSetor.EndUpdate()

    End Sub

    ''' <summary>
    ''' Sets the sector combo's text to the sector whose Codigo equals Codigoatulizasetor, which
    ''' must be assigned before the call. The query is not filtered by Empresa. With no match the
    ''' text stays as it was; with several matches the last one wins.
    ''' </summary>
    Private Sub AtualizaSetor()

        If BaseFirebird = 1 Then

            Dim strConexao As String
            strConexao = funcoes.RetornaStrConexao()
            Dim MinhaConexao As System.Data.OleDb.OleDbConnection
            MinhaConexao = New System.Data.OleDb.OleDbConnection(strConexao)
            MinhaConexao.Open()
            Dim MeuDataSet As System.Data.DataSet
            MeuDataSet = New System.Data.DataSet()
            Dim MeuComando As System.Data.OleDb.OleDbCommand
            Dim MeuDataAdapter As System.Data.OleDb.OleDbDataAdapter
            MeuDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
            With MeuDataAdapter
                .TableMappings.Add("Table", " Cad_Setor1")
            End With
            Dim txt As String
            txt = ""

            txt = "Select * from  Cad_Setor1 where Codigo = ?"

            MeuComando = New OleDb.OleDbCommand(txt, MinhaConexao)
            ' The key is bound positionally to the "?" in the query, and Nothing is replaced by an
            ' empty string.
            MeuComando.Parameters.AddWithValue("@Codigo", If(Codigoatulizasetor, ""))

            MeuComando.CommandType = CommandType.Text
            MeuDataAdapter.SelectCommand = MeuComando
            MeuDataAdapter.Fill(MeuDataSet)
            MeuDataAdapter.Dispose()
            MeuDataAdapter = Nothing
            MeuDataSet.AcceptChanges()
            Dim MinhaTabela As DataTable
            MinhaTabela = MeuDataSet.Tables(0)
            MeuDataSet.Dispose()
            MinhaConexao.Close()

            Dim LinhaTabela As DataRow

            For Each LinhaTabela In MinhaTabela.Rows
                cmbSetor.Text = LinhaTabela.Item("Codigo").ToString & " - " & LinhaTabela.Item("Descricao").ToString
            Next

        Else

            Dim strConexao As String
            strConexao = funcoes.RetornaStrConexaoSAPEwin()
            Dim MinhaConexao As System.Data.OleDb.OleDbConnection
            MinhaConexao = New System.Data.OleDb.OleDbConnection(strConexao)
            MinhaConexao.Open()
            Dim MeuDataSet As System.Data.DataSet
            MeuDataSet = New System.Data.DataSet()
            Dim MeuComando As System.Data.OleDb.OleDbCommand
            Dim MeuDataAdapter As System.Data.OleDb.OleDbDataAdapter
            MeuDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
            With MeuDataAdapter
                .TableMappings.Add("Table", " Cad_Setor1")
            End With
            Dim txt As String
            txt = ""

            txt = "Select * from  Cad_Setor1 where Codigo = ?"

            MeuComando = New OleDb.OleDbCommand(txt, MinhaConexao)
            MeuComando.Parameters.AddWithValue("@Codigo", If(Codigoatulizasetor, ""))

            MeuComando.CommandType = CommandType.Text
            MeuDataAdapter.SelectCommand = MeuComando
            MeuDataAdapter.Fill(MeuDataSet)
            MeuDataAdapter.Dispose()
            MeuDataAdapter = Nothing
            MeuDataSet.AcceptChanges()
            Dim MinhaTabela As DataTable
            MinhaTabela = MeuDataSet.Tables(0)
            MeuDataSet.Dispose()
            MinhaConexao.Close()

            Dim LinhaTabela As DataRow


            For Each LinhaTabela In MinhaTabela.Rows
                cmbSetor.Text = LinhaTabela.Item("Codigo").ToString & " - " & LinhaTabela.Item("Descricao").ToString

            Next

        End If
        cmbSetor.EndUpdate()

    End Sub

    ''' <summary>
    ''' Loads every badge still marked Usado = 'N' into both the cmbCartao and txtcracha_oca lists,
    ''' keeping the two in step. It always uses RetornaStrConexao, whatever BaseFirebird holds. A
    ''' badge freed by btn_excluir_Click appears here again on the next call.
    ''' </summary>
    Private Sub CarregaCracha()
        Dim strConexaoSAP As String
        strConexaoSAP = funcoes.RetornaStrConexao()
        Dim MinhaConexao As System.Data.OleDb.OleDbConnection
        MinhaConexao = New System.Data.OleDb.OleDbConnection(strConexaoSAP)
        MinhaConexao.Open()
        Dim MeuDataSet As System.Data.DataSet
        MeuDataSet = New System.Data.DataSet()
        Dim MeuComando As System.Data.OleDb.OleDbCommand
        Dim MeuDataAdapter As System.Data.OleDb.OleDbDataAdapter
        MeuDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
        With MeuDataAdapter
            .TableMappings.Add("Table", "Cad_Crachas")
        End With
        Dim txt As String
        txt = ""

        txt = "Select * from Cad_Crachas where Usado = 'N' "

        MeuComando = New OleDb.OleDbCommand(txt, MinhaConexao)

        MeuComando.CommandType = CommandType.Text
        MeuDataAdapter.SelectCommand = MeuComando
        MeuDataAdapter.Fill(MeuDataSet)
        MeuDataAdapter.Dispose()
        MeuDataAdapter = Nothing
        MeuDataSet.AcceptChanges()
        Dim MinhaTabela As DataTable
        MinhaTabela = MeuDataSet.Tables(0)
        MeuDataSet.Dispose()
        MinhaConexao.Close()

        Dim LinhaTabela As DataRow

        ' Both lists are cleared before filling, so repeated calls do not duplicate badges.
        cmbCartao.Items.Clear()
        txtcracha_oca.Items.Clear()

        For Each LinhaTabela In MinhaTabela.Rows
            cmbCartao.Items.Add(LinhaTabela.Item("CodigoCracha").ToString)
            txtcracha_oca.Items.Add(LinhaTabela.Item("CodigoCracha").ToString)
        Next
        cmbCartao.EndUpdate()
        txtcracha_oca.EndUpdate()

    End Sub


    ''' <summary>
    ''' Looks up the employee whose Codigo equals txtCodigo.Text and writes the stored code back to
    ''' that box and the name into NomeFuncionario. The value in txtCodigo is bound as typed, not
    ''' padded, so it must already match the stored format. When no row matches, both keep their
    ''' previous values.
    ''' </summary>
    Private Sub ProcuraFuncionario()


        If BaseFirebird = 1 Then


            Dim strConexao As String
            strConexao = funcoes.RetornaStrConexao()
            Dim MinhaConexao As System.Data.OleDb.OleDbConnection
            MinhaConexao = New System.Data.OleDb.OleDbConnection(strConexao)
            MinhaConexao.Open()
            Dim MeuDataSet As System.Data.DataSet
            MeuDataSet = New System.Data.DataSet()
            Dim MeuComando As System.Data.OleDb.OleDbCommand
            Dim MeuDataAdapter As System.Data.OleDb.OleDbDataAdapter
            MeuDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
            With MeuDataAdapter
                .TableMappings.Add("Table", "Cad_Funcionarios")

            End With
            Dim txt As String
            txt = ""

            txt = "Select * from Cad_Funcionarios where Codigo  = ?"

            MeuComando = New OleDb.OleDbCommand(txt, MinhaConexao)
            MeuComando.Parameters.AddWithValue("@Codigo", txtCodigo.Text)

            MeuComando.CommandType = CommandType.Text
            MeuDataAdapter.SelectCommand = MeuComando
            MeuDataAdapter.Fill(MeuDataSet)
            MeuDataAdapter.Dispose()
            MeuDataAdapter = Nothing
            MeuDataSet.AcceptChanges()
            Dim MinhaTabela As DataTable
            MinhaTabela = MeuDataSet.Tables(0)
            MeuDataSet.Dispose()
            MinhaConexao.Close()

            Dim LinhaTabela As DataRow

            ' Codigo is unique per employee in the delete logic, so at most one pass is expected
            ' here; if more rows came back, the last one would be the one kept.
            For Each LinhaTabela In MinhaTabela.Rows
                txtCodigo.Text = LinhaTabela.Item("Codigo").ToString
                NomeFuncionario = LinhaTabela.Item("Nome").ToString
            Next


        Else


            Dim strConexao As String
            strConexao = funcoes.RetornaStrConexaoSAPEwin()
            Dim MinhaConexao As System.Data.OleDb.OleDbConnection
            MinhaConexao = New System.Data.OleDb.OleDbConnection(strConexao)
            MinhaConexao.Open()
            Dim MeuDataSet As System.Data.DataSet
            MeuDataSet = New System.Data.DataSet()
            Dim MeuComando As System.Data.OleDb.OleDbCommand
            Dim MeuDataAdapter As System.Data.OleDb.OleDbDataAdapter
            MeuDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
            With MeuDataAdapter
                .TableMappings.Add("Table", "Cad_Funcionarios")

            End With
            Dim txt As String
            txt = ""

            txt = "Select * from Cad_Funcionarios where Codigo  = ?"

            MeuComando = New OleDb.OleDbCommand(txt, MinhaConexao)
            MeuComando.Parameters.AddWithValue("@Codigo", txtCodigo.Text)

            MeuComando.CommandType = CommandType.Text
            MeuDataAdapter.SelectCommand = MeuComando
            MeuDataAdapter.Fill(MeuDataSet)
            MeuDataAdapter.Dispose()
            MeuDataAdapter = Nothing
            MeuDataSet.AcceptChanges()
            Dim MinhaTabela As DataTable
            MinhaTabela = MeuDataSet.Tables(0)
            MeuDataSet.Dispose()
            MinhaConexao.Close()

            Dim LinhaTabela As DataRow

            For Each LinhaTabela In MinhaTabela.Rows
                txtCodigo.Text = LinhaTabela.Item("Codigo").ToString
                NomeFuncionario = LinhaTabela.Item("Nome").ToString
            Next

        End If

    End Sub

End Class
