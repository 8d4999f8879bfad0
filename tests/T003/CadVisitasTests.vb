''' <summary>
''' Builds the database and the main window shared by the T003 tests, and drives a whole new visit
''' through the visit screen. Abre fills a new database with companies, a host, a free badge, a car
''' make and model and the visitor Ana, then shows frm_inicial. Janela reads the program's My.Forms
''' default instances by reflection, and Chama calls private event handlers, so tests work on the
''' same form objects the program uses. The test picks the visitor, badge, companies, host, vehicle
''' and photo, then checks CAD_VISITAS, the badge, the visitor, EQUIPAMENTO, LOG, both photos and
''' the grid reloads.
''' </summary>
Public Class CadVisitasTests

    ' A fresh database with the visited company 0001, a service company, a host, a free badge, a car make and model, the visitor Ana and the simulated turnstile.
    Friend Shared Function Abre() As frm_inicial
        Banco.Novo()
        Sql("insert into CAD_EMPRESAS (CODEMPRESA, RAZAO) values ('0001', 'Condominio')")
        Sql("insert into CAD_EMPRESAS_VISITANTES (CODEMPRESA, RAZAO) values ('0003', 'Servicos')")
        Sql("insert into CAD_SETOR1 (CODIGO, DESCRICAO) values ('000001', 'Portaria')")
        Sql("insert into CAD_FUNCIONARIOS (CODIGO, NOME, SETOR, RECEBEVISITAS) values ('00000002', 'Bia', '000001', 'S')")
        Sql("insert into CAD_CRACHAS (CODIGOCRACHA, USADO) values ('0000000000000007', 'N')")
        Sql("insert into MARCAS (MARCA, TIPO) values ('Fiat', 1)")
        Sql("insert into MODELOS (MODELO, ID_MARCA) values ('Uno', '1')")
        Sql("insert into CAD_VISITANTES (CODIGO, NOME, RG, TIPODOC, CODEMPRESA, TELEFONE, TELEFONE2) values ('00000001', 'Ana', '123', '0', '0001', '', '')")
        Sql("update CAD_CONFIG_CATRACA set NAOUSACATRACA = 'S'")
        ' The visitor counter starts at 2, so the next visitor created on screen gets code
        ' 00000003.
        Sql("update PARAMETROS set FUNCIONARIO = '2'")
        Dim p = Janela(Of frm_inicial)()
        p.Show()
        Return p
    End Function

    ' The program's default instance of a form (My.Forms of App).
    Friend Shared Function Janela(Of T)() As T
        ' My.MyProject is looked up by name in frm_inicial's assembly, and its Forms property is
        ' read with non-public static binding.
        Dim forms = GetType(frm_inicial).Assembly.GetType("My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        ' The property named after the form type gives that form's default instance, so T must be
        ' a form with a My.Forms entry.
        Return forms.GetType().GetProperty(GetType(T).Name).GetValue(forms)
    End Function

    Friend Shared Sub Chama(ByVal f As Object, ByVal metodo As String, ByVal e As EventArgs)
        ' The handler gets the form itself as sender, and its (sender, e) signature must match the
        ' array passed.
        f.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f, e})
    End Sub

    <Fact>
    Public Sub NovaVisitaComCrachaEmpresasVisitadoVeiculoEFotoEGravadaELida()
        Dim p = Abre()
        Dim v = Janela(Of cad_visitas)()
        v.btn_novo.PerformClick()
        v.txtbusca.Text = "Ana"
        ' Chr(13) stands for Enter in the search box, which fills the visit with the visitor Ana.
        Chama(v, "txtbusca_KeyPress", New KeyPressEventArgs(Chr(13)))
        ' Each search-window callback is set up before the button that opens that window. It picks
        ' row 0, the only badge, company or host in the database.
        Ao("PesquisaCracha", Sub(f) Chama(f, "DataGridView1_CellClick", New DataGridViewCellEventArgs(0, 0)))
        v.KryptonButton2.PerformClick()
        Ao("PesquisaEmpresasVisitantes", Sub(f) Chama(f, "DataGridView1_CellDoubleClick", New DataGridViewCellEventArgs(0, 0)))
        v.KryptonButton3.PerformClick()
        Ao("PesquisaVisitado", Sub(f) Chama(f, "DataGridView1_CellDoubleClick", New DataGridViewCellEventArgs(0, 0)))
        v.KryptonButton5.PerformClick()
        Assert.True(v.Enabled And p.Enabled)
        ' Index 3 of the vehicle type list is stored as "Carro".
        v.txttipoveiculo.SelectedIndex = 3
        v.cmbMarca.SelectedIndex = 0
        v.cmbModelo.SelectedIndex = 0
        v.txtplaca.Text = "ABC-1234"
        v.txtAssunto.Text = "Entrega"
        Ao("frm_captura", Sub(f) CType(f, frm_captura).btnSalvar.PerformClick())
        v.btn_AtulizarFoto.PerformClick()
        v.btn_gravar.PerformClick()
        Dim r = Sql("select * from CAD_VISITAS").Rows(0)
        ' Companies and host are stored as "code - name", and the badge as its 16-digit code.
        Assert.Equal({"00000001", "00000001", "0001 - Condominio", "0003 - Servicos", "0000000000000007", "00000002 - Bia", "Carro", "Fiat", "Uno", "ABC-1234"},
                     {r("CODIGO_VIS"), r("CODIGO"), r("EMPRESA"), r("ASERVICO"), r("CRACHA"), r("VISITADO"), r("TIPOVEICULO"), r("MARCAVEICULO"), r("MODELOVEICULO"), r("PLACAVEICULO")})
        ' The badge used by the visit is marked as taken.
        Assert.Equal("S", Sql("select USADO from CAD_CRACHAS").Rows(0)(0))
        ' The visitor row keeps the badge and host until the badge is released.
        Assert.Equal({"0000000000000007", "00000002 - Bia"}, Sql("select CRACHA, VISITADO from CAD_VISITANTES").Rows(0).ItemArray)
        Assert.Equal("Entrada", Sql("select ENTRADASAIDA from EQUIPAMENTO").Rows(0)(0))
        Assert.Equal(1, Sql("select * from LOG where TELA = 'Cad. Visitas'").Rows.Count)
        ' The captured frame is stored both as the visit's photo and as the visitor's.
        For Each foto As Drawing.Bitmap In {funcoes.MostrarFotoVisitas("00000001"), funcoes.MostrarFotoFuncVis("00000001")}
            Assert.Equal(640, foto.Width)
            ' Upright: the frame's dark corner is at the top.
            Assert.True(foto.GetPixel(0, 0).R < foto.GetPixel(0, foto.Height - 1).R)
        Next
        Assert.Equal(1, v.DataGridView1.RowCount)
        Chama(v, "DataGridView1_Click", EventArgs.Empty)
        Assert.Equal({"Ana", "0000000000000007", "Fiat"}, {v.txtnome.Text, v.txtcracha.Text, v.txtMarca.Text})
        ' Found again through the search box, the visit reads the same.
        v.txtpesquisa.Text = "Ana"
        Chama(v, "DataGridView1_Click", EventArgs.Empty)
        Assert.Equal({"Ana", "Fiat", "Entrega"}, {v.txtnome.Text, v.txtMarca.Text, v.txtAssunto.Text})
        ' After the reload only three grid columns are visible.
        Assert.Equal(3, v.DataGridView1.Columns.Cast(Of DataGridViewColumn).Count(Function(c) c.Visible))
        p.Close()
    End Sub

End Class
