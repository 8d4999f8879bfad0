''' <summary>
''' Runs the sector screen on a fresh database holding sector 000001: a new sector gets the next
''' code and stays selected, a search narrows the grid, deletion leaves another company's sector
''' under the same code, and a refused code leaves the screen able to edit.
''' </summary>
Public Class CadSetor1Tests

    <Fact>
    Public Sub SetorSalvoFicaSelecionadoEAchadoEExcluido()
        Prepara()
        Sql("insert into CAD_SETOR1 (CODIGO, DESCRICAO, CODEMPRESA) values ('000001', 'Portaria', '0001')")
        Dim f = WelbeRa.My.MyProject.Forms.Cad_Setor1
        f.Show()
        ' On Show the first sector is loaded into the fields.
        Assert.Equal({"000001", "Portaria"}, {f.txtCodigoSetor.Text, f.txtDescricaoSetor.Text})
        f.btnNovo.PerformClick()
        f.txtDescricaoSetor.Text = "Garagem"
        f.btnSalvar.PerformClick()
        ' Code 000002 follows 000001 and is saved with six digits under company 0001.
        Assert.Equal("000002", Sql("select CODIGO from CAD_SETOR1 where DESCRICAO = 'Garagem' and CODEMPRESA = '0001'").Rows(0)(0))
        Assert.Equal({"1", "000002", "Garagem"}, {f.dgvSetoresCadastrados.CurrentRow.Index.ToString, f.txtCodigoSetor.Text, f.txtDescricaoSetor.Text})
        f.txtPesquisaSetor.Text = "gar"
        ' Enter in the search box runs the filter for gar.
        Chama(f, "KryptonTextBox1_KeyPress", New KeyPressEventArgs(ChrW(13)))
        Assert.Equal(1, f.dgvSetoresCadastrados.RowCount)
        ' Another company's sector under the same code stays.
        Sql("insert into CAD_SETOR1 (CODIGO, DESCRICAO, CODEMPRESA) values ('000002', 'Deposito', '0002')")
        f.btnExcluir.PerformClick()
        Assert.Equal({"Deposito"}, Sql("select DESCRICAO from CAD_SETOR1 where CODIGO = '000002'").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        ' A new code refused as taken, then given up, leaves the next change to be saved.
        f.btnNovo.PerformClick()
        ' Typing 1 makes the new sector clash with the existing 000001, so Salvar refuses it.
        f.txtCodigoSetor.Text = "1"
        f.txtDescricaoSetor.Text = "Outra"
        f.btnSalvar.PerformClick()
        f.btnCancelar.PerformClick()
        f.btnAlterar.PerformClick()
        f.txtDescricaoSetor.Text = "Recepcao"
        f.btnSalvar.PerformClick()
        ' Alterar after Cancelar edited sector 000001, the one left selected.
        Assert.Equal("Recepcao", Sql("select DESCRICAO from CAD_SETOR1 where CODIGO = '000001'").Rows(0)(0))
        Fecha(f)
    End Sub

End Class
