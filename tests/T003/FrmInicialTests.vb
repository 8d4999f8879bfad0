Public Class FrmInicialTests

    <Fact>
    Public Sub SemWelbeRaIniPedeOBancoEAbreAsVisitas()
        Banco.Novo()
        Dim ini = IO.Path.Combine(Application.StartupPath, "WelbeRa.ini")
        IO.File.Delete(ini)
        CadVisitasTests.Ao("configBd", Sub(f)
                                           Dim c = CType(f, configBd)
                                           c.cmbTipoBanco.SelectedIndex = 1
                                           c.txtCaminho.Text = Banco.Pasta
                                           c.txtCaminhoFoto.Text = Banco.Pasta
                                           c.btnSalvar.PerformClick()
                                       End Sub)
        Dim p = CadVisitasTests.Janela(Of frm_inicial)()
        p.Show()
        Assert.Equal("[Caminho da Base de Dados ] - " & Banco.Pasta, IO.File.ReadAllLines(ini)(0))
        Assert.True(CadVisitasTests.Janela(Of cad_visitas)().Visible)
        Assert.True(p.Enabled)
        Assert.Equal({"0001", "S"}, {Module1.Empresa, Module1.V_ExFuncVis})
        p.Close()
    End Sub

End Class
