
' 001's start the way the program runs it: splash -> "Entrar no Sistema" -> frm_inicial's Load (licence, login).
Public Class InicioTests

    ' Runs acao; each modal dialog that opens meanwhile is handed to responde (outside the timer's tick).
    Friend Shared Sub Dialogo(ByVal acao As Action, ByVal responde As Action(Of Form))
        Dim feitos As New HashSet(Of Form)
        Dim uma As Action(Of Form) = Sub(f)
                                         responde(f)
                                         feitos.Remove(f)
                                     End Sub
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.Visible AndAlso f.Modal AndAlso feitos.Add(f) Then f.BeginInvoke(uma, f)
                               Next
                           End Sub
        t.Start()
        Try
            acao()
        Finally
            t.Stop()
        End Try
    End Sub

    ' Splash, then "Entrar no Sistema", which shows the main window (its Load runs the licence and login).
    Friend Shared Function Inicia(ByVal responde As Action(Of Form)) As frm_inicial
        Dialogo(Sub()
                    Dim a = WelbeRa.My.MyProject.Forms.frm_Abertura
                    a.Show()
                    a.Button1.PerformClick()
                End Sub, responde)
        Return WelbeRa.My.MyProject.Forms.frm_inicial
    End Function

    ' Closes the main window without its End (the handlers would end the test run) and drops the default instances.
    Friend Shared Sub Encerra()
        Dim ini = WelbeRa.My.MyProject.Forms.frm_inicial
        For Each ev In {"FormClosing", "FormClosed", "Disposed"}
            Dim info = GetType(Form).GetEvent(ev)
            info.RemoveEventHandler(ini, [Delegate].CreateDelegate(info.EventHandlerType, ini, "frm_inicial_" & ev))
        Next
        For Each f In Application.OpenForms.Cast(Of Form).ToArray()
            f.Dispose()
        Next
        WelbeRa.My.MyProject.Forms.frm_inicial = Nothing
        Cadastros.Fecha()
    End Sub

    ' A fresh database started in trial, the way a person does it: the main window open, message boxes answered Yes.
    Friend Shared Function Demonstracao() As frm_inicial
        Banco.Novo()
        Dim ini = Inicia(Sub(f)
                             If TypeOf f Is Cad_licencas Then CType(f, Cad_licencas).Button1.PerformClick()
                             If TypeOf f Is msgdemonstracao Then Clica(f, "msgdemonstracao_Click")
                         End Sub)
        Banco.Responder(DialogResult.Yes)
        Return ini
    End Function

    Private Shared Sub Clica(ByVal f As Form, ByVal metodo As String)
        f.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f, EventArgs.Empty})
    End Sub

    ' Without WelbeRa.ini the database dialog comes first; on the fresh database the licence screen, then the trial.
    <Fact>
    Public Sub NaBaseNovaAbreALicencaEDemonstracaoLevaAJanelaPrincipal()
        Banco.Novo()
        IO.File.Delete(IO.Path.Combine(Application.StartupPath, "WelbeRa.ini"))
        Dim telas As New List(Of String)
        Dim ini = Inicia(Sub(f)
                             telas.Add(f.Name)
                             If TypeOf f Is configBd Then
                                 Dim c = CType(f, configBd)
                                 c.cmbTipoBanco.SelectedIndex = 1
                                 c.txtCaminho.Text = Banco.Pasta
                                 c.btnSalvar.PerformClick()
                             End If
                             If TypeOf f Is Cad_licencas Then CType(f, Cad_licencas).Button1.PerformClick()
                             If TypeOf f Is msgdemonstracao Then Clica(f, "msgdemonstracao_Click")
                         End Sub)
        Try
            Assert.Equal({"configBd", "Cad_licencas", "msgdemonstracao", "msgdemonstracao"}, telas)
            Assert.True(ini.Visible)
            Assert.Equal("0001 - WelbeRa Demonstração ", ini.txtempresa.Text)
            Dim p = Sql("select DEMONSTRACAO, DATAINICIALDEMONSTRACAO, VERSAO from PARAMETROS").Rows(0)
            Assert.Equal({"1", Today.AddDays(29).ToString("dd/MM/yyyy"), "1.0.0.0"}, {p(0), p(1), p(2)})
        Finally
            Encerra()
        End Try
    End Sub

    ' An older base: the start adds PARAMETROS.ROTA and CAD_EMPRESAS.RAMAL, and gives NaoUsaCatraca only to the settings rows that lack it.
    <Fact>
    Public Sub InicioCompletaABaseAntigaSemMudarOQueEstaGravado()
        Banco.Novo()
        Sql("alter table PARAMETROS drop ROTA")
        Sql("alter table CAD_EMPRESAS drop RAMAL")
        Sql("update CAD_CONFIG_CATRACA set NAOUSACATRACA = 'S'")
        Sql("insert into CAD_CONFIG_CATRACA (EQUIPAMENTO) values ('2')")
        Dim ini = Inicia(Sub(f)
                             If TypeOf f Is Cad_licencas Then CType(f, Cad_licencas).Button1.PerformClick()
                             If TypeOf f Is msgdemonstracao Then Clica(f, "msgdemonstracao_Click")
                         End Sub)
        Try
            Assert.Equal({"1|S", "2|N"}, Sql("select EQUIPAMENTO, NAOUSACATRACA from CAD_CONFIG_CATRACA order by EQUIPAMENTO").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
            Assert.Equal("0", Sql("select ROTA from PARAMETROS").Rows(0)(0))
            Assert.Equal(1, Sql("select * from RDB$RELATION_FIELDS where RDB$RELATION_NAME = 'CAD_EMPRESAS' and RDB$FIELD_NAME = 'RAMAL'").Rows.Count)
        Finally
            Encerra()
        End Try
    End Sub

    ' Trial over: the program says so, blocks the base and opens the licence screen without "Demonstração".
    <Fact>
    Public Sub DemonstracaoVencidaBloqueiaEPedeLicenca()
        Banco.Novo()
        Sql("update PARAMETROS set DEMONSTRACAO = '1', DATAINICIALDEMONSTRACAO = @p0", Today.AddDays(-1).ToString("dd/MM/yyyy"))
        Dim demonstracao As Boolean = True
        Dim ini = Inicia(Sub(f)
                             If f.GetType().Name = "MessageBoxForm" Then f.DialogResult = DialogResult.Yes : f.Close()
                             If TypeOf f Is Cad_licencas Then demonstracao = CType(f, Cad_licencas).Button1.Visible : f.Close()
                             If TypeOf f Is msgdemonstracao Then Clica(f, "msgdemonstracao_Click")
                         End Sub)
        Try
            Assert.False(demonstracao)
            Assert.Equal(Today.ToString("dd/MM/yyyy"), Sql("select BLOQUEIO from PARAMETROS").Rows(0)(0))
        Finally
            Encerra()
        End Try
    End Sub

    ' A file that is not a licence is refused: no company, still not licensed.
    <Fact>
    Public Sub ArquivoQueNaoELicencaERecusado()
        Cadastros.Prepara()
        Dim arq = IO.Path.Combine(Banco.Pasta, "x.lic")
        IO.File.WriteAllText(arq, "Iabc" & vbCrLf)
        Dim f = WelbeRa.My.MyProject.Forms.Cad_licencas
        f.Show()
        f.txtcaminho.Text = arq
        f.Leempresa()
        f.btn_incluirLIC.PerformClick()
        Assert.Equal(0, f.ListBox1.Items.Count)
        Assert.Equal(0, Sql("select * from CAD_EMPRESAS").Rows.Count)
        Assert.Equal("0", Sql("select DEMONSTRACAO from PARAMETROS").Rows(0)(0))
        Cadastros.Fecha(f)
    End Sub

    ' Licensed with users: a wrong password is refused, the right one opens the window with the user's menus only;
    ' the company selector then sets the working company.
    <Fact>
    Public Sub LicenciadoPedeLoginEEscondeOQueOUsuarioNaoPode()
        Banco.Novo()
        Sql("update PARAMETROS set DEMONSTRACAO = '2'")
        Sql("insert into CAD_EMPRESAS (CODEMPRESA, RAZAO) values ('0001', 'Acme')")
        Sql("insert into CAD_EMPRESAS (CODEMPRESA, RAZAO) values ('0002', 'Beta')")
        Sql("insert into CAD_SENHAS (CODIGO, NOME, LOGIN, SENHA, CONFIGURACOES, UTIL_LOG, CAD_SENHAS) values ('1', 'Ana', 'ANA', '123', 'N', 'S', 'N')")
        Dim tentativas As New List(Of String)
        Dim ini = Inicia(Sub(f)
                             If f.GetType().Name = "MessageBoxForm" Then f.Close()
                             If Not TypeOf f Is frm_login Then Return
                             Dim l = CType(f, frm_login)
                             l.txtlogin.Text = "ana"
                             l.txtsenha.Text = If(tentativas.Count = 0, "errada", "123")
                             tentativas.Add(l.txtsenha.Text)
                             l.btnLogin.PerformClick()
                         End Sub)
        Try
            Assert.Equal({"errada", "123"}, tentativas)
            Assert.True(ini.Visible And ini.Enabled)
            Assert.Equal("Usuario: ana", ini.txtusuario.Text)
            Assert.False(ini.ConfiguracoesToolStripMenuItem.Available)
            Assert.False(ini.SenhasToolStripMenuItem.Available)
            Assert.True(ini.LogToolStripMenuItem.Available)
            Assert.Equal("0001", Module1.Empresa)
            ini.txtempresa.SelectedIndex = 1
            Assert.Equal("0002", Module1.Empresa)
        Finally
            Encerra()
        End Try
    End Sub

End Class
