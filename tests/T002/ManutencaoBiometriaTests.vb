''' <summary>
''' Drives the biometric maintenance form end to end against a newly built database and the
''' terminal's template file, checking grid cells, database rows and the file after each button.
''' Prepara fills the database and removes the files that earlier tests left behind. Abre shows the
''' form's My.Forms default instance, and Dispose sets that instance and the login's back to Nothing
''' so the next test gets new forms. Modelo builds 844-byte templates with a card number at the
''' front, and Terminal splits the file back into those card numbers, so tests compare cards rather
''' than bytes. O004OnLine deletes Esperar.txt and Terminou.txt as they appear, to check that the
''' port is handed back.
''' </summary>
Public Class ManutencaoBiometriaTests
    Implements IDisposable

    ' The terminal stand-in keeps terminal 1's templates in <cwd>/EasyInner/inner1.bio.
    Private Shared ReadOnly Bio As String = Path.Combine(Environment.CurrentDirectory, "EasyInner", "inner1.bio")
    ''' <summary>
    ''' Tests check that this file is gone after a receive, and O004OnLine deletes it as soon as it
    ''' appears.
    ''' </summary>
    Private Shared ReadOnly Esperar As String = Path.Combine(Application.StartupPath, "Esperar.txt")

    ' A fresh database with biometric terminal 0001, company 0001 (ANA, BRUNO, CARLA whose badge was taken back) and 0002 (DIEGO).
    Private Shared Sub Prepara()
        Banco.Novo()
        Sql("insert into CAD_EMPRESAS (CODEMPRESA, RAZAO) values ('0001', 'Um')")
        Sql("insert into CAD_EMPRESAS (CODEMPRESA, RAZAO) values ('0002', 'Dois')")
        ' The terminal's number and description come back together in the terminal combo, as "0001
        ' - Bio".
        Sql("insert into CAD_EQUIPAMENTO (CODIGO, NUMEROEQUIPAMENTO, DESCRICAO, ATIVO, BIOMETRICO) values ('1', '0001', 'Bio', 'S', 'S')")
        ' Each string splits on commas into @p0 to @p3: code, name, company and badge. Only the
        ' badges ending in 1234567890 and 5555555555 are given templates or DIGITAIS rows in the
        ' tests below.
        For Each f In {"00000001,ANA,0001,0000001234567890", "00000002,BRUNO,0001,0000009876543210", "00000003,CARLA,0001,00000000", "00000004,DIEGO,0002,0000005555555555"}
            Sql("insert into CAD_FUNCIONARIOS (CODIGO, NOME, CODEMPRESA, CRACHA) values (@p0, @p1, @p2, @p3)", f.Split(","c))
        Next
        ' The folder must exist before tests write the template file into it. File.Delete does not
        ' throw for a missing file in an existing folder, so the loop also works on the first run.
        Directory.CreateDirectory(Path.GetDirectoryName(Bio))
        For Each a In {Bio, Path.Combine(Application.StartupPath, "Log_Bio.txt"), Path.Combine(Application.StartupPath, "Func_Com_Bio_Catraca.txt")}
            File.Delete(a)
        Next
    End Sub

    Private Shared Function Abre() As frmManutencaoBiometria
        ' Dispose sets this default instance to Nothing, so each test reads a newly created form
        ' here.
        Dim f = NordeZo.My.MyProject.Forms.frmManutencaoBiometria
        f.Show()
        Espera(200)
        Return f
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Setting a My.Forms default instance to Nothing makes the next read create a new form, so
        ' no state carries over between tests.
        NordeZo.My.MyProject.Forms.frmManutencaoBiometria = Nothing
        NordeZo.My.MyProject.Forms.frm_login = Nothing
        ' Pooled connections are cleared so that the next test's Banco.Novo finds no open
        ' connection held by this test.
        FirebirdSql.Data.FirebirdClient.FbConnection.ClearAllPools()
    End Sub

    ' A template as the terminal keeps it: the card in its first 10 bytes.
    Private Shared Function Modelo(ByVal cartao As String, ByVal semente As Byte) As Byte()
        ' Byte i is (i * semente) Mod 256, so different seeds give templates that can be told
        ' apart. With seed 3, byte 100 is 300 Mod 256 = 44. The card's ASCII then overwrites bytes
        ' 0 to 9.
        Dim t = Enumerable.Range(0, 844).Select(Function(i) CByte((i * semente) Mod 256)).ToArray()
        Text.Encoding.ASCII.GetBytes(cartao).CopyTo(t, 0)
        Return t
    End Function

    Private Shared Function Terminal() As String()
        ' With no file, an empty array is used, so Terminal returns no cards.
        Dim b = If(File.Exists(Bio), File.ReadAllBytes(Bio), {})
        ' The file is read as whole 844-byte records, and integer division drops any partial tail.
        ' For example, 1688 bytes give two records, whose cards are read from offsets 0 and 844.
        Return Enumerable.Range(0, b.Length \ 844).Select(Function(i) Text.Encoding.ASCII.GetString(b, i * 844, 10)).ToArray()
    End Function

    Private Shared Sub Marca(ByVal f As frmManutencaoBiometria, ByVal ParamArray nomes() As String)
        For Each r As DataGridViewRow In f.dgvFuncionarios.Rows
            ' Every row is set to True or False, so a call also clears earlier ticks. The second
            ' Marca in the delete test relies on this to leave only ANA ticked.
            r.Cells(0).Value = nomes.Contains(r.Cells("nome").Value.ToString)
        Next
    End Sub

    Private Shared Function Coluna(ByVal f As frmManutencaoBiometria, ByVal nome As String) As String()
        ' Cells are compared as text, so the check column reads "True" or "False".
        Return f.dgvFuncionarios.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(nome).Value.ToString).ToArray()
    End Function

    <Fact>
    Public Sub AbreSemLoginComOArgumentoDo001OuSemUsuarios()
        Prepara()
        ' With a user, 001's argument skips the login: the start goes on to make DIGITAIS.
        Sql("insert into CAD_SENHAS (CODIGO, LOGIN, SENHA, MANUTENCAOBIO) values ('1', 'ANA', 's1', 'S')")
        ' Dropping DIGITAIS lets its reappearance in RDB$RELATIONS show that the started program
        ' got past the login into its startup work.
        Sql("drop table DIGITAIS")
        ' The program started below reads its settings from its own folder, so the test database's
        ' ini is copied there.
        File.Copy(Path.Combine(Banco.Pasta, "WelbeRa.ini"), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WelbeRa.ini"), True)
        ' Lines past the fifth (user and password left empty, then one more) are read past, not waited on.
        File.AppendAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WelbeRa.ini"), vbCrLf & vbCrLf & vbCrLf)
        ' The argument torrazo_liberado is passed so the login is skipped even though a user with
        ' the right exists.
        Dim p = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WelbeRa - Manutenção de Biometria.exe") & """ torrazo_liberado") With {.UseShellExecute = False})
        Dim fim = Now.AddSeconds(30)
        ' The system table is polled every 200 ms for up to 30 seconds. The assertion after the
        ' loop tells a timeout apart from success.
        While Now < fim AndAlso Sql("select * from RDB$RELATIONS where RDB$RELATION_NAME = 'DIGITAIS'").Rows.Count = 0
            Threading.Thread.Sleep(200)
        End While
        ' The process has to be gone before the database is changed and the form is opened inside
        ' the test process.
        p.Kill() : p.WaitForExit()
        Assert.Equal(1, Sql("select * from RDB$RELATIONS where RDB$RELATION_NAME = 'DIGITAIS'").Rows.Count)
        ' With no rows in CAD_SENHAS, the in-process form opens with no login shown, which the
        ' next assertions check.
        Sql("delete from CAD_SENHAS")
        Dim f = Abre()
        Assert.True(f.Visible)
        Assert.False(NordeZo.My.MyProject.Forms.frm_login.Visible)
        Assert.Equal("0001 - Bio", f.cmbEquipamentos.Text)
    End Sub

    <Fact>
    Public Sub LoginRecusaSenhaErradaEQuemNaoTemODireitoEAplicaOsDireitosDeExclusao()
        Prepara()
        ' EXBIOEQUIP 'S' and EXBIOBD 'N' are checked at the end as the enabled states of the two
        ' delete buttons. RUI lacks MANUTENCAOBIO.
        Sql("insert into CAD_SENHAS (CODIGO, LOGIN, SENHA, MANUTENCAOBIO, EXBIOEQUIP, EXBIOBD) values ('1', 'ANA', 's1', 'S', 'S', 'N')")
        Sql("insert into CAD_SENHAS (CODIGO, LOGIN, SENHA, MANUTENCAOBIO) values ('2', 'RUI', 's2', 'N')")
        Banco.Responder(DialogResult.OK)
        ' Three attempts in order: a wrong password, a valid login without the right, and a valid
        ' login with it. The expected visibility after each is False, False, True.
        Dim tentativas As New Queue(Of String())({New String() {"ana", "errada"}, New String() {"rui", "s2"}, New String() {"ana", "s1"}})
        Dim entrou As New List(Of Boolean)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim l = NordeZo.My.MyProject.Forms.frm_login
                               ' Ticks that fire before the login is visible do nothing and leave
                               ' the timer running.
                               If Not l.Visible Then Return
                               ' The timer is stopped before the click, so no tick can fire again
                               ' inside any message loop the click runs.
                               t.Stop()
                               Dim c = tentativas.Dequeue()
                               l.txtLogin.Text = c(0) : l.txtSenha.Text = c(1)
                               l.btnLogin.PerformClick()
                               entrou.Add(NordeZo.My.MyProject.Forms.frmManutencaoBiometria.Visible)
                               ' The timer restarts only while attempts remain, so Dequeue is
                               ' never called on an empty queue.
                               If tentativas.Count > 0 Then t.Start()
                           End Sub
        t.Start()
        Dim f = Abre()
        Assert.Equal({False, False, True}, entrou.ToArray())
        Assert.True(f.Enabled)
        Assert.True(f.btnExcluiBioEquip.Enabled)
        Assert.False(f.btnExcluiBioBD.Enabled)
    End Sub

    <Fact>
    Public Sub GradeMostraABiometriaPorEmpresaOuTodasSelecionaTodosEMantemAoOrdenar()
        Prepara()
        ' TEMPLATE holds bytes as comma-separated text, the same form String.Join(",",
        ' Modelo(...)) produces in later tests.
        Sql("insert into DIGITAIS (CRACHA, TEMPLATE) values ('1234567890', '1,2')")
        Sql("insert into DIGITAIS (CRACHA, TEMPLATE) values ('5555555555', '1,2')")
        Dim f = Abre()
        ' Only company 0001 is listed at first. ANA's badge ends in 1234567890, which matches a
        ' DIGITAIS row, so she shows "Sim (1)". BRUNO and CARLA have no row.
        Assert.Equal({"Sim (1)", "Não", "Não"}, Coluna(f, "Biometria"))
        f.chkTodas.Checked = True
        Assert.Equal({"ANA", "BRUNO", "CARLA", "DIEGO"}, Coluna(f, "nome"))
        f.chkSelecionarTodos.Checked = True
        Assert.Equal({"True", "True", "True", "True"}, Coluna(f, "Check"))
        ' After a descending sort the rows are DIEGO, CARLA, BRUNO, ANA. The private header
        ' handler is then called for column 4, and the Biometria column must follow its rows: Sim,
        ' Não, Não, Sim.
        f.dgvFuncionarios.Sort(f.dgvFuncionarios.Columns("nome"), System.ComponentModel.ListSortDirection.Descending)
        f.GetType().GetMethod("dgvFuncionarios_ColumnHeaderMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f.dgvFuncionarios, New DataGridViewCellMouseEventArgs(4, -1, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
        Assert.Equal({"Sim (1)", "Não", "Não", "Sim (1)"}, Coluna(f, "Biometria"))
        f.chkTodas.Checked = False
        ' Index 1 is the second company, 0002, whose only employee is DIEGO.
        f.cmbEmpresa.SelectedIndex = 1
        Assert.Equal({"DIEGO"}, Coluna(f, "nome"))
    End Sub

    ' 004 off-line: nobody takes Esperar.txt, so 002 takes it back after a while and leaves no Terminou.txt.
    <Fact>
    Public Sub RecebeDoTerminalIncluiOuAlteraEmDigitaisERegistraQuemNaoTem()
        Prepara()
        ' The terminal holds ANA's template with seed 3 and BRUNO's with seed 5.
        File.WriteAllBytes(Bio, Modelo("1234567890", 3).Concat(Modelo("9876543210", 5)).ToArray())
        ' BRUNO already has a row, so receiving has to replace it. ANA has none, so hers has to be
        ' inserted.
        Sql("insert into DIGITAIS (CRACHA, TEMPLATE) values ('9876543210', '1,2')")
        Dim f = Abre()
        ' CARLA is ticked but has no template on the terminal, so she ends in Log_Bio.txt rather
        ' than in DIGITAIS.
        Marca(f, "ANA", "BRUNO", "CARLA")
        Banco.Responder(DialogResult.OK)
        f.btnRecebeBio.PerformClick()
        Dim d = Sql("select CRACHA, TEMPLATE from DIGITAIS order by CRACHA")
        Assert.Equal({"1234567890", "9876543210"}, d.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString).ToArray())
        ' The whole 844-byte template is stored as comma-joined decimal bytes, which replaces
        ' BRUNO's placeholder '1,2'.
        Assert.Equal(String.Join(",", Modelo("9876543210", 5)), d.Rows(1)(1))
        Assert.Equal({"Sim (1)", "Sim (1)", "Não"}, Coluna(f, "Biometria"))
        Assert.Contains("0000000000000000 - Não tem biometria", File.ReadAllText(Path.Combine(Application.StartupPath, "Log_Bio.txt")))
        Assert.False(File.Exists(Esperar) Or File.Exists(Path.Combine(Application.StartupPath, "Terminou.txt")))
        Assert.True(f.btnRecebeBio.Enabled)
    End Sub

    ' 004 on-line: it takes Esperar.txt (closing its port), and takes Terminou.txt back when 002 is done; the function tells whether it has.
    Private Shared Function O004OnLine() As Func(Of Boolean)
        ' devolvida is captured by the returned function, so the caller reads the timer's result
        ' after the button has run.
        Dim terminou = Path.Combine(Application.StartupPath, "Terminou.txt"), devolvida = False
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               ' Esperar.txt is deleted on any tick where it exists.
                               If File.Exists(Esperar) Then File.Delete(Esperar)
                               ' In a single-line If, every statement after Then is conditional,
                               ' so the flag is set and the timer stopped only on the tick that
                               ' finds Terminou.txt.
                               If File.Exists(terminou) Then File.Delete(terminou) : devolvida = True : t.Stop()
                           End Sub
        t.Start()
        Return Function() devolvida
    End Function

    <Fact>
    Public Sub EnviaAoTerminalOsModelosDeDigitaisComO004OnLine()
        Prepara()
        ' @p0 is the seed-7 template as comma text. The assertions at the end expect the same
        ' bytes back in the terminal file.
        Sql("insert into DIGITAIS (CRACHA, TEMPLATE) values ('1234567890', @p0)", String.Join(",", Modelo("1234567890", 7)))
        Dim f = Abre()
        ' BRUNO has no DIGITAIS row, so only ANA's template reaches the terminal.
        Marca(f, "ANA", "BRUNO")
        Dim devolvida = O004OnLine()
        Banco.Responder(DialogResult.OK)
        f.btnEnviaBio.PerformClick()
        Espera(300)
        Assert.True(devolvida())
        Assert.Equal({"1234567890"}, Terminal())
        ' The file holds exactly one record, byte for byte the original template, so the text form
        ' turns back into the same bytes.
        Assert.Equal(Modelo("1234567890", 7), File.ReadAllBytes(Bio))
    End Sub

    <Fact>
    Public Sub ExcluiDoTerminalMesmoSemModeloDeUmEDoBanco()
        Prepara()
        ' The terminal holds ANA's template and DIEGO's.
        File.WriteAllBytes(Bio, Modelo("1234567890", 3).Concat(Modelo("5555555555", 5)).ToArray())
        Sql("insert into DIGITAIS (CRACHA, TEMPLATE) values ('1234567890', '1,2')")
        ' BRUNO's badge has a DIGITAIS row but no template on the terminal.
        Sql("insert into DIGITAIS (CRACHA, TEMPLATE) values ('9876543210', '1,2')")
        Dim f = Abre()
        ' BRUNO is ticked without a template on the terminal. Removing ANA's must still go ahead
        ' and leave DIEGO's alone.
        Marca(f, "BRUNO", "ANA")
        Banco.Responder(DialogResult.Yes)
        f.btnExcluiBioEquip.PerformClick()
        Assert.Equal({"5555555555"}, Terminal())
        Assert.True(f.btnExcluiBioEquip.Enabled)
        ' Marca clears BRUNO's tick, so the database delete removes only ANA's row and leaves
        ' BRUNO's.
        Marca(f, "ANA")
        f.btnExcluiBioBD.PerformClick()
        Assert.Equal("9876543210", Sql("select CRACHA from DIGITAIS").Rows.Cast(Of DataRow).Single()(0))
    End Sub

    <Fact>
    Public Sub ListaQuemTemModeloNoTerminalEExportaParaTxt()
        Prepara()
        File.WriteAllBytes(Bio, Modelo("1234567890", 3).Concat(Modelo("5555555555", 5)).ToArray())
        Dim f = Abre()
        ' All companies are listed, so DIEGO of company 0002 is included.
        f.chkTodas.Checked = True
        Banco.Responder(DialogResult.OK)
        Dim lista As String() = Nothing
        Ao("frmListaFuncBioCatraca", Sub(d)
                                         Dim l = CType(d, frmListaFuncBioCatraca)
                                         ' The items are copied before the export and close
                                         ' buttons are clicked.
                                         lista = l.lstFunc.Items.Cast(Of String).ToArray()
                                         l.btnExportarTxt.PerformClick()
                                         l.btnFechar.PerformClick()
                                     End Sub)
        f.btnFuncBioCatraca.PerformClick()
        Assert.True(f.Enabled)
        Assert.Equal({"00000001 - 0000001234567890 - ANA", "00000004 - 0000005555555555 - DIEGO"}, lista)
        ' Both exported lines start with 0001, even though DIEGO's company is 0002. The prefix is
        ' therefore not the employee's company. The rest of each line is the listed entry.
        Assert.Equal({"0001 - 00000001 - 0000001234567890 - ANA", "0001 - 00000004 - 0000005555555555 - DIEGO"}, File.ReadAllLines(Path.Combine(Application.StartupPath, "Func_Com_Bio_Catraca.txt")))
    End Sub

    ' A company with no employees: nothing reaches the terminal, and 004 still gets its port back.
    <Fact>
    Public Sub ListaDeEmpresaSemFuncionariosDevolveAPortaAo004()
        Prepara()
        ' Company 0003 has no employees, so the list sent to the terminal is empty.
        Sql("insert into CAD_EMPRESAS (CODEMPRESA, RAZAO) values (@p0, @p1)", "0003", "Tres")
        Dim f = Abre()
        ' Index 2 is the third company, the one just added.
        f.cmbEmpresa.SelectedIndex = 2
        Dim devolvida = O004OnLine()
        f.btnFuncBioCatraca.PerformClick()
        Espera(300)
        Assert.True(devolvida())
        Assert.True(f.btnFuncBioCatraca.Enabled)
    End Sub

    <Fact>
    Public Sub MinimizaArrastaEFecha()
        Prepara()
        Dim f = Abre()
        ' (Xvfb has no window manager to minimise to; the drag goes through the user32 stand-in)
        f.btnBarra.PerformClick()
        ' The form's private MouseDown handler is called with the header as sender. The header's
        ' protected OnMouseMove is then called by reflection with the button still down, to drag
        ' from (5, 5) to (9, 9).
        f.GetType().GetMethod("hdkFuncionarios_MouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f.hdrManutencao, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
        f.hdrManutencao.GetType().GetMethod("OnMouseMove", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.hdrManutencao, {New MouseEventArgs(MouseButtons.Left, 0, 9, 9, 0)})
        f.btnFechar.PerformClick()
        ' Closing the form disposes it, which the test checks instead of its visibility.
        Assert.True(f.IsDisposed)
    End Sub

End Class
