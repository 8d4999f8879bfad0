''' <summary>
''' Creates a master badge on frm_CrachaMestre with a card picked in the lookup window and one
''' terminal, then deletes it. It checks the card's USADO flag on each step. It ends by showing that
''' a new badge given up leaves nothing to change.
''' </summary>
Public Class FrmCrachaMestreTests

    ' The card comes from PesquisaCrachaMestre (free cards only); delete frees it and drops the equipment rows.
    <Fact>
    Public Sub CrachaMestreComCartaoLivreEExclusaoQueLibera()
        Prepara()
        Sql("insert into CAD_EQUIPAMENTO (CODIGO, NUMEROEQUIPAMENTO, DESCRICAO) values ('1', '0003', 'Catraca')")
        Sql("insert into CAD_CRACHAS (CODIGOCRACHA, USADO) values ('0000000000000005', 'N')")
        Sql("insert into CAD_CRACHAS (CODIGOCRACHA, USADO) values ('0000000000000006', 'S')")
        Dim f = WelbeRa.My.MyProject.Forms.frm_CrachaMestre
        f.Show()
        f.btnNovo.PerformClick()
        f.txtDescricao.Text = "Mestre"
        Dim livres = 0
        ' The callback receives the lookup window once it opens. It counts that window's rows,
        ' then clicks its first cell as a user would to pick the card.
        Ao("PesquisaCrachaMestre", Sub(p)
                                       livres = CType(p, PesquisaCrachaMestre).DataGridView1.RowCount
                                       Chama(p, "DataGridView1_CellClick", New DataGridViewCellEventArgs(0, 0))
                                   End Sub)
        f.btnPesquisaCrachas.PerformClick()
        ' The main form is usable again after the lookup window closes.
        Assert.True(f.Enabled)
        ' Of the two cards, only 0000000000000005 has USADO 'N', so the lookup lists one row.
        Assert.Equal(1, livres)
        Assert.Equal("0000000000000005", f.cmbCartao.Text)
        f.cmbEquipamento.SelectedIndex = 0
        f.btnAddOrdem.PerformClick()
        f.btnSalvar.PerformClick()
        Assert.Equal({"0001", "Mestre", "0000000000000005"}, Sql("select CODCRACHAMESTRE, DESCRICAO, CRACHA from CAD_CRACHAMESTRE").Rows(0).ItemArray)
        ' The equipment row pairs the new badge code 0001 with terminal number 0003.
        Assert.Equal({"0001", "0003"}, Sql("select * from CAD_CRACHAMESTRE_EQUIP").Rows(0).ItemArray)
        Assert.Equal("S", Sql("select USADO from CAD_CRACHAS where CODIGOCRACHA = '0000000000000005'").Rows(0)(0))
        ' Selecting the saved badge in the search grid loads it, which Excluir needs.
        Chama(f, "GridPesquisa_CellClick", New DataGridViewCellEventArgs(0, 0))
        f.btnExcluir.PerformClick()
        Assert.Equal(0, Sql("select * from CAD_CRACHAMESTRE_EQUIP").Rows.Count + Sql("select * from CAD_CRACHAMESTRE").Rows.Count)
        Assert.Equal("N", Sql("select USADO from CAD_CRACHAS where CODIGOCRACHA = '0000000000000005'").Rows(0)(0))
        ' The code of a new badge given up is nothing to change.
        f.btnNovo.PerformClick()
        f.btnCancelar.PerformClick()
        f.btnAlterar.PerformClick()
        ' After Cancelar, Alterar has no record to edit, so Salvar stays disabled.
        Assert.False(f.btnSalvar.Enabled)
        Fecha(f)
    End Sub

End Class
