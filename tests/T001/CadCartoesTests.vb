''' <summary>
''' Drives the Cad_Cartoes form as a user would, setting its fields and pressing its buttons with
''' PerformClick. It then reads CAD_CRACHAS and CAD_FUNCIONARIOS back through Sql to check what the
''' form stored. Each test starts with Prepara, seeds its rows by SQL, and ends with Fecha on the
''' form.
''' </summary>
Public Class CadCartoesTests

    ' 16-digit range with one code already registered: that code is not inserted again.
    <Fact>
    Public Sub FaixaDeCartoesDe16DigitosPulaOJaCadastrado()
        Prepara()
        Sql("insert into CAD_CRACHAS (CODIGO, CODIGOCRACHA, REFERENCIA_CRACHA, USADO) values ('0001', '9007199254740994', '9007199254740994', 'N')")
        Dim f = WelbeRa.My.MyProject.Forms.Cad_Cartoes
        f.Show()
        f.btnNovo.PerformClick()
        f.TabControl1.SelectedTab = f.TabPage2
        ' The range 9007199254740993 to 9007199254740995 lies above 2^53, where a Double no longer
        ' holds every integer (9007199254740993 would become 9007199254740992), so the three codes
        ' stay exact only if the range is counted without Double.
        f.txtInicio.Text = "9007199254740993"
        f.txtFim.Text = "9007199254740995"
        f.btnAdicionar.PerformClick()
        Dim c = Sql("select CODIGOCRACHA from CAD_CRACHAS order by CODIGOCRACHA").Rows.Cast(Of DataRow).Select(Function(x) x(0)).ToArray()
        Assert.Equal({"9007199254740993", "9007199254740994", "9007199254740995"}, c)
        Fecha(f)
    End Sub

    <Fact>
    Public Sub BaixaTiraOCartaoDoFuncionarioELibera()
        Prepara()
        Sql("insert into CAD_CRACHAS (CODIGO, CODIGOCRACHA, USADO) values ('0001', '0000000000001234', 'S')")
        Sql("insert into CAD_FUNCIONARIOS (CODIGO, NOME, CODEMPRESA, CRACHA) values ('00000001', 'Bia', '0001', '0000000000001234')")
        Dim f = WelbeRa.My.MyProject.Forms.Cad_Cartoes
        f.Show()
        f.TabControl1.SelectedTab = f.TabPage3
        ' Only the short code is typed, while the stored code is 0000000000001234, so the expected
        ' NULL and 'N' show that the form matched it zero-padded.
        f.txtCodigoParaBaixa.Text = "1234"
        f.btnDarBaixa.PerformClick()
        Assert.True(IsDBNull(Sql("select CRACHA from CAD_FUNCIONARIOS").Rows(0)(0)))
        Assert.Equal("N", Sql("select USADO from CAD_CRACHAS").Rows(0)(0))
        Fecha(f)
    End Sub

    ' A new description keeps a 16-character code and the reference as they were stored.
    <Fact>
    Public Sub AlterarMantemOCodigoDe16Caracteres()
        Prepara()
        Sql("insert into CAD_CRACHAS (CODIGO, CODIGOCRACHA, REFERENCIA_CRACHA, DESCRICAO, USADO) values ('0001', '04A1B2C3D4E5F601', '0000000000001234', 'Cartao', 'N')")
        Dim f = WelbeRa.My.MyProject.Forms.Cad_Cartoes
        f.Show()
        f.btnAlterar.PerformClick()
        f.cmbTipoCrachaCad.Text = "Visitante"
        f.btnSalvar.PerformClick()
        Assert.Equal({"04A1B2C3D4E5F601", "0000000000001234", "Visitante"}, Sql("select CODIGOCRACHA, REFERENCIA_CRACHA, DESCRICAO from CAD_CRACHAS").Rows(0).ItemArray)
        Fecha(f)
    End Sub

End Class
