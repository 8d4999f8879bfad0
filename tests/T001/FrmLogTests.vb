Imports WelbeRa

' Util > Log.
Public Class FrmLogTests

    <Fact>
    Public Sub ListaOLogEMostraOsDetalhesDaLinha()
        ' Starts the program on a fresh database in trial mode and returns the main window.
        Dim ini = InicioTests.Demonstracao()
        ' Startup may write its own log entries, so they are cleared and only the two seeded rows
        ' count.
        Sql("delete from LOG")
        Sql("insert into LOG (USUARIO, DATA, HORA, TELA, DESCRICAO) values ('Usuario: ana', '14/12/2026', '10:00', 'Cad. Senhas', 'Senha nova')")
        Sql("insert into LOG (USUARIO, DATA, HORA, TELA, DESCRICAO) values ('Usuario: bia', '15/12/2026', '11:00', 'Cad. Configurações', 'Alterou')")
        ini.LogToolStripMenuItem.PerformClick()
        Dim f = WelbeRa.My.MyProject.Forms.frm_log
        Try
            Assert.Equal(2, f.dgvLog.RowCount)
            ' Row 1 holds ana's entry with the earlier date, so the grid lists bia's later entry
            ' first.
            f.dgvLog.CurrentCell = f.dgvLog.Rows(1).Cells(0)
            Cadastros.Chama(f, "DataGridView1_CellClick", New DataGridViewCellEventArgs(0, 1))
            Assert.Equal({"Usuario: ana", "Cad. Senhas", "14/12/2026", "10:00", "Senha nova"}, {f.txtUsuario.Text, f.txtTela.Text, f.txtData.Text, f.txtHora.Text, f.txtDescricao.Text})
        Finally
            ' Encerra sits in Finally so the main window and default forms are torn down even when
            ' an assertion fails.
            InicioTests.Encerra()
        End Try
    End Sub

End Class
