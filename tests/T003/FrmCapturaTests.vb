''' <summary>
''' Checks that saving a capture puts a 640-pixel frame on the visit screen and sets V_FotoVisitante
''' to "s", while closing a newly read capture form without saving leaves it "".
''' </summary>
Public Class FrmCapturaTests

    <Fact>
    Public Sub CapturarPoeOQuadroNaVisitaEFecharSemCapturarNaoMarcaFoto()
        Dim p = CadVisitasTests.Abre()
        Dim v = CadVisitasTests.Janela(Of cad_visitas)()
        Dim c = CadVisitasTests.Janela(Of frm_captura)()
        c.Show()
        c.btnSalvar.PerformClick()
        Assert.Equal(640, v.PictureVisita.Image.Width)
        Assert.Equal("s", Module1.V_FotoVisitante)
        ' Either a disposed or a hidden capture form is accepted after saving.
        Assert.True(c.IsDisposed OrElse Not c.Visible)
        ' The default instance is read again, since the first may have been disposed on save.
        c = CadVisitasTests.Janela(Of frm_captura)()
        c.Show()
        c.btn_close.PerformClick()
        Assert.Equal("", Module1.V_FotoVisitante)
        p.Close()
    End Sub

End Class
