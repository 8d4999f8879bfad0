Public Class CadMarcasModelosTests

    ' Module1.oDB left on another database (as a report leaves it): makes and models still land in the main one.
    <Fact>
    Public Sub MarcaEModeloVaoParaABasePrincipalEMarcaEmUsoNaoSaiDaBase()
        Prepara()
        Module1.oDB.Close()
        Module1.oDB.ConnectionString = "Provider=ZStyle IBOLE Provider;Data Source=" & Banco.Pasta & "/Fotos.fdb;UID=SYSDBA;password=masterkey"
        Module1.oDB.Open()
        Dim m = WelbeRa.My.MyProject.Forms.Cad_Marcas
        m.Show()
        m.btnNovo.PerformClick()
        m.txtMarca.Text = "Fiat"
        m.btnSalvar.PerformClick()
        Dim id = Sql("select ID_MARCA from MARCAS where MARCA = 'Fiat'").Rows(0)(0).ToString
        Dim d = WelbeRa.My.MyProject.Forms.Cad_Modelos
        d.Show()
        d.btnNovo.PerformClick()
        d.cmbMarca.SelectedIndex = 0
        d.txtModelo.Text = "Uno"
        d.btnSalvar.PerformClick()
        Assert.Equal(id, Sql("select ID_MARCA from MODELOS where MODELO = 'Uno'").Rows(0)(0))
        ' The clicked row's make is selected, so the model is saved without picking it again.
        Chama(d, "dgvModelos_CellClick", New DataGridViewCellEventArgs(0, 0))
        d.btnAlterar.PerformClick()
        d.txtModelo.Text = "Uno Way"
        d.btnSalvar.PerformClick()
        Assert.Equal({"Uno Way", id}, Sql("select MODELO, ID_MARCA from MODELOS").Rows(0).ItemArray)
        Chama(m, "dgvMarcas_CellClick", New DataGridViewCellEventArgs(0, 0))
        m.btnExcluir.PerformClick()
        Assert.Equal(1, Sql("select * from MARCAS").Rows.Count)
        Fecha(m, d)
    End Sub

End Class
