Imports WelbeRa

' Exportar > Bilhetes.
Public Class ExportarTests

    ' A period across two months: the passages inside it are appended to the file, the one after it is not.
    <Fact>
    Public Sub ExportaOsBilhetesDoPeriodoParaOArquivo()
        Dim ini = InicioTests.Demonstracao()
        ' Each string is badge|day|time|terminal; the day is stored as text in DIA and as a parsed
        ' date in FORMATODATA.
        For Each c In {"1234|30/11/2026|08:00|2", "5678|02/12/2026|17:30|10", "9999|10/12/2026|09:00|2"}
            Dim v = c.Split("|"c)
            Sql("insert into COLETA (CODIGOCRACHA, DIA, FORMATODATA, HORA, EQUIPAMENTOUSADO) values (@p0, @p1, @p2, @p3, @p4)", v(0), v(1), Date.ParseExact(v(1), "dd/MM/yyyy", Nothing), v(2), v(3))
        Next
        Dim arq = IO.Path.Combine(Banco.Pasta, "bilhetes.txt")
        ini.BilhetesToolStripMenuItem.PerformClick()
        Dim f = WelbeRa.My.MyProject.Forms.Exportar
        Try
            f.txtcaminho.Text = arq
            f.txtbuscadatainicial.Value = New Date(2026, 11, 28)
            f.txtbuscadatafinal.Value = New Date(2026, 12, 5)
            f.Button1.PerformClick()
            ' Each line is the terminal padded to three digits, the day, the time and the badge
            ' padded to sixteen digits: 2 becomes 002 and 1234 becomes 0000000000001234; the
            ' 10/12/2026 passage is after 05/12 and left out.
            Assert.Equal({"002 30/11/2026 08:00 0000000000001234", "010 02/12/2026 17:30 0000000000005678"}, IO.File.ReadAllLines(arq))
            ' The file path used is kept in PARAMETROS.CAMINHODOTXT.
            Assert.Equal(arq, Sql("select CAMINHODOTXT from PARAMETROS").Rows(0)(0))
        Finally
            ' In Finally, Encerra runs even when an assertion fails, so the main window is closed
            ' for the next test.
            InicioTests.Encerra()
        End Try
    End Sub

End Class
