''' <summary>
''' Tests the visitor register and visitor company screens on a database built by Base, with Abre
''' also adding visitor 00000007 holding badge 3333 unless told not to. The tests cover a new
''' visitor with companies, terminals and webcam photo, an edit, deletion, a badge swap through the
''' lookup, cancelling, name search and the visitor company register. Each test ends with this
''' class's Fecha, closing the form, both connections and the Firebird pools, so the next test can
''' build its database again.
''' </summary>
Public Class CadVisitantesTests

    ' A fresh database with a visitor company, a terminal open to visitors (0001), one closed to them (0002) and a badge.
    Private Shared Sub Base()
        Banco.Novo()
        Sql("insert into CAD_EMPRESAS_VISITANTES (CODEMPRESA, RAZAO) values ('0001', 'Visita SA')")
        ' Terminal 0001 is open to visitors and 0002 closed, and a new visitor is saved with
        ' EQUIPAMENTO1 S and EQUIPAMENTO2 N, as the first test checks.
        Sql("insert into CAD_EQUIPAMENTO (CODIGO, NUMEROEQUIPAMENTO, DESCRICAO, EQUIPAMENTOVISITANTE) values ('1', '0001', 'Portaria', 'S')")
        Sql("insert into CAD_EQUIPAMENTO (CODIGO, NUMEROEQUIPAMENTO, DESCRICAO, EQUIPAMENTOVISITANTE) values ('2', '0002', 'Fabrica', 'N')")
        ' The badge starts as USADO S, held by visitor 00000007; deletion and the badge swap check
        ' that it goes back to N.
        Sql("insert into CAD_CRACHAS (CODIGOCRACHA, USADO) values ('0000000000003333', 'S')")
        Module1.Empresa = "0001"
        Module1.V_ExFuncVis = "S"
        Module1.BaseFirebird = 1
    End Sub

    ' The same with the visitor 00000007 holding the badge (as the visitor desk left it).
    Private Shared Function Abre(Optional ByVal comVisitante As Boolean = True) As Cad_Visitantes
        Base()
        ' With comVisitante False CAD_VISITANTES stays empty, so the new visitor takes code
        ' 00000001.
        If comVisitante Then Sql("insert into CAD_VISITANTES (CODIGO, NOME, RG, TIPODOC, EMPRESA, CODEMPRESA, CRACHA, EQUIPAMENTO1) values ('00000007', 'Rui', '55', '0', '0001 - Visita SA', '0001', '0000000000003333', 'S')")
        Dim f = WelbeRa.My.MyProject.Forms.Cad_Visitantes
        f.Show()
        Return f
    End Function

    ''' <summary>
    ''' Takes any Form, so it also closes Cad_Empresasvisitantes.
    ''' </summary>
    Private Shared Sub Fecha(ByVal f As Form)
        f.Close()
        Module1.oDB.Close()
        funcoes.DBFotoFdb.Close()
        FirebirdSql.Data.FirebirdClient.FbConnection.ClearAllPools()
    End Sub

    <Fact>
    Public Sub NovoVisitanteComEmpresasTerminaisEFotoDaWebcam()
        Dim f = Abre(False)
        f.btnNovo.PerformClick()
        f.txtRg.Text = "123"
        f.txtNome.Text = "Ana"
        f.btnBuscaEmpresa.PerformClick()
        ' The company lookup opened by btnBuscaEmpresa gets its first row clicked, filling EMPRESA
        ' with 0001 - Visita SA.
        Chama(WelbeRa.My.MyProject.Forms.PesquisaEmpresas, "DataGridView1_CellClick", New DataGridViewCellEventArgs(0, 0))
        ' The served-company button opens the lookup inside the main window, which a test doesn't show: open it on its own.
        Module1.EmpresaCadastrada = 2
        WelbeRa.My.MyProject.Forms.PesquisaEmpresas.Show()
        Chama(WelbeRa.My.MyProject.Forms.PesquisaEmpresas, "DataGridView1_CellClick", New DataGridViewCellEventArgs(0, 0))
        f.btnIniciar.PerformClick()
        f.btnCapturar.PerformClick()
        f.btnSalvar.PerformClick()
        Dim r = Sql("select * from CAD_VISITANTES").Rows(0)
        ' Both company fields hold the only visitor company, and CODIGO is 00000001 on the empty
        ' table.
        Assert.Equal({"00000001", "Ana", "0001 - Visita SA", "0001 - Visita SA", "0001", "S", "N"}, {r("CODIGO"), r("NOME"), r("EMPRESA"), r("ASERVICO"), r("CODEMPRESA"), r("EQUIPAMENTO1"), r("EQUIPAMENTO2")})
        ' The visitor's code is counted in PARAMETROS.FUNCIONARIO, which is now 1.
        Assert.Equal("1", Sql("select FUNCIONARIO from PARAMETROS").Rows(0)(0))
        Assert.Equal(640, funcoes.MostrarFotoFuncVis("00000001").Width)
        Assert.Equal(1, f.dgvVisitantesCadastrados.RowCount)
        Fecha(f)
    End Sub

    <Fact>
    Public Sub AlterarGravaONomeEMantemOCracha()
        Dim f = Abre()
        ' Show loads the only visitor into the fields, so Alterar edits Rui without a grid click.
        Assert.Equal("Rui", f.txtNome.Text)
        f.btnAlterar.PerformClick()
        f.txtNome.Text = "Rui Souza"
        f.btnSalvar.PerformClick()
        Dim r = Sql("select * from CAD_VISITANTES").Rows(0)
        ' The badge and the terminal flag stay as seeded.
        Assert.Equal({"00000007", "Rui Souza", "0000000000003333", "S"}, {r("CODIGO"), r("NOME"), r("CRACHA"), r("EQUIPAMENTO1")})
        ' The turnstile server's lookup (004) finds the visitor by the badge.
        Assert.Equal(1, Sql("select * from CAD_VISITANTES where CRACHA = '0000000000003333'").Rows.Count)
        Fecha(f)
    End Sub

    <Fact>
    Public Sub ExcluirApagaOVisitanteELiberaOCracha()
        Dim f = Abre()
        Responder(DialogResult.Yes)
        f.btnExcluir.PerformClick()
        Assert.Equal(0, Sql("select * from CAD_VISITANTES").Rows.Count)
        ' Deleting the visitor turns the badge's USADO from S to N.
        Assert.Equal("N", Sql("select USADO from CAD_CRACHAS").Rows(0)(0))
        Fecha(f)
    End Sub

    <Fact>
    Public Sub CrachaEscolhidoNaPesquisaEGravadoLiberandoOAnterior()
        Dim f = Abre()
        Sql("insert into CAD_CRACHAS (CODIGOCRACHA, USADO) values ('0000000000004444', 'N')")
        f.btnAlterar.PerformClick()
        ' The lookup is modal and lists the free cards only: pick its first row once it shows.
        Ao("PesquisaCracha", Sub(p) Chama(p, "DataGridView1_CellClick", New DataGridViewCellEventArgs(0, 0)))
        f.btnBuscaCracha.PerformClick()
        ' Enabled again shows control came back from the modal lookup.
        Assert.True(f.Enabled)
        f.btnSalvar.PerformClick()
        Assert.Equal("0000000000004444", Sql("select CRACHA from CAD_VISITANTES").Rows(0)(0))
        Dim u = Sql("select USADO from CAD_CRACHAS order by CODIGOCRACHA")
        ' Ordered by code: the old badge 3333 is now N and the new 4444 is S.
        Assert.Equal({"N", "S"}, {u.Rows(0)(0), u.Rows(1)(0)})
        Fecha(f)
    End Sub

    <Fact>
    Public Sub CancelarNaoGravaNada()
        Dim f = Abre()
        f.btnNovo.PerformClick()
        f.txtNome.Text = "Eva"
        f.btnIniciar.PerformClick()
        f.btnCancelarVisualizacao.PerformClick()
        ' Cancelling the preview turns Iniciar back on.
        Assert.True(f.btnIniciar.Enabled)
        f.btnCancelar.PerformClick()
        ' After Cancelar the tabs are disabled and only Rui is stored.
        Assert.False(f.TabControl1.Enabled)
        Assert.Equal(1, Sql("select * from CAD_VISITANTES").Rows.Count)
        Fecha(f)
    End Sub

    <Fact>
    Public Sub PesquisaFiltraPorNome()
        Dim f = Abre()
        Sql("insert into CAD_VISITANTES (CODIGO, NOME, CODEMPRESA) values ('00000008', 'Caio', '0001')")
        f.txtPesquisa.Text = "cai"
        ' Setting the text alone filters the grid, with no Enter key press; the lowercase cai
        ' finds Caio.
        Assert.Equal(1, f.dgvVisitantesCadastrados.RowCount)
        Assert.Equal("00000008", f.dgvVisitantesCadastrados.Rows(0).Cells(0).Value)
        Fecha(f)
    End Sub

    <Fact>
    Public Sub EmpresaVisitanteNovaAlteradaEExcluida()
        Base()
        ' CODEMPRESAVISITANTE starts at 0001 for the company Base inserted, so the new company
        ' gets 0002 and the counter becomes 2.
        Sql("update PARAMETROS set CODEMPRESAVISITANTE = '0001'")
        Dim f = WelbeRa.My.MyProject.Forms.Cad_Empresasvisitantes
        f.Show()
        f.btnNovo.PerformClick()
        f.txtRazaoSocial.Text = "Nova Ltda"
        f.txtCep.Text = "01001000"
        f.txtTelefone1.Text = "1133334444"
        f.txtCidade.Text = "Santos"
        f.txtContato.Text = "Lia"
        f.txtEndereco.Text = "Rua A"
        f.txtCnpj.Text = "12345678000199"
        f.cmbUf.Text = "SP"
        f.btnSalvar.PerformClick()
        Assert.Equal("Santos", Sql("select CIDADE from CAD_EMPRESAS_VISITANTES where CODEMPRESA = '0002' and RAZAO = 'Nova Ltda'").Rows(0)(0))
        Assert.Equal("2", Sql("select CODEMPRESAVISITANTE from PARAMETROS").Rows(0)(0))
        ' Row 1 is the new company, after Visita SA in row 0.
        f.dgvEmpresasVisitantesCadastradas.CurrentCell = f.dgvEmpresasVisitantesCadastradas.Rows(1).Cells(0)
        f.btnAlterar.PerformClick()
        f.txtCidade.Text = "Bauru"
        f.btnSalvar.PerformClick()
        Assert.Equal("Bauru", Sql("select CIDADE from CAD_EMPRESAS_VISITANTES where RAZAO = 'Nova Ltda'").Rows(0)(0))
        f.txtPesquisa.Text = "nova"
        ' Enter in the search box filters by nova.
        Chama(f, "txtpesquisa_KeyPress", New KeyPressEventArgs(Chr(13)))
        Assert.Equal(1, f.dgvEmpresasVisitantesCadastradas.RowCount)
        Responder(DialogResult.Yes)
        f.btnExcluir.PerformClick()
        Assert.Equal(0, Sql("select * from CAD_EMPRESAS_VISITANTES where RAZAO = 'Nova Ltda'").Rows.Count)
        Fecha(f)
    End Sub

End Class
