''' <summary>
''' Tests the employee register screen against a database built by Abre: a new employee with sector,
''' card, terminal, access schedule and webcam photo, an edit that dismisses, deletion, occasional
''' access and name search. Each test opens through Abre and ends in this class's own Fecha, which
''' closes the photo connection funcoes.DBFotoFdb as well. Grid clicks go through Chama, which calls
''' the screen's private handlers by reflection, and Seleciona uses it to pick a grid row.
''' Assertions read the tables with Sql after the clicks, so they depend on the screen having
''' written by then.
''' </summary>
Public Class CadFuncionariosTests

    ' A fresh database with a company, a sector, two free cards, a terminal, an access schedule and the employee 00000001.
    Private Shared Function Abre() As Cad_Funcionarios
        ' Card 1111 is seeded as USADO S because Bia holds it, and 2222 as free with N, so the
        ' tests can see cards being taken and released.
        Banco.Novo()
        Sql("insert into CAD_EMPRESAS (CODEMPRESA, RAZAO) values ('0001', 'Empresa')")
        Sql("insert into CAD_SETOR1 (CODIGO, DESCRICAO, CODEMPRESA) values ('000001', 'Portaria', '0001')")
        Sql("insert into CAD_CRACHAS (CODIGOCRACHA, USADO) values ('0000000000001111', 'S')")
        Sql("insert into CAD_CRACHAS (CODIGOCRACHA, USADO) values ('0000000000002222', 'N')")
        Sql("insert into CAD_EQUIPAMENTO (CODIGO, NUMEROEQUIPAMENTO, DESCRICAO) values ('1', '0001', 'Catraca')")
        Sql("insert into CAD_ESCALADEACESSO (CODIGO, DESCRICAO, CODEMPRESA) values ('0007', 'Turno', '0001')")
        ' RECISAO 0 marks Bia as not dismissed; the dismissal test turns it into 1.
        Sql("insert into CAD_FUNCIONARIOS (CODIGO, NOME, CODEMPRESA, SETOR, CRACHA, INCLUSAO, RECISAO) values ('00000001', 'Bia', '0001', '000001', '0000000000001111', '01/02/2024', '0')")
        Sql("insert into CAD_FUNCIONARIOS_EQUIP (COD_FUNCIONARIO, CODEQUIPAMENTO, HORARIO, ESCALAACESSOOUPONTO) values ('00000001', '0001', 'Liv', 'Pont')")
        Module1.Empresa = "0001"
        Module1.V_ExFuncVis = "S"
        Module1.BaseFirebird = 1
        Dim f = WelbeRa.My.MyProject.Forms.Cad_Funcionarios
        f.Show()
        Return f
    End Function

    ' Closes the screen and the connections it left open, so the next test can make its database again.
    Private Shared Sub Fecha(ByVal f As Cad_Funcionarios)
        ' FbConnection pools connections, so Close alone returns them to the pool; ClearAllPools
        ' after both Close calls drops them too.
        f.Close()
        Module1.oDB.Close()
        funcoes.DBFotoFdb.Close()
        FirebirdSql.Data.FirebirdClient.FbConnection.ClearAllPools()
    End Sub

    Private Shared Sub Chama(ByVal f As Object, ByVal metodo As String, ByVal e As EventArgs)
        ' Looks up a non-public instance method by name and passes the form itself as sender; a
        ' wrong name makes GetMethod return Nothing and the Invoke call throw
        ' NullReferenceException.
        f.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f, e})
    End Sub

    Private Shared Sub Seleciona(ByVal f As Cad_Funcionarios, ByVal linha As Integer)
        ' Clicks column 0 of the given row through the grid handler, which loads that employee
        ' into the fields, as the asserts after Seleciona show.
        Chama(f, "DataGridView1_CellClick1", New DataGridViewCellEventArgs(0, linha))
    End Sub

    <Fact>
    Public Sub NovoFuncionarioTomaOProximoCodigoLivreComSetorCartaoTerminalEscalaEFoto()
        Dim f = Abre()
        f.btnNovo.PerformClick()
        f.txtNome.Text = "Ana"
        ' The sector lookup is set to have its first row double-clicked once it shows, picking
        ' 000001, the only sector; the Enabled check after shows control came back to the screen.
        Ao("PesquisaSetor", Sub(p) Chama(p, "DataGridView1_CellDoubleClick", New DataGridViewCellEventArgs(0, 0)))
        f.setores.PerformClick()
        Assert.True(f.Enabled)
        f.cmbCartao.Text = "0000000000002222"
        f.checkEquipamento1.Checked = True
        f.cmbAcesso1.Text = "Controlada"
        ' cmbEscalaAcesso1 is reached by name through the Krypiton container, not as a field of
        ' the form.
        f.Krypiton.Controls("cmbEscalaAcesso1").Text = "0007 - Turno"
        ' Iniciar and then Capturar take the photo whose width of 640 is read back from the photo
        ' database below.
        f.btnIniciar.PerformClick()
        f.btnCapturar.PerformClick()
        f.btnSalvar.PerformClick()
        Dim r = Sql("select * from CAD_FUNCIONARIOS where NOME = 'Ana'").Rows(0)
        ' CODIGO 00000002 is the next code after Bia's 00000001, and PARAMETROS.FUNCIONARIO holds
        ' 2 after the save.
        Assert.Equal({"00000002", "0001", "000001", "0000000000002222", "0"}, {r("CODIGO"), r("CODEMPRESA"), r("SETOR"), r("CRACHA"), r("RECISAO")})
        Assert.Equal("2", Sql("select FUNCIONARIO from PARAMETROS").Rows(0)(0))
        Assert.Equal("S", Sql("select USADO from CAD_CRACHAS where CODIGOCRACHA = '0000000000002222'").Rows(0)(0))
        Dim eq = Sql("select * from CAD_FUNCIONARIOS_EQUIP where COD_FUNCIONARIO = '00000002'").Rows(0)
        ' Controlada is stored as Con and the schedule's code 0007 goes to ESCALAACESSOOUPONTO,
        ' where Bia's seeded row holds Liv and Pont instead.
        Assert.Equal({"0001", "Con", "0007"}, {eq("CODEQUIPAMENTO"), eq("HORARIO"), eq("ESCALAACESSOOUPONTO")})
        Assert.Equal(640, funcoes.MostrarFotoFuncVis("00000002").Width)
        ' The turnstile server's lookup (004 PesquisaDadosFunc, mode "N") finds the card.
        Assert.Equal("Ana", Sql("select NOME from CAD_FUNCIONARIOS where CRACHA = '0000000000002222' or CODIGO = '00002222'").Rows(0)(0))
        ' Two rows: Bia and Ana.
        Assert.Equal(2, f.dgvFuncionariosCadastrados.RowCount)
        Fecha(f)
    End Sub

    ' A photo folder that holds no Fotos.fdb: the photo goes to the program's own Fotos.fdb, made from the template.
    <Fact>
    Public Sub PastaDeFotosSemBancoGuardaAFotoNoFotosDoPrograma()
        Dim f = Abre()
        ' ini is the program's own WelbeRa.ini beside the executable and proprio its own
        ' Fotos.fdb, both outside the test database's folder.
        Dim ini = Path.Combine(Application.StartupPath, "WelbeRa.ini"), proprio = Path.Combine(Application.StartupPath, "Fotos.fdb")
        Dim linhas = File.ReadAllLines(ini)
        ' Line index 1 of the ini is rewritten so the photo folder points to a Fotos folder under
        ' the test database's directory.
        linhas(1) = "[Caminho do txt e Fotos   ] - " & Path.Combine(Banco.Pasta, "Fotos")
        File.WriteAllLines(ini, linhas)
        ' Deleting it first lets File.Exists after the save show that the save created it.
        File.Delete(proprio)
        f.btnNovo.PerformClick()
        f.txtNome.Text = "Ana"
        f.btnIniciar.PerformClick()
        f.btnCapturar.PerformClick()
        f.btnSalvar.PerformClick()
        Assert.True(File.Exists(proprio))
        Assert.Equal(640, funcoes.MostrarFotoFuncVis("00000002").Width)
        Fecha(f)
        ' Deleted again after Fecha, once the photo connection is closed.
        File.Delete(proprio)
    End Sub

    <Fact>
    Public Sub AlterarTrocaOCartaoRegravaOsTerminaisEODesligadoSomeDaLista()
        Dim f = Abre()
        Seleciona(f, 0)
        ' Seleciona loaded Bia's row: the sector shown as code - description and her card 1111.
        Assert.Equal({"Bia", "000001 - Portaria", "0000000000001111"}, {f.txtNome.Text, f.cmbSetor.Text, f.cmbCartao.Text})
        Assert.True(f.checkEquipamento1.Checked)
        f.btnAlterar.PerformClick()
        f.txtNome.Text = "Beatriz"
        f.cmbCartao.Text = "0000000000002222"
        f.checkRecisao.Checked = True
        f.btnSalvar.PerformClick()
        ' Ticking RECISAO stored 1; the card change freed 1111 back to N while 2222 is now hers.
        Assert.Equal("1", Sql("select RECISAO from CAD_FUNCIONARIOS where NOME = 'Beatriz' and CRACHA = '0000000000002222'").Rows(0)(0))
        Assert.Equal("N", Sql("select USADO from CAD_CRACHAS where CODIGOCRACHA = '0000000000001111'").Rows(0)(0))
        ' The terminal rows are written again, still one for 00000001.
        Assert.Equal(1, Sql("select * from CAD_FUNCIONARIOS_EQUIP where COD_FUNCIONARIO = '00000001'").Rows.Count)
        ' Zero rows because dismissed employees are hidden; unticking chkOcultarDemitidos brings
        ' Beatriz back.
        Assert.Equal(0, f.dgvFuncionariosCadastrados.RowCount)
        f.chkOcultarDemitidos.Checked = False
        Assert.Equal(1, f.dgvFuncionariosCadastrados.RowCount)
        Fecha(f)
    End Sub

    <Fact>
    Public Sub ExcluirApagaOFuncionarioSeusTerminaisELiberaOCartao()
        Dim f = Abre()
        Seleciona(f, 0)
        Responder(DialogResult.Yes)
        f.btnExcluir.PerformClick()
        Assert.Equal(0, Sql("select * from CAD_FUNCIONARIOS").Rows.Count)
        Assert.Equal(0, Sql("select * from CAD_FUNCIONARIOS_EQUIP").Rows.Count)
        ' Deleting the employee sets her card back to USADO N.
        Assert.Equal("N", Sql("select USADO from CAD_CRACHAS where CODIGOCRACHA = '0000000000001111'").Rows(0)(0))
        Fecha(f)
    End Sub

    <Fact>
    Public Sub AcessoOcasionalIncluiEExclui()
        Dim f = Abre()
        Seleciona(f, 0)
        f.btnAlterar.PerformClick()
        ' The occasional access controls sit on Page3, which is selected before they are used.
        f.PageControl.SelectedTab = f.Page3
        f.checkLiberado.Checked = True
        f.cmbEquipamentos.SelectedIndex = 0
        f.btnIncluirOcasional.PerformClick()
        ' Ticking Liberado stores HORARIO Liv, for equipment 0001, the first combo entry.
        Assert.Equal("Liv", Sql("select HORARIO from LIB_OCASIONAL where CODFUNC = '00000001' and EQUIPAMENTO_OCA = '0001'").Rows(0)(0))
        Assert.Equal(1, f.dgvOcasional.RowCount)
        f.btnExcluirOcasional.PerformClick()
        Assert.Equal(0, Sql("select * from LIB_OCASIONAL").Rows.Count)
        Assert.Equal(0, f.dgvOcasional.RowCount)
        Fecha(f)
    End Sub

    <Fact>
    Public Sub PesquisaFiltraPorNome()
        Dim f = Abre()
        Sql("insert into CAD_FUNCIONARIOS (CODIGO, NOME, CODEMPRESA, INCLUSAO, RECISAO) values ('00000005', 'Caio', '0001', '01/02/2024', '0')")
        f.txtPesquisa.Text = "cai"
        ' Chr(13) is Enter; the lowercase text cai still finds Caio and leaves Bia out.
        Chama(f, "txtPesquisa_KeyPress", New KeyPressEventArgs(Chr(13)))
        Assert.Equal(1, f.dgvFuncionariosCadastrados.RowCount)
        Assert.Equal("00000005", f.dgvFuncionariosCadastrados.Rows(0).Cells(0).Value)
        Fecha(f)
    End Sub

End Class
