Imports System.Data.OleDb

Partial Public Class cad_visitas
    Inherits Form

    ''' <summary>
    ''' Loads the visit list for the inclusive date range from txtdataini to txtdatafim, newest
    ''' visit code first, and binds it to the grid. The cancel handler also calls it to refresh the
    ''' list after leaving edit mode.
    ''' </summary>
    Private Sub Carrega()
        ' Dates go into the SQL as quoted month/day/year text built from the pickers' Value, so
        ' day 5 of month 3 becomes '03/05/…' whatever the machine's regional format is.
        sql = "select Codigo_vis,Nome,Empresa,Aservico,Cracha,Visitado,Data,Hora,DOC,Codigo,TIPOVEICULO,MODELOVEICULO, MarcaVeiculo,PLACAVEICULO,Observacao,Telefone,Telefone2,Assunto" & _
              " from Cad_Visitas where Data >= '" & Format(txtdataini.Value, "MM/dd/yyyy") & "' and Data <= '" & Format(txtdatafim.Value, "MM/dd/yyyy") & "' order by CODIGO_VIS DESC"
        ' Replacing DataSource regenerates the grid columns in select-list order, so the indexes
        ' below follow that order: 0 is Codigo_vis, 1 is Nome, 6 is Data.
        DataGridView1.DataSource = retTabela(sql)
        DataGridView1.Columns(0).Width = 60
        DataGridView1.Columns(1).Width = 170
        ' Width 0 together with Visible = False further down keeps these columns out of view.
        ' Their values stay in each row for the click handler to read.
        DataGridView1.Columns(2).Width = 0
        DataGridView1.Columns(3).Width = 0
        DataGridView1.Columns(4).Width = 0
        DataGridView1.Columns(5).Width = 0
        DataGridView1.Columns(6).Width = 70
        DataGridView1.Columns(7).Width = 0
        DataGridView1.Columns(8).Width = 0
        DataGridView1.Columns(9).Width = 0
        DataGridView1.Columns(10).Width = 0
        DataGridView1.Columns(11).Width = 0
        DataGridView1.Columns(12).Width = 0
        DataGridView1.Columns(13).Width = 0
        DataGridView1.Columns(14).Width = 0
        DataGridView1.Columns(15).Width = 0
        DataGridView1.Columns(16).Width = 0
        DataGridView1.Columns(17).Width = 0

        DataGridView1.Columns(0).HeaderText = "Código"
        DataGridView1.Columns(1).HeaderText = "Nome"
        DataGridView1.Columns(2).HeaderText = ""
        DataGridView1.Columns(3).HeaderText = ""
        DataGridView1.Columns(4).HeaderText = ""
        DataGridView1.Columns(5).HeaderText = ""
        DataGridView1.Columns(6).HeaderText = "Data"
        DataGridView1.Columns(7).HeaderText = ""
        DataGridView1.Columns(8).HeaderText = ""
        DataGridView1.Columns(9).HeaderText = ""
        DataGridView1.Columns(10).HeaderText = ""
        DataGridView1.Columns(11).HeaderText = ""
        DataGridView1.Columns(12).HeaderText = ""
        DataGridView1.Columns(13).HeaderText = ""
        DataGridView1.Columns(14).HeaderText = ""
        DataGridView1.Columns(15).HeaderText = ""
        DataGridView1.Columns(16).HeaderText = ""
        DataGridView1.Columns(17).HeaderText = ""

        ' After this, only Código, Nome and Data are shown.
        DataGridView1.Columns(2).Visible = False
        DataGridView1.Columns(3).Visible = False
        DataGridView1.Columns(4).Visible = False
        DataGridView1.Columns(5).Visible = False
        DataGridView1.Columns(7).Visible = False
        DataGridView1.Columns(8).Visible = False
        DataGridView1.Columns(9).Visible = False
        DataGridView1.Columns(10).Visible = False
        DataGridView1.Columns(11).Visible = False
        DataGridView1.Columns(12).Visible = False
        DataGridView1.Columns(13).Visible = False
        DataGridView1.Columns(14).Visible = False
        DataGridView1.Columns(15).Visible = False
        DataGridView1.Columns(16).Visible = False
        DataGridView1.Columns(17).Visible = False
    End Sub
    ''' <summary>
    ''' Copies the clicked visit into the edit fields in a read-only browse state. Save and cancel
    ''' are disabled, and the vehicle and search controls are locked.
    ''' </summary>
    Private Sub DataGridView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.Click

        ' With no rows, CurrentRow has nothing to read, so the handler stops before touching any
        ' field.
        If DataGridView1.RowCount = 0 Then Exit Sub
        btn_gravar.Enabled = False
        btn_cancelar.Enabled = False
        ' The model and brand text boxes are raised over the combos so the stored text is shown
        ' as-is, even when it is not among the combo items.
        txtModelo.Visible = True
        txtModelo.BringToFront()
        txtMarca.Visible = True
        txtMarca.BringToFront()

        btnPesquisaMarca.Enabled = False
        btnPesquisaModelo.Enabled = False

        ' The bound DataRowView gives access to every selected column by name, including the
        ' hidden ones; DataRow name lookup ignores case, so "ASERVICO" matches the selected
        ' Aservico column.
        retDado = CType(DataGridView1.CurrentRow.DataBoundItem, DataRowView).Row
        txtdocumento.Text = retDado("DOC").ToString
        txtnome.Text = retDado("Nome").ToString
        txtempresa.Text = retDado("Empresa").ToString
        txtempresaservico.Text = retDado("ASERVICO").ToString
        txtcracha.Text = retDado("Cracha").ToString
        txtvisitado.Text = retDado("Visitado").ToString
        txtcodigo.Text = retDado("Codigo").ToString
        ' CodigoFuncionario receives the visit's own code (Codigo_vis), not the person code in
        ' txtcodigo. It keys the visit photo below.
        CodigoFuncionario = retDado("CODIGO_VIS").ToString
        txttipoveiculo.Text = retDado("TIPOVEICULO").ToString
        txtModelo.Text = retDado("MODELOVEICULO").ToString
        txtMarca.Text = retDado("MARCAVEICULO").ToString
        txtplaca.Text = retDado("PLACAVEICULO").ToString
        txtobservacao.Text = retDado("Observacao").ToString
        txtAssunto.Text = retDado("Assunto").ToString
        txtTelefone.Text = retDado("TELEFONE").ToString
        txtTelefone2.Text = retDado("TELEFONE2").ToString
        txttipoveiculo.Enabled = False
        txtplaca.Enabled = False
        cmbModelo.Enabled = False
        cmbMarca.Enabled = False
        btnPesquisaMarca.Enabled = False
        btnPesquisaModelo.Enabled = False
        ' Photo keys are Val then zero-padded to eight digits, e.g. "123" gives "00000123"; text
        ' with no leading number gives 0, so "00000000". The person photo uses Codigo, and the
        ' visit photo uses Codigo_vis.
        PictureBox1.Image = MostrarFotoFuncVis(Format(Val(txtcodigo.Text), "00000000"))
        PictureVisita.Image = MostrarFotoVisitas(Format(Val(CodigoFuncionario), "00000000"))
    End Sub
    ''' <summary>
    ''' Opens Cad_Visitantes as an MDI child in new-record mode and hides this form. It resets that
    ''' form's fields and buttons and carries over whatever was typed in txtbusca as the new name.
    ''' </summary>
    Private Sub KryptonButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonButton1.Click
        Dinamico = 1
        Cad_Visitantes.MdiParent = frm_inicial
        Cad_Visitantes.Show()
        Me.Visible = False
        Cad_Visitantes.txtdata.Text = Today.ToShortDateString
        Cad_Visitantes.txtTipodoc.SelectedIndex = 0
        Cad_Visitantes.TabControl1.Enabled = True
        Cad_Visitantes.txtcodigo.Text = ""
        Cad_Visitantes.txtempresa.Text = ""
        Cad_Visitantes.txtTipodoc.Text = ""
        Cad_Visitantes.txtdataexp.Text = ""
        Cad_Visitantes.TxtOrgao.Text = ""
        Cad_Visitantes.txtescala.Text = ""
        Cad_Visitantes.txtrg.Text = ""
        Cad_Visitantes.txtCpf.Text = ""
        Cad_Visitantes.txtnome.Text = ""
        Cad_Visitantes.txtempresaaservico.Text = ""
        ' Funcao is set to "Novo" here and in btn_novo_Click.
        Funcao = "Novo"
        Cad_Visitantes.btnnovo.Enabled = False
        Cad_Visitantes.btn_alterar.Enabled = False
        Cad_Visitantes.btn_cancelar.Enabled = True
        Cad_Visitantes.btn_excluir.Enabled = False
        Cad_Visitantes.btn_salvar.Enabled = True
        Cad_Visitantes.FotoFuncionario.Image = MostrarFotoFuncVis("000000")
        Cad_Visitantes.txtnome.Focus()
        Cad_Visitantes.GroupBox3.Enabled = False
        ' The search text becomes the new visitor's name, and the caret is placed after it so
        ' typing continues at the end.
        Cad_Visitantes.txtnome.Text = txtbusca.Text
        Cad_Visitantes.txtnome.SelectionStart = Len(txtbusca.Text) + 1
    End Sub

    ''' <summary>
    ''' Sets the shared confirma and formOrigemEmpVis values before opening the modal company
    ''' search. ShowDialog blocks until that dialog closes.
    ''' </summary>
    Private Sub KryptonButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonButton3.Click
        confirma = 7
        formOrigemEmpVis = "cadvisitaAServico"
        PesquisaEmpresasVisitantes.ShowDialog()
    End Sub

    Private Sub KryptonButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonButton2.Click
        PesquisaCracha.ShowDialog()
    End Sub

    Private Sub KryptonButton5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonButton5.Click
        ' Takes the first four characters of txtempresa as a number and pads it to four digits.
        ' For example, "12 - X" gives Left "12 -", Val 12, and then "0012".
        EmpresaVisitado = Format(Val(Microsoft.VisualBasic.Left(txtempresa.Text, 4)), "0000")
        PesquisaVisitado.ShowDialog()
    End Sub

    ''' <summary>
    ''' Photo capture is allowed only once a name is present. The button stays disabled while the
    ''' modal capture runs, and KryptonButton8 (save photo to the record) is enabled afterwards.
    ''' </summary>
    Private Sub btn_AtulizarFoto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_AtulizarFoto.Click
        If txtnome.Text <> "" Then
            btn_AtulizarFoto.Enabled = False
            frm_captura.ShowDialog()
            KryptonButton8.Enabled = True
            btn_AtulizarFoto.Enabled = True
        Else
            MsgBox("Selecione Alguma Pessoa Para Alterar", MsgBoxStyle.Information, ("Atenção"))
        End If
    End Sub
    ''' <summary>
    ''' Switches to new-visit mode. It clears the fields and photos and disables the grid so a click
    ''' cannot overwrite what is being entered. It enables save, cancel and the lookup buttons while
    ''' leaving the vehicle combos locked until a vehicle type is chosen.
    ''' </summary>
    Private Sub btn_novo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_novo.Click
        LimpaCampos()
        V_FotoVisitante = String.Empty
        ' Hiding the model and brand text boxes uncovers the combos beneath them, reversing what
        ' the grid click did.
        txtMarca.SendToBack()
        txtModelo.SendToBack()
        txtMarca.Text = ""
        txtModelo.Text = ""
        txtMarca.Visible = False
        txtModelo.Visible = False
        txtempresa.Text = ""
        ' Both picture boxes get the image for the fixed key "000000", as the cancel handler also
        ' does.
        PictureBox1.Image = MostrarFotoFuncVis("000000")
        PictureVisita.Image = MostrarFotoFuncVis("000000")
        txtbusca.Focus()
        txtbusca.SelectAll()
        Funcao = "Novo"
        txttipoveiculo.Enabled = True
        CarregarComboVeiculo()
        txtplaca.Text = ""
        cmbModelo.SelectedIndex = -1
        cmbMarca.SelectedIndex = -1
        cmbModelo.Enabled = True
        DataGridView1.Enabled = False
        btn_gravar.Enabled = True
        btn_cancelar.Enabled = True
        btn_AtulizarFoto.Enabled = True
        btn_novo.Enabled = False
        txtbusca.Enabled = True
        KryptonButton7.Enabled = True
        KryptonButton3.Enabled = True
        KryptonButton5.Enabled = True
        KryptonButton2.Enabled = True
        txtobservacao.Enabled = True
        txtAssunto.Enabled = True
        txtTelefone.Enabled = False
        txtTelefone2.Enabled = False
        cmbModelo.Enabled = False
        cmbMarca.Enabled = False
        btnPesquisaMarca.Enabled = False
        btnPesquisaModelo.Enabled = False
    End Sub
    ''' <summary>
    ''' " Busca de Visitas" (with its leading space) is a placeholder. GotFocus clears it, LostFocus
    ''' puts it back when the box is empty, and TextChanged ignores it.
    ''' </summary>
    Private Sub txtpesquisa_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpesquisa.GotFocus
        If txtpesquisa.Text = " Busca de Visitas" Then
            txtpesquisa.Text = ""
        End If
    End Sub
    Private Sub txtpesquisa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpesquisa.LostFocus
        If txtpesquisa.Text = "" Then
            txtpesquisa.Text = " Busca de Visitas"
        End If
    End Sub

    ''' <summary>
    ''' Re-runs the date-range query on every change, further filtered by the typed text against
    ''' name or document.
    ''' </summary>
    Private Sub txtpesquisa_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpesquisa.TextChanged
        If txtpesquisa.Text = " Busca de Visitas" Then
            Exit Sub
        End If

        ' Removes apostrophes so the typed text cannot end the quoted literals below. When one was
        ' removed, the assignment changes Text and raises this handler again with the cleaned text
        ' before this run continues.
        txtpesquisa.Text = txtpesquisa.Text.Replace("'", "")

        ' Unlike Carrega, the dates are read through CDate from the controls' Text. Nome is
        ' matched with CONTAINING and DOC with LIKE '%…%', and a row matching either one is
        ' listed.
        sql = "select Codigo_vis,Nome,Empresa,Aservico,Cracha,Visitado,Data,Hora,DOC,Codigo,TIPOVEICULO,MODELOVEICULO, MarcaVeiculo,PLACAVEICULO,Observacao,Telefone,Telefone2,Assunto" & _
              " from Cad_Visitas where Data >= '" & Format(CDate(txtdataini.Text), "MM/dd/yyyy") & "' and Data <= '" & Format(CDate(txtdatafim.Text), "MM/dd/yyyy") & "' " & _
              "and  (Nome CONTAINING '" & txtpesquisa.Text & "' or Doc like '%" & txtpesquisa.Text & "%') Order by CODIGO_VIS DESC"

        DataGridView1.DataSource = retTabela(sql)
        ' The name column is 200 wide here against 170 in Carrega. The visible set ends up the
        ' same: Código, Nome and Data.
        DataGridView1.Columns(0).Width = 60
        DataGridView1.Columns(1).Width = 200
        DataGridView1.Columns(2).Width = 0
        DataGridView1.Columns(3).Width = 0
        DataGridView1.Columns(4).Width = 0
        DataGridView1.Columns(5).Width = 0
        DataGridView1.Columns(6).Width = 70
        DataGridView1.Columns(7).Width = 0
        DataGridView1.Columns(8).Width = 0
        DataGridView1.Columns(9).Width = 0
        DataGridView1.Columns(10).Width = 0
        DataGridView1.Columns(11).Width = 0
        DataGridView1.Columns(12).Width = 0
        DataGridView1.Columns(13).Width = 0
        DataGridView1.Columns(14).Width = 0

        DataGridView1.Columns(0).HeaderText = "Código"
        DataGridView1.Columns(1).HeaderText = "Nome"
        DataGridView1.Columns(2).HeaderText = ""
        DataGridView1.Columns(3).HeaderText = ""
        DataGridView1.Columns(4).HeaderText = ""
        DataGridView1.Columns(5).HeaderText = ""
        DataGridView1.Columns(6).HeaderText = "Data"
        DataGridView1.Columns(7).HeaderText = ""
        DataGridView1.Columns(8).HeaderText = ""
        DataGridView1.Columns(9).HeaderText = ""
        DataGridView1.Columns(10).HeaderText = ""
        DataGridView1.Columns(11).HeaderText = ""
        DataGridView1.Columns(12).HeaderText = ""
        DataGridView1.Columns(2).Visible = False
        DataGridView1.Columns(3).Visible = False
        DataGridView1.Columns(4).Visible = False
        DataGridView1.Columns(5).Visible = False
        DataGridView1.Columns(7).Visible = False
        DataGridView1.Columns(8).Visible = False
        DataGridView1.Columns(9).Visible = False
        DataGridView1.Columns(10).Visible = False
        DataGridView1.Columns(11).Visible = False
        DataGridView1.Columns(12).Visible = False
        DataGridView1.Columns(13).Visible = False
        DataGridView1.Columns(14).Visible = False
        DataGridView1.Columns(15).Visible = False
        DataGridView1.Columns(16).Visible = False
        DataGridView1.Columns(17).Visible = False
    End Sub

    ''' <summary>
    ''' Reads the Visitas counter from Parametros, adds one and writes it back, e.g. a stored 41
    ''' becomes 42 and is saved as '42'. The result is left in AumentaCodigoParametros.
    ''' </summary>
    Private Sub aumentacodigo()
        'Retorna String de Conexao
        Dim conAcesso As String = RetornaStrConexao()
        Dim ConAcessoBanco As OleDbConnection = New OleDbConnection(conAcesso)
        ConAcessoBanco.Open()
        Dim Dados As DataSet = New DataSet
        Dim da As OleDbDataAdapter = New OleDbDataAdapter
        ' Maps the adapter's default "Table" name to "Parametros" for the filled table.
        da.TableMappings.Add("Table", "Parametros")
        Dim sql As String = "Select * from Parametros"
        Dim cmd As OleDbCommand = New OleDbCommand(sql, ConAcessoBanco)
        cmd.CommandType = CommandType.Text
        da.SelectCommand = cmd
        da.Fill(Dados)
        da.Dispose()
        da = Nothing
        'Aceita as alteraçoes feitas
        Dados.AcceptChanges()
        Dim Tabela As DataTable = Dados.Tables(0)
        Dados.Dispose()
        ConAcessoBanco.Close()
        Dim ss As DataRow
        ' Each row overwrites the value, so the last row read wins. With no rows,
        ' AumentaCodigoParametros keeps its previous value before the increment.
        For Each ss In Tabela.Rows
            AumentaCodigoParametros = ss.Item("Visitas").ToString
        Next
        AumentaCodigoParametros = AumentaCodigoParametros + 1
        ' The UPDATE has no WHERE clause, so it sets Visitas on every Parametros row.
        ExecutarComando(" Update Parametros Set Visitas = '" & AumentaCodigoParametros & "'")
    End Sub

    ''' <summary>
    ''' Re-enables the main form's toolbar and the button that opened this screen before closing.
    ''' </summary>
    Private Sub btn_close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_close.Click
        frm_inicial.ToolStrip1.Enabled = True
        frm_inicial.btn_pesquisaaServico.Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Toggles the shared Mover flag: 1 shows a fixed single border, and 0 removes the border.
    ''' </summary>
    Private Sub KryptonButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonButton4.Click
        If Mover = 1 Then
            Mover = 0
            Me.FormBorderStyle = FormBorderStyle.None
        Else
            Mover = 1
            Me.FormBorderStyle = FormBorderStyle.FixedSingle

        End If
    End Sub

    ''' <summary>
    ''' Hides the search group and re-enables the registration header and group box, clearing the
    ''' search text.
    ''' </summary>
    Private Sub KryptonButton6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonButton6.Click

        GroupBusca.Visible = False
        HeaderCadastro.Enabled = True
        KryptonGroupBox1.Enabled = True
        txtbusca.Text = ""

    End Sub


    Private Sub KryptonComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txttipoveiculo.SelectedIndexChanged
        ' Vehicle type index 0 or 4 clears and locks the brand, model and plate fields. Any other
        ' index reloads the brand and model lists and unlocks them.
        If txttipoveiculo.SelectedIndex = 0 Or txttipoveiculo.SelectedIndex = 4 Then
            cmbModelo.SelectedIndex = -1
            cmbMarca.SelectedIndex = -1
            txtplaca.Text = ""
            cmbModelo.Enabled = False
            cmbMarca.Enabled = False
            btnPesquisaMarca.Enabled = False
            btnPesquisaModelo.Enabled = False
            txtplaca.Enabled = False
        Else
            CarregaComboMarcas()
            CarregaComboModelos()
            cmbModelo.Enabled = True
            cmbMarca.Enabled = True
            btnPesquisaMarca.Enabled = True
            btnPesquisaModelo.Enabled = True
            txtplaca.Enabled = True
        End If
    End Sub
    Private Sub txtplaca_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Plates are stored upper-case, e.g. "abc1d23" becomes "ABC1D23".
        txtplaca.Text = UCase(txtplaca.Text)
    End Sub

    ''' <summary>
    ''' Sets confirma to 8 before opening the modal company search.
    ''' </summary>
    Private Sub KryptonButton7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonButton7.Click
        confirma = 8
        PesquisaEmpresas.ShowDialog()
    End Sub

    ''' <summary>
    ''' Reads the CAD_CONFIG_CATRACA rows whose EQUIPAMENTO is '1' (the number 1 is concatenated as
    ''' text inside quotes). EMPCONDOMINIO from the last row read goes into Condominio, which is
    ''' left unchanged when there are no rows.
    ''' </summary>
    Private Sub VerComdominio()
        'Retorna String de Conexao
        Dim conAcesso As String = RetornaStrConexao()
        Dim ConAcessoBanco As OleDbConnection = New OleDbConnection(conAcesso)
        ConAcessoBanco.Open()

        Dim Dados As DataSet = New DataSet
        Dim da As OleDbDataAdapter = New OleDbDataAdapter
        da.TableMappings.Add("Table", "CAD_CONFIG_CATRACA")
        Dim sqlconta As String = "Select * from CAD_CONFIG_CATRACA" & _
                                   " where EQUIPAMENTO = '" & 1 & "'"

        Dim cmd As OleDbCommand = New OleDbCommand(sqlconta, ConAcessoBanco)
        cmd.CommandType = CommandType.Text
        da.SelectCommand = cmd
        da.Fill(Dados)
        da.Dispose()
        da = Nothing
        'Aceita as alteraçoes feitas
        Dados.AcceptChanges()
        Dim Tabela As DataTable = Dados.Tables(0)
        Dados.Dispose()
        ConAcessoBanco.Close()

        Dim w As DataRow
        For Each w In Tabela.Rows
            Condominio = w.Item("EMPCONDOMINIO").ToString

        Next
    End Sub


    ''' <summary>
    ''' Handles btn_cancelar despite its name. It abandons the current entry, reloads the list
    ''' through Carrega and returns every control to the browse state, with the grid enabled and the
    ''' editing buttons and fields locked.
    ''' </summary>
    Private Sub KryptonButton8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn_cancelar.Click
        V_FotoVisitante = String.Empty
        txtbusca.Enabled = True
        btn_cancelar.Enabled = False
        LimpaCampos()
        ' Reloading means the grid shows what is in the database again, with the date range as
        ' currently set.
        Me.Carrega()
        PictureBox1.Image = MostrarFotoFuncVis("000000")
        PictureVisita.Image = MostrarFotoFuncVis("000000")
        btn_gravar.Enabled = False
        btn_AtulizarFoto.Enabled = False
        btn_novo.Enabled = True
        txtandar.Text = ""
        txtsala.Text = ""
        btn_cancelar.Enabled = False
        DataGridView1.Enabled = True
        txtramal.Text = ""
        cmbModelo.Enabled = False
        cmbMarca.Enabled = False
        btnPesquisaMarca.Enabled = False
        btnPesquisaModelo.Enabled = False
        txtplaca.Enabled = False
        txttipoveiculo.Enabled = False
        txtbusca.Focus()
        ' Saving a photo is blocked again until a new capture re-enables it.
        KryptonButton8.Enabled = False
        txtpesquisa.Enabled = True
        KryptonGroupBox6.Enabled = True
        DataGridView1.Enabled = True
        KryptonButton7.Enabled = False
        KryptonButton3.Enabled = False
        KryptonButton5.Enabled = False
        KryptonButton2.Enabled = False
        txtobservacao.Enabled = False
        txtAssunto.Enabled = False
        txtTelefone.Enabled = False
        txtTelefone2.Enabled = False
        CarregarComboVeiculo()
        cmbModelo.SelectedIndex = -1
        cmbMarca.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' After confirmation, stores the captured visit image under the person's eight-digit code from
    ''' txtcodigo. It then shows the same image as the person photo, which is loaded with that same
    ''' key format.
    ''' </summary>
    Private Sub KryptonButton8_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonButton8.Click
        If MsgBox("Deseja realmente alterar a foto da visita para o cadastro ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, ("Atenção")) = MsgBoxResult.Yes Then
            SalvarFotoFuncVis(Format(Val(txtcodigo.Text), "00000000"), PictureVisita.Image)
            PictureBox1.Image = PictureVisita.Image
        End If
    End Sub
End Class
