''' <summary>
''' Checks the Cad_empresas form through its buttons and through the Empresas menu of frm_inicial,
''' reading CAD_EMPRESAS back with Sql; each test opens with Prepara and ends with Fecha.
''' </summary>
Public Class CadEmpresasTests

    <Fact>
    Public Sub IncluiAlteraEExcluiEmpresaSemTocarNoDV()
        Prepara()
        Dim f = WelbeRa.My.MyProject.Forms.Cad_empresas
        f.Show()
        f.btnNovo.PerformClick()
        f.txtRazao.Text = "Acme"
        f.txtCNPJ.Text = "12345678000190"
        f.chkRecebeVisitas.Checked = True
        f.btnSalvar.PerformClick()
        Dim r = Sql("select * from CAD_EMPRESAS").Rows(0)
        ' The first company gets code 0001, and the checked chkRecebeVisitas is stored as 'S'.
        Assert.Equal({"0001", "Acme", "12345678000190", "S"}, {r("CODEMPRESA"), r("RAZAO"), r("CNPJ"), r("RECEBEVISITAS")})
        Assert.True(IsDBNull(r("DV")))
        f.btnAlterar.PerformClick()
        f.txtRazao.Text = "Acme SA"
        f.btnSalvar.PerformClick()
        Assert.Equal("Acme SA", Sql("select RAZAO from CAD_EMPRESAS where CODEMPRESA = '0001'").Rows(0)(0))
        f.btnExcluir.PerformClick()
        Assert.Equal(0, Sql("select * from CAD_EMPRESAS").Rows.Count)
        Fecha(f)
    End Sub

    <Fact>
    Public Sub AEmpresaDemonstracaoNaoAbreOCadastro()
        Prepara()
        Dim ini = WelbeRa.My.MyProject.Forms.frm_inicial
        ' The added demo entry becomes index 1 of the combo; with it selected, the menu handler
        ' must open no Cad_empresas form.
        ini.txtempresa.Items.Add("0001 - WelbeRa Demonstração ")
        ini.txtempresa.SelectedIndex = 1
        Chama(ini, "EmpresasToolStripMenuItem_Click", EventArgs.Empty)
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(x) TypeOf x Is Cad_empresas)
        Fecha()
    End Sub

End Class
