' Menu and toolbar handlers open the application's child windows inside this MDI form, and a few
' private routines read configuration tables through OleDb into shared state. Each window handler
' sets the form's default instance MdiParent to Me and then calls Show. Each data routine follows
' the same path: open a connection, fill a DataSet through an adapter, close everything, then walk
' the in-memory rows. UsaSapewin sets BaseFirebird, CaminhoBase and the Setores visibility.
' CarregaEmpresa reads BaseFirebird to pick its connection and query, so its branch depends on
' what UsaSapewin last stored. CarregaEmpresa fills txtempresa, and the txtempresa event handlers
' copy the first four characters of its text into Empresa.
Imports System.Data.OleDb


Partial Public Class frm_inicial
    Inherits System.Windows.Forms.Form

#Region "Utilitarios"
    ''' <summary>
    ''' The check compares the whole combo text with one exact string, trailing space included. Only
    ''' that exact selection blocks the companies window; any other text passes through to it.
    ''' </summary>
    Private Sub EmpresasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmpresasToolStripMenuItem.Click
        If txtempresa.Text = "0001 - WelbeRa Demonstração " Then
            MsgBox("Somente na Versão Registrada , Para adiquirir entre em contato pelo Telefone" & Chr(13) & "(11) 5555-0100 , Obrigado", MsgBoxStyle.Information, "Atenção")
            Exit Sub
        End If
        ' MdiParent is set before Show so the window opens inside this form's client area. Because
        ' the default instance is reused, a second click while it is open shows the same window
        ' rather than a new one.
        Cad_empresas.MdiParent = Me
        Cad_empresas.Show()
    End Sub

    Private Sub FeriadosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FeriadosToolStripMenuItem.Click
        Cad_Feriados.MdiParent = Me
        Cad_Feriados.Show()
    End Sub

    Private Sub SetoresToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetoresToolStripMenuItem.Click
        Cad_Setor1.MdiParent = Me
        Cad_Setor1.Show()
    End Sub

    Private Sub FuncionariosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncionariosToolStripMenuItem.Click
        Cad_Funcionarios.MdiParent = Me
        Cad_Funcionarios.Show()
    End Sub

    Private Sub AcessoOcasionalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcessoOcasionalToolStripMenuItem.Click
        frmAcessoOcasionalColetivo.MdiParent = Me
        frmAcessoOcasionalColetivo.Show()
    End Sub

    Private Sub VisitantesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VisitantesToolStripMenuItem.Click
        Cad_Visitantes.MdiParent = Me
        Cad_Visitantes.Show()
    End Sub

    Private Sub BilhetesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BilhetesToolStripMenuItem.Click
        Exportar.MdiParent = Me
        Exportar.Show()
    End Sub

    Private Sub GerarMarcaçãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cad_Marcacoes.MdiParent = Me
        Cad_Marcacoes.Show()
    End Sub

    Private Sub SenhasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SenhasToolStripMenuItem.Click
        Cad_Senhas.MdiParent = Me
        Cad_Senhas.Show()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cad_Cartoes.MdiParent = Me
        Cad_Cartoes.Show()
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cad_Horairos.MdiParent = Me
        Cad_Horairos.Show()
    End Sub
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cad_Equipamentos.MdiParent = Me
        Cad_Equipamentos.Show()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cad_Marcacoes.MdiParent = Me
        Cad_Marcacoes.Show()
    End Sub

    Private Sub EscalasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EscalasToolStripMenuItem.Click
        Cad_EscalaAcesso.MdiParent = Me
        Cad_EscalaAcesso.Show()
    End Sub

    Private Sub HorariosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cad_Horairos.MdiParent = Me
        Cad_Horairos.Show()
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cad_Funcionarios.MdiParent = Me
        Cad_Funcionarios.Show()

    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cad_Visitantes.MdiParent = Me
        Cad_Visitantes.Show()
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cad_Setor1.MdiParent = Me
        Cad_Setor1.Show()
    End Sub


    ''' <summary>
    ''' No MdiParent is set here, so this window opens as a separate top-level window rather than
    ''' inside the main form.
    ''' </summary>
    Private Sub HorarioOcasionalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cad_HorarioOcasional.Show()
    End Sub

    Private Sub ToolStripButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cad_Equipamentos.MdiParent = Me
        Cad_Equipamentos.Show()
    End Sub

    Private Sub ToolStripButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cad_empresas.MdiParent = Me
        Cad_empresas.Show()
    End Sub

    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cad_Horairos.MdiParent = Me
        Cad_Horairos.Show()
    End Sub
    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cad_EscalaAcesso.MdiParent = Me
        Cad_EscalaAcesso.Show()
    End Sub
    Private Sub ToolStripButton8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cad_Setor1.MdiParent = Me
        Cad_Setor1.Show()
    End Sub

    Private Sub ToolStripButton7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cad_Cartoes.MdiParent = Me
        Cad_Cartoes.Show()
    End Sub

    Private Sub ToolStripButton6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cad_Funcionarios.MdiParent = Me
        Cad_Funcionarios.Show()
    End Sub

    Private Sub ToolStripButton5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cad_Visitantes.MdiParent = Me
        Cad_Visitantes.Show()

    End Sub
    Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cad_configuracoes.MdiParent = Me
        Cad_configuracoes.Show()
    End Sub

  
