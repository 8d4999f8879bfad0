Imports WelbeRa

' Cadastro > Senhas (users) and its rights screen.
Public Class CadSenhasTests

    ''' <summary>
    ''' Fills a new user with password and confirmation both 1 and saves; whether a row is written
    ''' depends on the CPF, as the first test shows.
    ''' </summary>
    Private Shared Sub Novo(ByVal f As Cad_Senhas, ByVal nome As String, ByVal cpf As String, ByVal login As String)
        f.btnNovo.PerformClick()
        f.txtNome.Text = nome
        f.txtCpf.Text = cpf
        f.txtLogin.Text = login
        f.txtSenha.Text = "1"
        f.txtConfirmaSenha.Text = "1"
        f.btnSalvar.PerformClick()
    End Sub

    Private Shared Sub Escolhe(ByVal f As Cad_Senhas, ByVal linha As Integer)
        f.dgvSenhasCadastradas.CurrentCell = f.dgvSenhasCadastradas.Rows(linha).Cells(0)
        ' CurrentCell is set before the cell-click handler runs, so the grid's current row and the
        ' handler's row index agree.
        Cadastros.Chama(f, "DataGridView1_CellClick", New DataGridViewCellEventArgs(0, linha))
    End Sub

    <Fact>
    Public Sub IncluiSoComCpfValidoAlteraEExcluiUsuario()
        ' The users screen is opened from the menu of the main window InicioTests.Demonstracao
        ' returns, and InicioTests.Encerra ends it.
        InicioTests.Demonstracao().SenhasToolStripMenuItem.PerformClick()
        Dim f = WelbeRa.My.MyProject.Forms.Cad_Senhas
        Novo(f, "Ana", "12345678900", "ana")
        ' CPF 12345678900 is refused and nothing is written; Salvar again with a valid CPF saves
        ' Ana from the same fields.
        Assert.Equal(0, Sql("select * from CAD_SENHAS").Rows.Count)
        f.txtCpf.Text = "52998224725"
        f.btnSalvar.PerformClick()
        Novo(f, "Bia", "11144477735", "bia")
        Dim r = Sql("select CODIGO, LOGIN, CONFIGURACOES from CAD_SENHAS order by CODIGO")
        ' Codes 1 and 2 are given in order, logins are stored uppercase, and new users get
        ' CONFIGURACOES S.
        Assert.Equal({"1", "ANA", "S", "2", "BIA", "S"}, {r.Rows(0)(0), r.Rows(0)(1), r.Rows(0)(2), r.Rows(1)(0), r.Rows(1)(1), r.Rows(1)(2)})
        Escolhe(f, 0)
        f.btnAlterar.PerformClick()
        f.txtNome.Text = "Ana Maria"
        f.btnSalvar.PerformClick()
        Assert.Equal("Ana Maria", Sql("select NOME from CAD_SENHAS where CODIGO = '1'").Rows(0)(0))
        ' Sorted by a click on the code's header, newest first: the row clicked is the one deleted.
        f.dgvSenhasCadastradas.Sort(f.dgvSenhasCadastradas.Columns(0), ComponentModel.ListSortDirection.Descending)
        ' After the descending sort row 0 is Bia, code 2, so only code 1 remains.
        Escolhe(f, 0)
        f.btnExcluir.PerformClick()
        Assert.Equal({"1"}, Sql("select CODIGO from CAD_SENHAS").Rows.Cast(Of DataRow).Select(Function(x) x(0)).ToArray())
        Assert.Equal(4, Sql("select * from LOG where TELA = 'Cad. Senhas'").Rows.Count)
        InicioTests.Encerra()
    End Sub

    ' Unticking a right saves it as N; "Todas as Opções" then ticks every right, and saving grants them all.
    <Fact>
    Public Sub DireitosSalvosETodasAsOpcoesConcedeTudo()
        Dim ini = InicioTests.Demonstracao()
        ' Ana starts with UTIL_LOG S and CONFIGURACOES N, which the rights screen shows as ticked
        ' and unticked.
        Sql("insert into CAD_SENHAS (CODIGO, NOME, LOGIN, SENHA, UTIL_LOG, CONFIGURACOES) values ('1', 'Ana', 'ANA', '1', 'S', 'N')")
        ini.SenhasToolStripMenuItem.PerformClick()
        Dim f = WelbeRa.My.MyProject.Forms.Cad_Senhas
        Escolhe(f, 0)
        f.btnAlterar.PerformClick()
        f.btn_Acessos.PerformClick()
        ' Fetched from My.Forms after each Acessos click, so a always refers to the rights form
        ' just opened.
        Dim a = WelbeRa.My.MyProject.Forms.frmLiberarAcessos
        Assert.True(a.checkLog.Checked)
        Assert.False(a.checkConfiguracoes.Checked)
        a.checkLog.Checked = False
        a.btnSalvar.PerformClick()
        ' The unticked log right is saved as N, and CONFIGURACOES stays N.
        Assert.Equal({"N", "N"}, Sql("select UTIL_LOG, CONFIGURACOES from CAD_SENHAS").Rows(0).ItemArray)
        f.btn_Acessos.PerformClick()
        a = WelbeRa.My.MyProject.Forms.frmLiberarAcessos
        a.checkTodasOpcoes.Checked = True
        a.btnSalvar.PerformClick()
        Dim r = Sql("select * from CAD_SENHAS").Rows(0)
        ' Six of the rights columns, TODASOPCOES among them, are checked for S.
        For Each c In {"UTIL_LOG", "CONFIGURACOES", "EXFUNCVIS", "CAD_ROTA", "REL_CRACHAS", "TODASOPCOES"}
            Assert.Equal("S", r(c))
        Next
        ' Every right but the two biometric deletions: "Todas as Opções" stays unticked, and saving keeps both denied.
        Sql("update CAD_SENHAS set EXBIOEQUIP = 'N', EXBIOBD = 'N', TODASOPCOES = 'N'")
        f.btn_Acessos.PerformClick()
        a = WelbeRa.My.MyProject.Forms.frmLiberarAcessos
        Assert.False(a.checkTodasOpcoes.Checked)
        a.btnSalvar.PerformClick()
        ' With Todas as Opções unticked, saving writes each right as it is shown, so both
        ' deletions stay N.
        Assert.Equal({"N", "N"}, Sql("select EXBIOEQUIP, EXBIOBD from CAD_SENHAS").Rows(0).ItemArray)
        InicioTests.Encerra()
    End Sub

End Class
