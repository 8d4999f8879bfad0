Imports WelbeRa
Imports FirebirdSql.Data.FirebirdClient

' Cartões and Util menu items of the main window.
Public Class UtilitariosTests

    ' Atualizar Baixas frees the used badges nobody holds; Dar Baixa Visitantes frees those visitors hold.
    <Fact>
    Public Sub BaixasLiberamOsCrachas()
        ' Starts the program in trial mode on a fresh database and returns the main window.
        Dim ini = InicioTests.Demonstracao()
        For Each c In {"1111", "2222", "3333"}
            ' @p0 fills both CODIGO and CODIGOCRACHA, so each badge's code equals its number.
            Sql("insert into CAD_CRACHAS (CODIGO, CODIGOCRACHA, USADO) values (@p0, @p0, 'S')", c)
        Next
        Sql("insert into CAD_FUNCIONARIOS (CODIGO, NOME, CRACHA) values ('00000001', 'Bia', '1111')")
        Sql("insert into CAD_VISITANTES (CODIGO, NOME, CRACHA, VISITADO) values ('00000001', 'Vera', '2222', 'Bia')")
        ' Reads the badges still marked USADO 'S', sorted, for comparing arrays.
        Dim usados = Function() Sql("select CODIGOCRACHA from CAD_CRACHAS where USADO = 'S' order by 1").Rows.Cast(Of DataRow).Select(Function(r) r(0)).ToArray()
        Try
            ini.AtualizarBaixaToolStripMenuItem.PerformClick()
            ' Only 3333 is freed; 1111 is held by Bia and 2222 by Vera.
            Assert.Equal({"1111", "2222"}, usados())
            ini.DarBaixaVisitantesToolStripMenuItem.PerformClick()
            ' Vera's 2222 is freed too, and below, her CRACHA and VISITADO are blanked.
            Assert.Equal({"1111"}, usados())
            Assert.Equal({"", ""}, Sql("select CRACHA, VISITADO from CAD_VISITANTES").Rows(0).ItemArray)
        Finally
            InicioTests.Encerra()
        End Try
    End Sub

    ' Portaria toggles its setting; Limpar tabela controle empties CONTROLE only after the right password.
    <Fact>
    Public Sub PortariaAlternaELimparControlePedeSenha()
        Dim ini = InicioTests.Demonstracao()
        Sql("insert into CONTROLE (CODFUNCIONARIO) values ('00000001')")
        Try
            ini.PortariaToolStripMenuItem.PerformClick()
            ' The first click stores "0" and the second stores "1", so each click flips the stored
            ' value.
            Assert.Equal("0", Sql("select VALIDACAO_PORTARIA from PARAMETROS").Rows(0)(0))
            ini.PortariaToolStripMenuItem.PerformClick()
            Assert.Equal("1", Sql("select VALIDACAO_PORTARIA from PARAMETROS").Rows(0)(0))
            Dim linhas As New List(Of Integer)
            ' Dialogo hands each password dialog that opens to the callback, which records the
            ' CONTROLE row count after each attempt.
            InicioTests.Dialogo(Sub() ini.LimparTabelaControleToolStripMenuItem.PerformClick(),
                                Sub(f)
                                    If Not TypeOf f Is frmSenhaExeCmd Then Return
                                    Dim s = CType(f, frmSenhaExeCmd)
                                    ' The first attempt uses a wrong password and the next one
                                    ' uses the accepted one.
                                    s.txtSenha.Text = If(linhas.Count = 0, "errada", "dorsanex")
                                    s.btnExecutarComando.PerformClick()
                                    linhas.Add(Sql("select * from CONTROLE").Rows.Count)
                                End Sub)
            ' A count of 1 after the wrong password and 0 after the right one shows that CONTROLE
            ' is emptied only on success.
            Assert.Equal({1, 0}, linhas)
        Finally
            InicioTests.Encerra()
        End Try
    End Sub

    ' Top Acesso's card numbers (16 digits too) become free badges once; a second import adds nothing.
    <Fact>
    Public Sub ImportaCartoesTopAcesso()
        Dim ini = InicioTests.Demonstracao()
        ' Builds a separate Firebird database with a CARTOES table in the test folder for the
        ' import to read.
        Dim cs = "DataSource=localhost;Database=" & IO.Path.Combine(Banco.Pasta, "TopAcesso.fdb") & ";User=SYSDBA;Password=masterkey"
        FbConnection.CreateDatabase(cs, True)
        Using cn As New FbConnection(cs)
            cn.Open()
            ' One card number already has 16 digits and one is short, to check the padding.
            For Each c In {"create table CARTOES (NUM_CARTAO varchar(20))", "insert into CARTOES values ('1234567890123456')", "insert into CARTOES values ('42')"}
                Call New FbCommand(c, cn).ExecuteNonQuery()
            Next
        End Using
        Dim mdb = "C/Torrazo/WelbeRa/TopAcesso.mdb"
        IO.Directory.CreateDirectory("C/Torrazo/WelbeRa")
        ' An empty file is created at this relative path, where the import looks for it.
        IO.File.WriteAllText(mdb, "")
        Try
            ini.ImportarCartoesTopAcessoToolStripMenuItem.PerformClick()
            ' The second import must add no duplicates.
            ini.ImportarCartoesTopAcessoToolStripMenuItem.PerformClick()
            Dim r = Sql("select CODIGO, CODIGOCRACHA, USADO, CODEMPRESA from CAD_CRACHAS order by CODIGO").Rows.Cast(Of DataRow).Select(Function(x) String.Join("|", x.ItemArray)).ToArray()
            ' 42 is left-padded to 16 digits. Both cards get sequential codes, are free and belong
            ' to company 0001.
            Assert.Equal({"0001|1234567890123456|N|0001", "0002|0000000000000042|N|0001"}, r)
        Finally
            IO.File.Delete(mdb)
            InicioTests.Encerra()
            ' Releases pooled connections to both databases after the main window is closed.
            FbConnection.ClearAllPools()
        End Try
    End Sub

End Class
