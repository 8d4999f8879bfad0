''' <summary>
''' Drives the visitor registration screen as reached from the visit screen, using CadVisitasTests'
''' Abre, Janela and Chama for the database, default form instances and private handlers. One test
''' creates a visitor from a search and checks how documents, phones, the code counter and the photo
''' are stored. The other edits and then deletes the visitor Ana that Abre inserts.
''' </summary>
Public Class CadVisitantesTests

    <Fact>
    Public Sub VisitanteNovoDaTelaDeVisitasGravaDocumentosTelefonesEFoto()
        Dim p = CadVisitasTests.Abre()
        Dim v = CadVisitasTests.Janela(Of cad_visitas)()
        v.btn_novo.PerformClick()
        v.txtbusca.Text = "Caio"
        ' The search text is carried into the registration screen as the new visitor's name.
        v.KryptonButton1.PerformClick()
        Dim c = CadVisitasTests.Janela(Of Cad_Visitantes)()
        Assert.Equal("Caio", c.txtnome.Text)
        c.txtrg.Text = "55"
        c.txtCpf.Text = "12345678909"
        c.txtTelefone.Text = "1133334444"
        ' The capture is started and a frame taken before saving, so a 640-pixel-wide photo is
        ' stored for the visitor.
        c.btnIniciar.PerformClick()
        c.btn_capturar.PerformClick()
        c.btn_salvar.PerformClick()
        Dim r = Sql("select * from CAD_VISITANTES where NOME = 'Caio'").Rows(0)
        ' Abre sets the counter in PARAMETROS to 2. The new code is that counter plus one, padded
        ' to eight digits: 00000003.
        Assert.Equal({"00000003", "55", "0001"}, {r("CODIGO"), r("RG"), r("CODEMPRESA")})
        ' Digits are stored formatted: 12345678909 becomes 123.456.789-09 and 1133334444 becomes
        ' (11) 3333-4444.
        Assert.Equal({"123.456.789-09", "(11) 3333-4444"}, {r("CPF"), r("TELEFONE")})
        ' The counter is left at the code just used.
        Assert.Equal("3", Sql("select FUNCIONARIO from PARAMETROS").Rows(0)(0))
        Dim foto As Drawing.Bitmap = funcoes.MostrarFotoFuncVis("00000003")
        Assert.Equal(640, foto.Width)
        ' Upright: the frame's dark corner is at the top.
        Assert.True(foto.GetPixel(0, 0).R < foto.GetPixel(0, foto.Height - 1).R)
        Clica(c.btn_close)
        Assert.True(v.Visible)
        ' The other opener; the screen closes by a click again.
        v.KryptonButton9.PerformClick()
        Clica(CadVisitasTests.Janela(Of Cad_Visitantes)().btn_close)
        Assert.True(v.Visible)
        p.Close()
    End Sub

    <Fact>
    Public Sub AlterarGravaOsNovosDadosEExcluirApagaOVisitante()
        Dim p = CadVisitasTests.Abre()
        Dim c = CadVisitasTests.Janela(Of Cad_Visitantes)()
        c.Show()
        ' Row 0 is Ana, the only visitor Abre inserts, with code 00000001.
        CadVisitasTests.Chama(c, "KryptonDataGridView1_CellClick", New DataGridViewCellEventArgs(0, 0))
        c.btn_alterar.PerformClick()
        c.txtnome.Text = "Ana Maria"
        c.btn_salvar.PerformClick()
        Assert.Equal("Ana Maria", Sql("select NOME from CAD_VISITANTES where CODIGO = '00000001'").Rows(0)(0))
        Responder(DialogResult.Yes)
        c.btn_excluir.PerformClick()
        Assert.Equal(0, Sql("select * from CAD_VISITANTES").Rows.Count)
        c.Close()
        p.Close()
    End Sub

End Class
