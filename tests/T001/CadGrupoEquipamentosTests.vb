''' <summary>
''' Saves two equipment groups, Portaria with anti-passback and Garagem without, then finds Garagem
''' by search and deletes it, checking the code, the ANTIPASSBACK flag and the company stored in
''' CAD_GRUPOEQUIPAMENTO.
''' </summary>
Public Class CadGrupoEquipamentosTests

    <Fact>
    Public Sub IncluiPesquisaEExcluiGrupos()
        Prepara()
        Dim f = WelbeRa.My.MyProject.Forms.Cad_Grupo_Equipamentos
        f.Show()
        f.btnNovo.PerformClick()
        f.txtDescricao.Text = "Portaria"
        f.checkantipassback.Checked = True
        f.btnSalvar.PerformClick()
        f.btnNovo.PerformClick()
        f.txtDescricao.Text = "Garagem"
        f.btnSalvar.PerformClick()
        Dim r = Sql("select CODIGO, ANTIPASSBACK, CODEMPRESA from CAD_GRUPOEQUIPAMENTO where DESCRICAO = 'Portaria'").Rows(0)
        Assert.Equal({"0001", "1", "0001"}, {r(0), r(1), r(2)})
        f.txtPesquisa.Text = "gara"
        Chama(f, "txtpesquisa_KeyPress", New KeyPressEventArgs(ChrW(13)))
        ' The search for gara leaves one row and loads its code 0002, the second group, which
        ' Excluir then deletes.
        Assert.Equal({"1", "0002"}, {f.dgvGruposCadastrados.RowCount.ToString, f.txtCodigo.Text})
        f.btnExcluir.PerformClick()
        Assert.Equal(0, Sql("select * from CAD_GRUPOEQUIPAMENTO where DESCRICAO = 'Garagem'").Rows.Count)
        Fecha(f)
    End Sub

End Class
