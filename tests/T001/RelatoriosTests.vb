' Each menu item of Relatórios, run the way frm_inicial opens it, on employees, badges, a canteen terminal and today's passages.
Public Class RelatoriosTests

    ' Company 0001 with Bia (sector 000001) and Ana (000002), Caio of company 0002, badges, canteen terminal 0002 with
    ' its meal windows, and today's passages: Ana breakfast 07:30 (0002) and 12:30 (0003), visitor Vera 10:00, Bia lunch 12:00.
    Public Sub New()
        ' xUnit builds this class anew for each test, so every test starts from a fresh database
        ' seeded with the rows below.
        Banco.Novo()
        Sql("insert into CAD_EMPRESAS (CODEMPRESA, RAZAO, CNPJ, ENDERECO, UF) values ('0001', 'Empresa', '123', 'Rua A', 'SP')")
        Sql("insert into CAD_SETOR1 (CODIGO, DESCRICAO, CODEMPRESA) values ('000001', 'Portaria', '0001')")
        Sql("insert into CAD_SETOR1 (CODIGO, DESCRICAO, CODEMPRESA) values ('000002', 'Cozinha', '0001')")
        Sql("insert into CAD_FUNCIONARIOS (CODIGO, NOME, CODEMPRESA, SETOR, CRACHA) values ('00000001', 'Bia', '0001', '000001', '1111')")
        Sql("insert into CAD_FUNCIONARIOS (CODIGO, NOME, CODEMPRESA, SETOR, CRACHA) values ('00000002', 'Ana', '0001', '000002', '2222')")
        Sql("insert into CAD_FUNCIONARIOS (CODIGO, NOME, CODEMPRESA, SETOR, CRACHA) values ('00000003', 'Caio', '0002', '000001', '3333')")
        Sql("insert into CAD_CRACHAS (CODIGO, CODIGOCRACHA, DESCRICAO, USADO, CODEMPRESA) values ('0001', '1111', 'Func', 'S', '0001')")
        Sql("insert into CAD_CRACHAS (CODIGO, CODIGOCRACHA, DESCRICAO, USADO, CODEMPRESA) values ('0002', '5555', 'Func', 'N', '0001')")
        Sql("insert into CAD_CRACHAS (CODIGO, CODIGOCRACHA, DESCRICAO, USADO, CODEMPRESA) values ('0003', '3333', 'Func', 'S', '0002')")
        Sql("insert into CAD_EQUIPAMENTO (CODIGO, NUMEROEQUIPAMENTO, DESCRICAO, REFEITORIO, LOGICASENSORES, TIPOLEITOR, CATRACA) values ('1', '0002', 'Refeitorio', 'Sim', '1', '1', 'Sim')")
        Sql("insert into CAD_REFEITORIO (DESJEJUM1_INI, DESJEJUM1_FIM, REFEICAO1_INI, REFEICAO1_FIM, CAFETARDE1_INI, CAFETARDE1_FIM, JANTA1_INI, JANTA1_FIM) values ('07:00', '08:00', '11:00', '13:00', '15:00', '16:00', '18:00', '20:00')")
        Sql("insert into CAD_VISITAS (CODIGO, NOME, VISITADO, EMPRESA) values ('00000009', 'Vera', 'Bia', 'Fornecedor')")
        ' Each string packs name, employee code, badge, terminal, hour, employee flag and visitor
        ' flag. These fill @p0 to @p6, and Today is passed as @p7 for FORMATODATA.
        For Each p In {"Ana|00000002|2222|0002|07:30|1|0", "Ana|00000002|2222|0003|12:30|1|0", "Vera|00000009|9999|0002|10:00|0|1", "Bia|00000001|1111|0002|12:00|1|0"}
            Dim v = p.Split("|"c)
            Sql("insert into EQUIPAMENTO (NOME, CODIGOFUNC, CRACHA, EQUIPAMENTOUSADO, HORA, FUNCIONARIO, VISITANTES, ENTRADASAIDA, GIROUCATRACA, FORMATODATA) values (@p0, @p1, @p2, @p3, @p4, @p5, @p6, 'Entrada', 'Girou a catraca!', @p7)", v(0), v(1), v(2), v(3), v(4), v(5), v(6), Today)
        Next
        ' Reports are filtered to company 0001, which is why Caio and his badge 3333 of company
        ' 0002 never appear below.
        WelbeRa.Module1.Empresa = "0001"
    End Sub

    ' Clicks Gerar on the report screen and, once the modal report window is open, keeps what its viewer was given
    ' (or the rows its grid shows, for a report given as a file), then closes the window.
    Private Shared Function Mostrado(ByVal tela As Form, Optional ByVal grade As Boolean = False) As Object
        Dim fonte As Object = Nothing
        ' The timer keeps running while the report window's modal loop blocks, and it is the only
        ' thing that closes that window.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   Dim v = f.Controls.OfType(Of CrystalDecisions.Windows.Forms.CrystalReportViewer).FirstOrDefault()
                                   ' The report window is recognised by its CrystalReportViewer; a
                                   ' form with a viewer that is not modal is skipped.
                                   If v Is Nothing OrElse Not f.Modal Then Continue For
                                   ' Reports given as a file show a DataGridView inside the
                                   ' viewer, so with grade the grid's DataSource is kept instead
                                   ' of the ReportSource.
                                   fonte = If(grade, v.Controls.OfType(Of DataGridView)().First().DataSource, v.ReportSource)
                                   f.Close()
                               Next
                           End Sub
        Dim banco As String = Nothing
        t.Start()
        Try
            tela.Show()
            Dim gerar = tela.Controls.Find("btnGerar", True)(0)
            ' btnGerar is a LinkLabel, so OnLinkClicked is invoked to raise LinkClicked as a real
            ' click would. The call returns only after the timer has closed the modal report.
            GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(gerar, {New LinkLabelLinkClickedEventArgs(Nothing)})
            ' The connection string is read once the report has returned, for the check below.
            banco = WelbeRa.Module1.oDB.ConnectionString
        Finally
            t.Stop()
            ' Every connection object in Module1 is closed, null ones skipped, so no connection
            ' stays open into the next test.
            For Each c In {WelbeRa.Module1.oDB, WelbeRa.Module1.Conexao, WelbeRa.Module1.Conexao2, WelbeRa.Module1.Conexao3, WelbeRa.Module1.Conexao4, WelbeRa.Module1.Conexao5, WelbeRa.Module1.Conexao6, WelbeRa.Module1.dbConn}
                If c IsNot Nothing Then c.Close()
            Next
            ' Closing alone leaves physical connections in the Firebird pool, and this releases
            ' them too.
            FirebirdSql.Data.FirebirdClient.FbConnection.ClearAllPools()
        End Try
        ' After the report the program's connection is back on the main database.
        Assert.Contains("Welbera.fdb", banco)
        Return fonte
    End Function

    ' The rows shown (a report's data table, or a table read from the report database) as "col|col" lines.
    Private Shared Function Linhas(ByVal fonte As Object, ParamArray colunas() As String) As String()
        ' Accepts either a DataTable or a ReportDocument and takes the table from the document's
        ' DataSource.
        Dim dt As DataTable = If(TypeOf fonte Is DataTable, fonte, DirectCast(fonte, CrystalDecisions.CrystalReports.Engine.ReportDocument).DataSource)
        ' Values are trimmed, so padded columns compare as plain text, e.g. "Ana|07:30".
        Return dt.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", colunas.Select(Function(c) r(c).ToString.Trim))).ToArray()
    End Function

    Private Shared Function Parametro(ByVal fonte As Object, ByVal i As Integer) As String
        ' Returns the first current value of report parameter i as text.
        Return DirectCast(fonte, CrystalDecisions.CrystalReports.Engine.ReportDocument).ParameterFields(i).CurrentValues(0).ToString
    End Function

    <Fact>
    Public Sub AcessosSoDoTerminalEscolhido()
        Dim f = WelbeRa.My.MyProject.Forms.ChamaRelatorioMonitoramento
        f.Show()
        ' Items(1) picks terminal 0002. Ana's 12:30 on 0003 is left out, and Vera's visitor
        ' passage on 0002 does not appear either.
        f.cbEquipamento.Text = f.cbEquipamento.Items(1)
        f.checkData.Checked = True
        Assert.Equal({"Ana|07:30", "Bia|12:00"}, Linhas(Mostrado(f), "NOME", "HORA"))
    End Sub

    <Fact>
    Public Sub EspelhoUsaOsSetoresDaPropriaTela()
        ' The form is not shown here; Mostrado shows it before clicking Gerar.
        Dim f = WelbeRa.My.MyProject.Forms.ChamaRelatorioEspelhoDeAcessos
        f.txtSetorIni.Text = "000002"
        f.txtSetorFim.Text = "000002"
        ' Sector 000002 is Ana's, so both her passages appear and Bia's does not.
        Assert.Equal({"Ana|07:30", "Ana|12:30"}, Linhas(Mostrado(f), "NOME", "HORA"))
    End Sub

    <Fact>
    Public Sub PresencaMostraAPrimeiraMarcacaoDeCadaFuncionario()
        ' Bia passed with her proximity card, which finds her as her badge does.
        Sql("update CAD_FUNCIONARIOS set CODPROXIMIDADE = '7777' where NOME = 'Bia'")
        ' Bia's passage now carries 7777 instead of her badge 1111, yet she is still expected in
        ' the report.
        Sql("update EQUIPAMENTO set CRACHA = '7777' where NOME = 'Bia'")
        Dim f = WelbeRa.My.MyProject.Forms.ChamaRelatoriodepresenca
        ' Ana has two passages and only her first, 07:30, is listed.
        Assert.Equal({"Ana|07:30", "Bia|12:00"}, Linhas(Mostrado(f), "NOME", "HORA"))
    End Sub

    <Fact>
    Public Sub FuncionariosDaEmpresaEmOrdemAlfabetica()
        Dim f = WelbeRa.My.MyProject.Forms.ChamaRelatoriodeFuncionarios
        f.checkAlfabetica.Checked = True
        ' Ana comes before Bia by name even though her code is higher. SETOR shows the sector
        ' description and EMPRESA the company's RAZAO.
        Assert.Equal({"00000002|Ana|Cozinha|Empresa", "00000001|Bia|Portaria|Empresa"}, Linhas(Mostrado(f, True), "CODIGO", "NOME", "SETOR", "EMPRESA"))
    End Sub

    <Fact>
    Public Sub EquipamentosCadastrados()
        Dim l = Linhas(Mostrado(WelbeRa.My.MyProject.Forms.ChamaRelatorioEquipamentos, True), "NUMEROEQUIPAMENTO", "DESCRICAO", "LOGICASENSORES", "TIPOLEITOR", "CATRACA")
        ' The stored codes '1', '1' and 'Sim' come out as their descriptions.
        Assert.Equal({"0002|Refeitorio|Normal|Leitor Magnético|Catraca"}, l)
    End Sub

    <Fact>
    Public Sub VisitantesDoPeriodo()
        Dim l = Linhas(Mostrado(WelbeRa.My.MyProject.Forms.ChamaRelatorioMonVisitantes), "CRACHA", "NOME", "EMPVISITADA", "HORA")
        ' The name comes out in upper case, and the badge is 9999 from the passage row.
        Assert.Equal({"9999|VERA|Fornecedor|10:00"}, l)
    End Sub

    <Fact>
    Public Sub CrachasUsadosENaoUsadosDaEmpresa()
        ' ENDERECO comes out as address and UF joined. Badge 3333 is used but belongs to company
        ' 0002.
        Assert.Equal({"1111|Empresa|Rua A, SP"}, Linhas(Mostrado(WelbeRa.My.MyProject.Forms.ChamaRelatorioCrachasUsados), "CODIGOCRACHA", "RAZAO", "ENDERECO"))
        Assert.Equal({"5555|Empresa|Rua A, SP"}, Linhas(Mostrado(WelbeRa.My.MyProject.Forms.ChamaRelatorioCrachaNaoUsado), "CODIGOCRACHA", "RAZAO", "ENDERECO"))
    End Sub

    <Fact>
    Public Sub RefeicaoSoNoRefeitorioENoHorario()
        Dim f = WelbeRa.My.MyProject.Forms.ChamaRelatorioTotalRefeicoes
        f.hdKRelRefeitorio.Text = "Relatório Refeição Detalhado"
        f.dtpDataIni.Value = Today
        ' Only Bia's 12:00 on canteen terminal 0002 falls in the 11:00 to 13:00 window. Ana's
        ' 12:30 is on terminal 0003, and her 07:30 lies in the breakfast window.
        Assert.Equal({"Bia|12:00"}, Linhas(Mostrado(f), "NOME", "HORA"))
    End Sub

    <Fact>
    Public Sub TotalDaEmpresaPorRefeicao()
        Dim f = WelbeRa.My.MyProject.Forms.ChamaRelatorioTotalRefeitorio
        f.dtpDataIni.Value = Today
        Dim r = Mostrado(f)
        ' Parameters 27 to 31 hold the counts: breakfast 1 (Ana 07:30), lunch 1 (Bia 12:00),
        ' afternoon coffee 0, dinner 0, and a total of 2.
        Assert.Equal({"1", "1", "0", "0", "2"}, Enumerable.Range(27, 5).Select(Function(i) Parametro(r, i)))
    End Sub

    <Fact>
    Public Sub TotalPorFuncionario()
        Dim f = WelbeRa.My.MyProject.Forms.ChamaRelatorioTotalRefeitorioFunc
        f.dtpDataIni.Value = Today
        Dim ds As DataSet = DirectCast(Mostrado(f), CrystalDecisions.CrystalReports.Engine.ReportDocument).DataSource
        ' The rows are sorted before comparing because the table's order is not checked. Each
        ' employee has one meal, so each total is 1.
        Assert.Equal({"00000001|Bia|0|1|0|0|1", "00000002|Ana|1|0|0|0|1"}, Linhas(ds.Tables("RELATORIO_TOTALREFEITORIOFUNC"), "CODIGOFUNC", "NOME", "DESJEJUM", "REFEICAO", "CAFE", "JANTA", "TOTAL").OrderBy(Function(l) l))
        ' A first sector typed without its zeros, Gerar clicked while its box still has the focus.
        f = WelbeRa.My.MyProject.Forms.ChamaRelatorioTotalRefeitorioFunc
        f.dtpDataIni.Value = Today
        ' "2" must match sector 000002, leaving only Ana.
        f.txtSetorIni.Text = "2"
        ds = DirectCast(Mostrado(f), CrystalDecisions.CrystalReports.Engine.ReportDocument).DataSource
        Assert.Equal({"00000002|Ana"}, Linhas(ds.Tables("RELATORIO_TOTALREFEITORIOFUNC"), "CODIGOFUNC", "NOME"))
    End Sub
End Class
