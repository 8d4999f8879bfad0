Imports WelbeRa

' Arquivo > Configurações and Arquivo > Configurar Caminho do BD.
Public Class CadConfiguracoesTests

    <Fact>
    Public Sub SalvarGravaCatracaParametrosLeitorELogECancelarRelê()
        Cadastros.Prepara()
        ' TIPOLEITOR '1' and QTDDIGITOS '06' differ from what the form will save, so the later
        ' check on CAD_EQUIPAMENTO shows that the save reached that table too.
        Sql("insert into CAD_EQUIPAMENTO (CODIGO, NUMEROEQUIPAMENTO, TIPOLEITOR, QTDDIGITOS) values ('1', '0001', '1', '06')")
        Dim f = WelbeRa.My.MyProject.Forms.Cad_configuracoes
        f.Show()
        f.btnAlterar.PerformClick()
        f.cmbTipoLeitor.SelectedIndex = 0
        f.cmbQtdDigitos.Text = "08"
        f.txtPortaComunicacao.Text = "3000"
        f.checkComdominio.Checked = True
        f.rdbSenhaOnIni.Checked = True
        f.checkOnlineAuto.Checked = True
        f.btnSalvar.PerformClick()
        Dim c = Sql("select PORTACOMUNICACAO, QTDDIGITOS, TIPOLEITOR, EMPCONDOMINIO from CAD_CONFIG_CATRACA where EQUIPAMENTO = '1'").Rows(0)
        Assert.Equal({"3000", "08", "0", "S"}, {c(0), c(1), c(2), c(3)})
        ' The rdbSenhaOnIni radio is expected as SOLICITALOGIN '0' and checkOnlineAuto as
        ' ONLINEAUTO '1', while checkComdominio above gave EMPCONDOMINIO 'S'.
        Dim p = Sql("select SOLICITALOGIN, ONLINEAUTO from PARAMETROS").Rows(0)
        Assert.Equal({"0", "1"}, {p(0), p(1)})
        Dim q = Sql("select TIPOLEITOR, QTDDIGITOS from CAD_EQUIPAMENTO").Rows(0)
        Assert.Equal({"0", "08"}, {q(0), q(1)})
        Assert.Equal("Cad. Configurações", Sql("select TELA from LOG").Rows(0)(0))
        ' Cancel after an edit must bring the field back to the saved 3000, not leave the typed 1.
        f.btnAlterar.PerformClick()
        f.txtPortaComunicacao.Text = "1"
        f.btnCancelar.PerformClick()
        Assert.Equal("3000", f.txtPortaComunicacao.Text)
        Cadastros.Fecha(f)
    End Sub

    ' The dialog writes WelbeRa.ini beside the program; the programs then read the new folders from it.
    <Fact>
    Public Sub ConfigurarCaminhoDoBDEscreveOIni()
        Cadastros.Prepara()
        Dim ini = WelbeRa.My.MyProject.Forms.frm_inicial
        ' The menu handler is called by name through Chama, and the lambda fills in the configBd
        ' dialog it is handed and saves it.
        InicioTests.Dialogo(Sub() Cadastros.Chama(ini, "ConfigurarCaminhoDoBDToolStripMenuItem_Click", EventArgs.Empty),
                            Sub(f)
                                Dim c = CType(f, configBd)
                                c.cmbTipoBanco.SelectedIndex = 1
                                c.txtCaminho.Text = Banco.Pasta
                                c.txtCaminhoFoto.Text = Banco.Pasta & "/Fotos"
                                c.btnSalvar.PerformClick()
                            End Sub)
        ' ArqIni(1) and ArqIni(2) read back the database and photo folders, and the ini's first
        ' line starts with the bracketed label, a space, a dash and the folder.
        Assert.Equal({Banco.Pasta, Banco.Pasta & "/Fotos"}, {funcoes.ArqIni(1), funcoes.ArqIni(2)})
        Assert.Equal("[Caminho da Base de Dados ] - " & Banco.Pasta, IO.File.ReadAllLines(IO.Path.Combine(Application.StartupPath, "WelbeRa.ini"))(0))
        Cadastros.Fecha()
    End Sub

End Class
