''' <summary>
''' Drives the equipment register screen through its buttons on a fresh database made by Prepara: a
''' new turnstile is saved with a group, read back by Alterar and its description changed, and a
''' second test clicks Alterar with nothing selected. Assertions read the tables with Sql right
''' after each click, so each step relies on the screen state the step before left.
''' </summary>
Public Class CadEquipamentosTests

    <Fact>
    Public Sub NovoEquipamentoGravaAsColunasQueATelaEOServidorLeemEAlterarRegrava()
        Prepara()
        Sql("insert into CAD_GRUPOEQUIPAMENTO (CODIGO, DESCRICAO) values ('0003', 'Portaria')")
        Dim f = WelbeRa.My.MyProject.Forms.Cad_Equipamentos
        f.Show()
        f.novo.PerformClick()
        f.txtNumeroEquipamento.Text = "3"
        f.txtDescricao.Text = "Catraca Portaria"
        ' The group combo is filled by this click handler, which no control fires in the test;
        ' index 1 then picks group 0003, as the read-back of the combo text shows.
        Chama(f, "txtgrupoEquipamento_Click", EventArgs.Empty)
        f.cmbGrupoEquipamento.SelectedIndex = 1
        f.ckBiometrico.Checked = True
        f.salvar.PerformClick()
        Dim r = Sql("select * from CAD_EQUIPAMENTO").Rows(0)
        ' The number typed as 3 is saved padded to four digits, 0003; CODIGO 1 is the first code,
        ' and PARAMETROS.EQUIPAMENTO holds that same last code.
        Assert.Equal({"1", "0003", "0003", "S", "Catraca", "Sim", "S", "1", "0", "0"},
                     {r("CODIGO"), r("NUMEROEQUIPAMENTO"), r("GRUPO"), r("ATIVO"), r("TIPOEQUIPAMENTO"), r("CATRACA"), r("BIOMETRICO"), r("LOGICASENSORES"), r("HABILITATECLADO"), r("DEACORDOCOMCRACHA")})
        Assert.Equal("1", Sql("select EQUIPAMENTO from PARAMETROS").Rows(0)(0))
        ' Read back by the screen (Carregaconfig/CarregaConfigCatraca), then edited.
        f.alterar.PerformClick()
        Assert.Equal({"0003", "Catraca Portaria", "0003 - Portaria"}, {f.txtNumeroEquipamento.Text, f.txtDescricao.Text, f.cmbGrupoEquipamento.Text})
        Assert.True(f.checkCatraca.Checked And f.ckBiometrico.Checked)
        f.txtDescricao.Text = "Catraca Norte"
        f.salvar.PerformClick()
        Assert.Equal("Catraca Norte", Sql("select DESCRICAO from CAD_EQUIPAMENTO where CODIGO = '1'").Rows(0)(0))
        ' Still one row, so the second save updated code 1 instead of inserting another.
        Assert.Equal(1, Sql("select * from CAD_EQUIPAMENTO").Rows.Count)
        Fecha(f)
    End Sub

    <Fact>
    Public Sub AlterarSemEquipamentoSelecionadoSoAvisa()
        Prepara()
        Dim f = WelbeRa.My.MyProject.Forms.Cad_Equipamentos
        f.Show()
        f.alterar.PerformClick()
        ' Salvar stays disabled, so Alterar with an empty grid did not enter edit mode.
        Assert.False(f.salvar.Enabled)
        Fecha(f)
    End Sub

End Class