#End Region
    ''' <summary>
    ''' Rebuilds the txtempresa list from Cad_Empresas and writes the shown name back into Razao for
    ''' rows it derives from DV. The connection and query depend on BaseFirebird. With 1, rows come
    ''' ordered by Codempresa, and an empty DV falls back to Razao. Otherwise rows come in provider
    ''' order, and every row goes through DV. ConfirmaCarregaEmpresa ends holding the item text of
    ''' the last DV-derived row.
    ''' </summary>
    Private Sub CarregaEmpresa()
        If BaseFirebird = 1 Then
            Dim ConexaoBanco As String = RetornaStrConexao()
            Dim ConexaoDb As OleDbConnection = New OleDbConnection(ConexaoBanco)
            ConexaoDb.Open()
            Dim dsVariavelLeitora As New DataSet()
            Dim daVariavelLeitora As New OleDbDataAdapter()
            With daVariavelLeitora
                ' The mapping names the filled table, but the code below reads it by position with
                ' Tables(0), so the name is not relied on.
                .TableMappings.Add("Table", "Cad_Empresas")
                Dim strSQL As String = "Select * from Cad_Empresas order by Codempresa"
                Dim cmdSelectVar As New OleDbCommand(strSQL, ConexaoDb)
                cmdSelectVar.CommandType = CommandType.Text
                .SelectCommand = cmdSelectVar
                .Fill(dsVariavelLeitora)
                ' Disposing the adapter and DataSet, and closing the connection, leaves the
                ' DataTable rows usable because Fill has already copied them into memory.
                .Dispose()
            End With
            dsVariavelLeitora.AcceptChanges()
            Dim dtbVariavelLeitora As DataTable
            dtbVariavelLeitora = dsVariavelLeitora.Tables(0)
            ' The connection is closed before the loop, so the UPDATE statements run through
            ' ExecutarComando and not through this connection.
            dsVariavelLeitora.Dispose() : ConexaoDb.Close() : txtempresa.Items.Clear()
            ' BeginUpdate and EndUpdate suspend repainting of the combo while all items are added,
            ' and must stay paired.
            txtempresa.BeginUpdate()
            Dim wstring As String
            Dim DROWEmpresa As DataRow
            For Each DROWEmpresa In dtbVariavelLeitora.Rows
                wstring = DROWEmpresa("DV").ToString
                If wstring <> "" Then
                    'ler dv e descriptografar
                    Dim RestoLetra As String
                    Dim pLetras As String
                    ' The name length is the DV length minus 7. With a 12-character DV it is 5:
                    ' the reversed DV's first 5 characters, which are the original's last 5 in
                    ' reverse order, go to Encrypt with True, and the first 5 characters of the
                    ' result are kept. A 7-character DV gives an empty name. A shorter DV gives a
                    ' negative length, and Strings.Left raises ArgumentException.
                    RestoLetra = CStr(Len(wstring) - 7)
                    pLetras = Strings.Left(Encrypt(Strings.Left(InverteStr(wstring), CInt(RestoLetra)), True), CInt(RestoLetra))
                    ' Items are built as "code - name". The txtempresa handlers take the first
                    ' four characters as the company code, so this format must stay as it is.
                    txtempresa.Items.Add(DROWEmpresa("CodEmpresa").ToString + " - " + pLetras)
                    ConfirmaCarregaEmpresa = DROWEmpresa("CodEmpresa").ToString + " - " + pLetras
                    Dim strupdatecarnado As String
                    ' Single quotes in the name are doubled so it stays inside the SQL literal, so
                    ' Bar's becomes 'Bar''s'. In this branch CodEmpresa is placed unquoted, which
                    ' needs the column value to be numeric text.
                    strupdatecarnado = "" : strupdatecarnado = strupdatecarnado & " UPDATE Cad_Empresas" : strupdatecarnado = strupdatecarnado & " SET Razao = '" & pLetras.Replace("'", "''") & "'" : strupdatecarnado = strupdatecarnado & " WHERE CodEmpresa  = " & DROWEmpresa("CodEmpresa").ToString & " "
                    ' Writing the derived name into Razao makes the stored name match the list
                    ' text for this row.
                    ExecutarComando(strupdatecarnado)
                Else
                    ' Rows without DV are shown from Razao as stored, and nothing is written back
                    ' for them.
                    txtempresa.Items.Add(DROWEmpresa("CodEmpresa").ToString + " - " + DROWEmpresa("Razao").ToString)
                End If
            Next DROWEmpresa
            txtempresa.EndUpdate()
        Else
            ' This branch has no ORDER BY and no empty-DV check. An empty or short DV gives a
            ' negative length and fails in Strings.Left, as described for the first branch.
            Dim ConexaoBanco As String = RetornaStrConexaoSAPEwin()
            Dim ConexaoDb As OleDbConnection = New OleDbConnection(ConexaoBanco)
            ConexaoDb.Open()
            Dim dsVariavelLeitora As New DataSet()
            Dim daVariavelLeitora As New OleDbDataAdapter()
            With daVariavelLeitora
                .TableMappings.Add("Table", "Cad_Empresas")
                Dim strSQL As String = "Select * from Cad_Empresas "
                Dim cmdSelectVar As New OleDbCommand(strSQL, ConexaoDb)
                cmdSelectVar.CommandType = CommandType.Text
                .SelectCommand = cmdSelectVar
                .Fill(dsVariavelLeitora)
                .Dispose()
            End With
            dsVariavelLeitora.AcceptChanges()
            Dim dtbVariavelLeitora As DataTable
            dtbVariavelLeitora = dsVariavelLeitora.Tables(0)
            dsVariavelLeitora.Dispose() : ConexaoDb.Close() : txtempresa.Items.Clear()
            txtempresa.BeginUpdate()
            Dim wstring As String
            Dim DROWEmpresa As DataRow
            For Each DROWEmpresa In dtbVariavelLeitora.Rows
                wstring = DROWEmpresa("DV").ToString
                'ler dv e descriptografar
                Dim RestoLetra As String
                Dim pLetras As String
                RestoLetra = CStr(Len(wstring) - 7)
                pLetras = Strings.Left(Encrypt(Strings.Left(InverteStr(wstring), CInt(RestoLetra)), True), CInt(RestoLetra))
                txtempresa.Items.Add(DROWEmpresa("CodEmpresa").ToString + " - " + pLetras)
                Dim strupdatecarnado As String
                ' Here CodEmpresa is compared as a quoted text literal, with its quotes doubled,
                ' unlike the unquoted numeric form in the first branch.
                strupdatecarnado = "" : strupdatecarnado = strupdatecarnado & " UPDATE Cad_Empresas" : strupdatecarnado = strupdatecarnado & " SET Razao = '" & pLetras.Replace("'", "''") & "'" : strupdatecarnado = strupdatecarnado & " WHERE CodEmpresa  = '" & DROWEmpresa("CodEmpresa").ToString.Replace("'", "''") & "' "
                ExecutarComando(strupdatecarnado)
                ' The assignment comes after the update here and before it in the other branch.
                ' Either way, the last row processed decides the final value.
                ConfirmaCarregaEmpresa = DROWEmpresa("CodEmpresa").ToString + " - " + pLetras
            Next DROWEmpresa
            txtempresa.EndUpdate()
        End If
    End Sub

    ''' <summary>
    ''' Reads the CAD_CONFIG_CATRACA rows for equipment '1' and sets the database mode from
    ''' USASAPEWIN. "S" switches to BaseFirebird "0", takes CaminhoBase from the row, reopens the
    ''' database and hides Setores. Any other value sets "1" and shows Setores. With several rows
    ''' the last one decides; with none, nothing changes.
    ''' </summary>
    Private Sub UsaSapewin()
        Dim ConexaoBanco As String = RetornaStrConexao()
        Dim ConexaoDb As OleDbConnection = New OleDbConnection(ConexaoBanco)
        ConexaoDb.Open()
        Dim dsUsaSapewin As New DataSet()
        Dim daUsaSapewin As New OleDbDataAdapter()
        With daUsaSapewin
            .TableMappings.Add("Table", "CAD_CONFIG_CATRACA")
            ' The numeric 1 is concatenated into the text, so the filter compares EQUIPAMENTO with
            ' the string literal '1'.
            Dim strSQL As String = "Select * from CAD_CONFIG_CATRACA where EQUIPAMENTO = '" & 1 & "'"
            Dim cmdSelectVar As New OleDbCommand(strSQL, ConexaoDb)
            cmdSelectVar.CommandType = CommandType.Text
            .SelectCommand = cmdSelectVar
            .Fill(dsUsaSapewin)
            .Dispose()
        End With
        dsUsaSapewin.AcceptChanges()

        Dim dtbUsaSapewin As DataTable
        dtbUsaSapewin = dsUsaSapewin.Tables(0)
        dsUsaSapewin.Dispose() : ConexaoDb.Close()
        Dim DROWUsaSapewin As DataRow
        For Each DROWUsaSapewin In dtbUsaSapewin.Rows
            ' The comparison is case-sensitive. A DBNull becomes an empty string through ToString,
            ' so null counts as not "S".
            If DROWUsaSapewin("USASAPEWIN").ToString = "S" Then
                CaminhoBase = DROWUsaSapewin("CAMINHOBASE").ToString
                BaseFirebird = "0"
                ' The current database is closed first and then reopened through AbrirBancoAcess,
                ' and this happens on every row that matches "S".
                FecharBanco() : AbrirBancoAcess()
                btnSetores.Visible = False : SetoresToolStripMenuItem.Visible = False
            Else
                BaseFirebird = "1"
                btnSetores.Visible = True : SetoresToolStripMenuItem.Visible = True
            End If
        Next DROWUsaSapewin
    End Sub

    Private Sub txtempresa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtempresa.Click
        ' The company code is the first 4 characters of the item text, as built in CarregaEmpresa.
        ' Example: "0001 - WelbeRa Demonstração " gives "0001". This assumes a 4-character code.
        ' Text shorter than 4 characters is taken whole.
        If Strings.Left(txtempresa.Text, 4) <> Empresa Then
            Empresa = Strings.Left(txtempresa.Text, 4)
        End If
    End Sub
    ''' <summary>
    ''' These three handlers assign Empresa on every selection, edit or keystroke. While typing
    ''' "00", Empresa holds "00" until four characters exist.
    ''' </summary>
    Private Sub txtempresa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtempresa.SelectedIndexChanged
        Empresa = Strings.Left(txtempresa.Text, 4)
    End Sub
    Private Sub txtempresa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtempresa.TextChanged
        Empresa = Strings.Left(txtempresa.Text, 4)
    End Sub
    Private Sub txtempresa_TextUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtempresa.TextUpdate
        Empresa = Strings.Left(txtempresa.Text, 4)
    End Sub

    ''' <summary>
    ''' Sets NenhumValorEncontrado to say whether CAD_SENHAS has any row with Codigo of 1 or more.
    ''' It stays 1 when there is none and becomes "0" when at least one exists. Only the presence of
    ''' rows matters; no field is read.
    ''' </summary>
    Private Sub SenhaCadastrada()
        Dim ConexaoBanco As String = RetornaStrConexao()
        Dim ConexaoDb As OleDbConnection = New OleDbConnection(ConexaoBanco)
        ConexaoDb.Open()
        Dim dsSenhaCadastrada As New DataSet()
        Dim daSenhaCadastrada As New OleDbDataAdapter()
        With daSenhaCadastrada
            .TableMappings.Add("Table", "CAD_SENHAS")
            Dim strSQL As String = "Select * from CAD_SENHAS where Codigo >= 1"
            Dim cmdSelectVar As New OleDbCommand(strSQL, ConexaoDb)
            cmdSelectVar.CommandType = CommandType.Text
            .SelectCommand = cmdSelectVar
            .Fill(dsSenhaCadastrada)
            .Dispose()
        End With
        dsSenhaCadastrada.AcceptChanges()
        Dim dtbSenhaCadastrada As DataTable
        dtbSenhaCadastrada = dsSenhaCadastrada.Tables(0)
        dsSenhaCadastrada.Dispose() : ConexaoDb.Close()
        ' The flag starts at 1 before the loop so that an empty result leaves it saying nothing
        ' was found.
        NenhumValorEncontrado = 1
        Dim DROWSenhaCadastrada As DataRow
        For Each DROWSenhaCadastrada In dtbSenhaCadastrada.Rows
            NenhumValorEncontrado = "0"
        Next DROWSenhaCadastrada
    End Sub


    Private Sub AcessosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcessosToolStripMenuItem.Click
        ChamaRelatorioMonitoramento.MdiParent = Me
        ChamaRelatorioMonitoramento.Show()
    End Sub

 
    
    Private Sub FuncionáriosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FuncionáriosToolStripMenuItem.Click
        ChamaRelatoriodeFuncionarios.MdiParent = Me
        ChamaRelatoriodeFuncionarios.Show()
    End Sub

    Private Sub EquipamentosToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EquipamentosToolStripMenuItem1.Click
        ChamaRelatorioEquipamentos.MdiParent = Me
        ChamaRelatorioEquipamentos.Show()
    End Sub

    Private Sub PresençaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PresençaToolStripMenuItem.Click
        ChamaRelatoriodepresenca.MdiParent = Me
        ChamaRelatoriodepresenca.Show()
    End Sub

    Private Sub MonitoramentoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonitoramentoToolStripMenuItem1.Click
        ChamaRelatorioMonVisitantes.MdiParent = Me
        ChamaRelatorioMonVisitantes.Show()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' CriaTabela runs between FecharBanco and AbrirBanco, so the shared database is closed
        ' while it runs and reopened afterwards.
        FecharBanco() : CriaTabela() : AbrirBanco()
    End Sub

    Private Sub UsadosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsadosToolStripMenuItem.Click
        ChamaRelatorioCrachasUsados.MdiParent = Me
        ChamaRelatorioCrachasUsados.Show()
    End Sub

    Private Sub NãoUsadosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NãoUsadosToolStripMenuItem.Click
        ChamaRelatorioCrachaNaoUsado.MdiParent = Me
        ChamaRelatorioCrachaNaoUsado.Show()
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cad_Empresasvisitantes.MdiParent = Me
        Cad_Empresasvisitantes.Show()
    End Sub

    Private Sub EmpresaVisitantesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmpresaVisitantesToolStripMenuItem.Click
        Cad_Empresasvisitantes.MdiParent = Me
        Cad_Empresasvisitantes.Show()
    End Sub

    Private Sub ToolStripButton2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cad_Empresasvisitantes.MdiParent = Me
        Cad_Empresasvisitantes.Show()
    End Sub

    Private Sub ToolStripButton12_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmpresasVisitantes.Click
        Cad_Empresasvisitantes.MdiParent = Me
        Cad_Empresasvisitantes.Show()
    End Sub

    Private Sub ToolStripButton1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEquipamentos.Click
        Cad_Equipamentos.MdiParent = Me
        Cad_Equipamentos.Show()
    End Sub

    Private Sub ToolStripButton10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEscalas.Click
        Cad_EscalaAcesso.MdiParent = Me
        Cad_EscalaAcesso.Show()
    End Sub

    Private Sub ToolStripButton8_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetores.Click
        Cad_Setor1.MdiParent = Me
        Cad_Setor1.Show()
    End Sub

    Private Sub ToolStripButton7_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCartoes.Click
        Cad_Cartoes.MdiParent = Me
        Cad_Cartoes.Show()
    End Sub

    Private Sub ToolStripButton6_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFuncionarios.Click
        Cad_Funcionarios.MdiParent = Me
        Cad_Funcionarios.Show()

    End Sub

    Private Sub ToolStripButton13_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton13.Click
        Cad_configuracoes.MdiParent = Me
        Cad_configuracoes.Show()
    End Sub

    Private Sub ToolStripButton5_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVisitantes.Click
        Cad_Visitantes.MdiParent = Me
        Cad_Visitantes.Show()
    End Sub

    Private Sub DorsanexRemoteAcessoRemotoParaSuporteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DorsanexRemoteAcessoRemotoParaSuporteToolStripMenuItem.Click
        ' Dir returns an empty string when the file is missing, so the message is shown and
        ' nothing is started. The executable is looked up only in the application's startup
        ' folder.
        If Dir(Application.StartupPath & "\DorsanexRemote.exe") = "" Then
            MsgBox("Acesso remoto não foi encontrado.")
            Exit Sub
        End If
        ' Shell starts the program with focus and returns without waiting for it to exit.
        Shell(Application.StartupPath & "\DorsanexRemote.exe", AppWinStyle.NormalFocus)
    End Sub


    Private Sub AlterarLicençasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AlterarLicençasToolStripMenuItem.Click
        ' The shared flag is set before Show, so any code that runs while the licence window loads
        ' already sees 1.
        confirma = 1
        Cad_licencas.MdiParent = Me
        Cad_licencas.Show()

    End Sub

    ''' <summary>
    ''' Sets Licenca from the DEMONSTRACAO column of PARAMETROS. It starts as "0", so an empty table
    ''' leaves "0". With several rows the last row read wins, and a DBNull value becomes an empty
    ''' string through ToString.
    ''' </summary>
    Private Sub Demonstracao()
        Dim ConexaoBanco As String = RetornaStrConexao()
        Dim ConexaoDb As OleDbConnection = New OleDbConnection(ConexaoBanco)
        ConexaoDb.Open()
        Dim dsDemonstracao As New DataSet()
        Dim daDemonstracao As New OleDbDataAdapter()
        With daDemonstracao
            .TableMappings.Add("Table", "PARAMETROS")
            Dim strSQL As String = "Select * from PARAMETROS"
            Dim cmdSelectVar As New OleDbCommand(strSQL, ConexaoDb)
            cmdSelectVar.CommandType = CommandType.Text
            .SelectCommand = cmdSelectVar
            .Fill(dsDemonstracao)
            .Dispose()
        End With
        dsDemonstracao.AcceptChanges()
        Dim dtbDemonstracao As DataTable
        dtbDemonstracao = dsDemonstracao.Tables(0)
        dsDemonstracao.Dispose() : ConexaoDb.Close()
        Licenca = "0"
        Dim DROWDemonstracao As DataRow
        For Each DROWDemonstracao In dtbDemonstracao.Rows
            Licenca = DROWDemonstracao("DEMONSTRACAO").ToString
        Next DROWDemonstracao
    End Sub

End Class
