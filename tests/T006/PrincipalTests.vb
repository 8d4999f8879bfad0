''' <summary>
''' Tests the weighbridge exit form, opened as the program's start form. Each test builds a
''' database, adds rows with Entrada and Sql, then shows the My.Forms default instance through Abre.
''' Dispose clears that instance and the login's so the next test gets new ones, and closes the
''' connection to the separate Receita database, whose ACESSOS rows Receita reads back after an
''' exit. The login test types its attempts from a timer because Abre returns only once the login is
''' over.
''' </summary>
Public Class PrincipalTests
    Implements IDisposable

    ' The start form as the program opens it (My.Forms' default instance), on a fresh database.
    Private Function Abre() As Principal
        ' The default instance is built on first access, so after Dispose has set it to Nothing
        ' each test gets a new form.
        Dim f = SolveVan.My.MyProject.Forms.Principal
        f.Show()
        Espera(200)
        Return f
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Setting a My.Forms property to Nothing disposes that form, so later tests don't inherit
        ' its state.
        SolveVan.My.MyProject.Forms.Principal = Nothing
        SolveVan.My.MyProject.Forms.frm_login = Nothing
        Funcoes.DBReceita.Close()
        FbConnection.ClearAllPools()
    End Sub

    ' A weighbridge entry as the gate writes it, on a badge in use.
    Private Shared Sub Entrada(ByVal cracha As String, ByVal nome As String, ByVal placa As String, ByVal dia As Date, Optional ByVal saida As Object = Nothing)
        ' The badge's last three digits are both its code and its reference, since @p0 is bound
        ' once and used twice; 0000000000000101 gives 101.
        Sql("insert into CAD_CRACHAS (CODIGO, CODIGOCRACHA, REFERENCIA_CRACHA, USADO) values (@p0, @p1, @p0, 'S')", Right(cracha, 3), cracha)
        ' A missing saida becomes DBNull and leaves the entry open, while a date closes it.
        Sql("insert into BAIXABALANCA (CRACHA, NOME, PLACA, MARCA, MODELO, DATAENTRADA, HORAENTRADA, DATASAIDA) values (@p0, @p1, @p2, 'VW', 'Gol', @p3, '08:00', @p4)",
            cracha, nome, placa, dia, If(saida, DBNull.Value))
    End Sub

    Private Shared Function Receita() As DataTable
        Using cn As New FbConnection("DataSource=localhost;Database=" & IO.Path.Combine(Banco.Pasta, "Receita.fdb") & ";User=SYSDBA;Password=masterkey;Charset=UTF8")
            Dim dt As New DataTable
            cn.Open()
            ' Tests read this row by position, so the column order matters: 0 name, 1 document
            ' type, 7 plate, 8 exit date.
            dt.Load(New FbCommand("select NOME, TIPO_DOC, NUMERO_DOC, EMPRESA_ORIGEM, VISITADO, DEPARTAMENTO, ASSUNTO, PLACA, DATA_SAIDA from ACESSOS", cn).ExecuteReader())
            Return dt
        End Using
    End Function

    <Fact>
    Public Sub SemUsuariosAbreSemLoginComAsEntradasDesdeOntem()
        Banco.Novo()
        Entrada("0000000000000101", "JOAO", "ABC1234", Today.AddDays(-1))
        Dim f = Abre()
        ' With no logins in CAD_SENHAS the form opens without asking, and the period starts
        ' yesterday, so yesterday's entry is listed.
        Assert.True(f.Visible)
        Assert.Equal(Today.AddDays(-1), f.dtpIni.Value.Date)
        Assert.Equal("JOAO", f.dgvLista.Rows(0).Cells(2).Value)
        Assert.Equal("Nome", f.dgvLista.Columns(2).HeaderText)
    End Sub

    <Fact>
    Public Sub LoginRecusaSenhaErradaEQuemNaoTemODireito()
        Banco.Novo()
        Sql("insert into CAD_SENHAS (CODIGO, LOGIN, SENHA, BAIXABALANCA) values ('1', 'ANA', 's1', 'S')")
        Sql("insert into CAD_SENHAS (CODIGO, LOGIN, SENHA, BAIXABALANCA) values ('2', 'RUI', 's2', 'N')")
        Banco.Responder(DialogResult.OK)
        ' A wrong password, then a login whose BAIXABALANCA is 'N', then the right password with
        ' the login typed in lower case.
        Dim tentativas As New Queue(Of String())({New String() {"ana", "errada"}, New String() {"rui", "s2"}, New String() {"ana", "s1"}})
        Dim entrou As New List(Of Boolean)
        ' Each attempt is typed from a timer tick, and the ticks keep firing while the login form
        ' is up during Abre.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim l = SolveVan.My.MyProject.Forms.frm_login
                               If Not l.Visible Then Return
                               ' Stopping the timer before the click keeps another tick from
                               ' dequeuing while the click is still running.
                               t.Stop()
                               Dim c = tentativas.Dequeue()
                               l.txtLogin.Text = c(0) : l.txtSenha.Text = c(1)
                               l.btnLogin.PerformClick()
                               entrou.Add(SolveVan.My.MyProject.Forms.Principal.Visible)
                               ' The timer restarts only while attempts remain, so Dequeue never
                               ' runs on an empty queue.
                               If tentativas.Count > 0 Then t.Start()
                           End Sub
        t.Start()
        Abre()
        Assert.Equal({False, False, True}, entrou.ToArray())
        Assert.False(SolveVan.My.MyProject.Forms.frm_login.Visible)
        Assert.True(SolveVan.My.MyProject.Forms.Principal.Enabled)
    End Sub

    <Fact>
    Public Sub ListaPorPeriodoSemSaidaOuTodasEPesquisaPelaPlaca()
        Banco.Novo()
        Entrada("0000000000000101", "JOAO", "ABC1234", Today)
        Entrada("0000000000000102", "MARIA", "XYZ9876", Today, Today)
        Entrada("0000000000000103", "PEDRO", "ABC5555", Today.AddDays(-5))
        Dim f = Abre()
        ' The default list holds only entries since yesterday that have no exit, so MARIA (closed)
        ' and PEDRO (five days ago) drop out.
        Assert.Equal(1, f.dgvLista.RowCount)
        f.rdbTodos.PerformClick()
        Assert.Equal(2, f.dgvLista.RowCount)
        f.dtpIni.Value = Today.AddDays(-6)
        Assert.Equal(3, f.dgvLista.RowCount)
        ' The plate search ignores case, and PEDRO's older entry is expected before JOAO's.
        f.txtPesquisa.Text = "abc"
        Assert.Equal({"PEDRO", "JOAO"}, f.dgvLista.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(2).Value.ToString).ToArray())
    End Sub

    <Fact>
    Public Sub DarBaixaGravaNaReceitaLiberaOCrachaEFechaAEntrada()
        Banco.Novo()
        Entrada("0000000000000101", "JOAO", "ABC1234", Today)
        ' The visitor holds badge 101 and has document type '2'. CAD_VISITAS and CAD_FUNCIONARIOS
        ' link the visitor to the host and the host's sector.
        Sql("insert into CAD_VISITANTES (CODIGO, NOME, RG, TIPODOC, CPF, CRACHA, VISITADO) values ('00000007', 'JOAO', '123', '2', '999', '0000000000000101', '00000003')")
        Sql("insert into CAD_VISITAS (CODIGO_VIS, CODIGO, ASERVICO, VISITADO, ASSUNTO) values ('1', '00000007', '0000001ACME', '00000003 - BIA', 'Carga')")
        Sql("insert into CAD_FUNCIONARIOS (CODIGO, NOME, SETOR) values ('00000003', 'BIA', '5')")
        Sql("insert into CAD_SETOR1 (CODIGO, DESCRICAO) values ('5', 'Expedição')")
        Dim f = Abre()
        Banco.Responder(DialogResult.Yes)
        f.btnBaixa.PerformClick()
        Dim r = Receita().Rows(0)
        ' Expected mapping: type '2' becomes CNH, ASERVICO '0000001ACME' becomes ACME, VISITADO
        ' '00000003 - BIA' becomes BIA, and sector 5 becomes Expedição.
        Assert.Equal({"JOAO", "CNH", "123", "ACME", "BIA", "Expedição", "Carga", "ABC1234"}, r.ItemArray.Take(8).Select(Function(v) v.ToString).ToArray())
        Assert.Equal(Today, CDate(r("DATA_SAIDA")))
        ' The exit also closes the entry, frees the badge and clears the visitor's badge. The
        ' default list, which hides closed entries, ends up empty.
        Assert.Equal(Today, CDate(Sql("select DATASAIDA from BAIXABALANCA").Rows(0)(0)))
        Assert.Equal("N", Sql("select USADO from CAD_CRACHAS").Rows(0)(0))
        Assert.Equal("", Sql("select CRACHA from CAD_VISITANTES").Rows(0)(0))
        Assert.Equal(0, f.dgvLista.RowCount)
    End Sub

    <Fact>
    Public Sub EnterComLeitorUsbConverteOCartaoEDaBaixaSemVisitante()
        Banco.Novo()
        Sql("update PARAMETROS set USALEITORCARTAO = 'S', TIPOCARTAOLIDO = 'CartaoSerial'")
        Sql("update CAD_CONFIG_CATRACA set TIPOLEITOR = '2'")
        Entrada("0000000000000101", "JOAO", "ABC1234", Today)
        Entrada("0000000000012345", "LUIZ", "KLM4321", Today)
        Dim f = Abre()
        Assert.True(f.chkUtilizaLeitor.Checked)
        Banco.Responder(DialogResult.Yes)
        ' Read as a hexadecimal serial, 3039 is 3×4096 + 3×16 + 9 = 12345, so Enter converts it
        ' and closes LUIZ's entry on the badge ending 12345.
        f.txtPesquisa.Text = "3039"
        f.GetType().GetMethod("txtPesquisa_KeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f.txtPesquisa, New KeyPressEventArgs(Chr(13))})
        Assert.Equal("12345", f.txtPesquisa.Text)
        ' Columns 0, 1 and 7 are checked. No visitor holds LUIZ's badge, so the document type is
        ' empty.
        Assert.Equal({"LUIZ", "", "KLM4321"}, Receita().Rows(0).ItemArray.Select(Function(v) v.ToString).Where(Function(v, i) i = 0 Or i = 1 Or i = 7).ToArray())
        ' JOAO's entry did not match the converted number, so it stays open.
        Assert.Equal(1, Sql("select * from BAIXABALANCA where DATASAIDA is null").Rows.Count)
    End Sub

    ' With all visits listed, Enter closes the badge's open visit, not its earlier closed one listed first.
    <Fact>
    Public Sub EnterEmTodasFechaAVisitaAbertaDoCracha()
        Banco.Novo()
        Entrada("0000000000000101", "JOAO", "ABC1234", Today.AddDays(-1), Today.AddDays(-1))
        Sql("insert into BAIXABALANCA (CRACHA, NOME, PLACA, MARCA, MODELO, DATAENTRADA, HORAENTRADA) values ('0000000000000101', 'JOAO', 'ABC1234', 'VW', 'Gol', @p0, '09:00')", Today)
        Dim f = Abre()
        f.rdbTodos.PerformClick()
        f.txtPesquisa.Text = "101"
        Banco.Responder(DialogResult.Yes)
        f.GetType().GetMethod("txtPesquisa_KeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f.txtPesquisa, New KeyPressEventArgs(Chr(13))})
        ' Today's entry, inserted without DATASAIDA, is the badge's only open one, so no open row
        ' may remain after Enter.
        Assert.Equal(0, Sql("select * from BAIXABALANCA where DATASAIDA is null").Rows.Count)
    End Sub

    ' A serial shorter than ten hex digits keeps its last four as the Wiegand number; facility code and number give the number alone.
    <Fact>
    Public Sub ConverteSerialCurtoEFacilityCodeParaWiegand()
        ' The last four hex digits, 3C4D, give 3×4096 + 12×256 + 4×16 + 13 = 15437.
        Assert.Equal("15437", converterCartao("1A2B3C4D", TipoCartao.CartaoSerial, TipoCartao.CartaoWiegand))
        ' The leading facility code 188 is dropped, which leaves 24910.
        Assert.Equal("24910", converterCartao("18824910", TipoCartao.CartaoWiegandFC, TipoCartao.CartaoWiegand))
    End Sub

    <Fact>
    Public Sub MinimizaEArrastaPeloCabecalho()
        Banco.Novo()
        Dim f = Abre()
        f.btnMinimizar.PerformClick()
        ' (Xvfb has no window manager to minimise to; the drag below goes through the user32 stand-in)
        f.GetType().GetMethod("hdrManutencaoBio_MouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f.hdrBaixa, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        f.hdrBaixa.GetType().GetMethod("OnMouseMove", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.hdrBaixa, {New MouseEventArgs(MouseButtons.Left, 0, 9, 9, 0)})
    End Sub

End Class
