Public Class CadSetor1Tests

    <Fact>
    Public Sub SetorSalvoFicaSelecionadoEAchadoEExcluido()
        Prepara()
        Sql("insert into CAD_SETOR1 (CODIGO, DESCRICAO, CODEMPRESA) values ('000001', 'Portaria', '0001')")
        Dim f = WelbeRa.My.MyProject.Forms.Cad_Setor1
        f.Show()
        Assert.Equal({"000001", "Portaria"}, {f.txtCodigoSetor.Text, f.txtDescricaoSetor.Text})
        f.btnNovo.PerformClick()
        f.txtDescricaoSetor.Text = "Garagem"
        f.btnSalvar.PerformClick()
        Assert.Equal("000002", Sql("select CODIGO from CAD_SETOR1 where DESCRICAO = 'Garagem' and CODEMPRESA = '0001'").Rows(0)(0))
        Assert.Equal({"1", "000002", "Garagem"}, {f.dgvSetoresCadastrados.CurrentRow.Index.ToString, f.txtCodigoSetor.Text, f.txtDescricaoSetor.Text})
        f.txtPesquisaSetor.Text = "gar"
        Chama(f, "KryptonTextBox1_KeyPress", New KeyPressEventArgs(ChrW(13)))
        Assert.Equal(1, f.dgvSetoresCadastrados.RowCount)
        f.btnExcluir.PerformClick()
        Assert.Equal(0, Sql("select * from CAD_SETOR1 where DESCRICAO = 'Garagem'").Rows.Count)
        Fecha(f)
    End Sub

End Class
