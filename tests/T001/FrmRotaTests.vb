Imports WelbeRa

' Cadastro > Equipamentos > ROTA.
Public Class FrmRotaTests

    <Fact>
    Public Sub RotaComParadasEEquipamentos()
        Dim ini = InicioTests.Demonstracao()
        Sql("insert into CAD_EQUIPAMENTO (CODIGO, NUMEROEQUIPAMENTO, DESCRICAO) values ('1', '0003', 'Catraca')")
        ini.ROTAToolStripMenuItem.PerformClick()
        Dim f = WelbeRa.My.MyProject.Forms.frm_rota
        ' Returns each row of a table as its values joined with "|". For example, a route row
        ' reads "0001|0001|Rota A|", where the last column is empty.
        Dim tabela = Function(t As String) Sql("select * from " & t).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray()
        Try
            f.btnNovo.PerformClick()
            f.txtDescricao.Text = "Rota A"
            f.btnSalvar.PerformClick()
            Assert.Equal({"0001|0001|Rota A|"}, tabela("CAD_ROTA"))
            f.dgvRotasCadastradas.CurrentCell = f.dgvRotasCadastradas.Rows(0).Cells(0)
            ' Loading the route into the form comes before Alterar, which edits the loaded route.
            Cadastros.Chama(f, "GridPesquisa_CellClick", New DataGridViewCellEventArgs(0, 0))
            f.btnAlterar.PerformClick()
            For Each parada In {"Portaria", "Patio"}
                f.txtDescricaoOrdem.Text = parada
                f.btnAddOrdem.PerformClick()
            Next
            Assert.Equal({"0001|0001|0001|Portaria", "0001|0001|0002|Patio"}, tabela("CAD_ROTA_ORDEM"))
            f.txtOrdem.SelectedIndex = 0
            ' The click handler makes the selected stop current, so the next device added goes to
            ' that stop.
            Cadastros.Chama(f, "txtordem_MouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
            f.btnAddEquipamento.PerformClick()
            ' The device is stored under stop 0001 as the text "0003 - Catraca", not just its
            ' number.
            Assert.Equal({"0001|0001|0001|0003 - Catraca"}, tabela("CAD_ROTA_EQUIP"))
            f.txtEquipamentos.SelectedIndex = 0
            f.btnRemEquipamento.PerformClick()
            Assert.Empty(tabela("CAD_ROTA_EQUIP"))
            ' A stop removed takes its devices with it.
            f.txtOrdem.SelectedIndex = 1
            Cadastros.Chama(f, "txtordem_MouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
            f.btnAddEquipamento.PerformClick()
            ' Stop 0002 is removed while it still has a device, and the assertions below show both
            ' rows gone.
            f.btnRemOrdem.PerformClick()
            Assert.Equal({"0001|0001|0001|Portaria"}, tabela("CAD_ROTA_ORDEM"))
            Assert.Empty(tabela("CAD_ROTA_EQUIP"))
            f.txtDescricao.Text = "Rota B"
            f.btnSalvar.PerformClick()
            Assert.Equal({"0001|0001|Rota B|"}, tabela("CAD_ROTA"))
            ' A new route numbers its own stops from 0001.
            f.btnNovo.PerformClick()
            f.txtDescricao.Text = "Rota C"
            f.btnSalvar.PerformClick()
            f.btnAlterar.PerformClick()
            For Each parada In {"Portao", "Doca"}
                f.txtDescricaoOrdem.Text = parada
                f.btnAddOrdem.PerformClick()
            Next
            ' Route 0002 starts its own numbering at 0001, while route 0001 keeps its Portaria
            ' stop.
            Assert.Equal({"0001|0001|0001|Portaria", "0001|0002|0001|Portao", "0001|0002|0002|Doca"}, tabela("CAD_ROTA_ORDEM"))
            f.dgvRotasCadastradas.CurrentCell = f.dgvRotasCadastradas.Rows(0).Cells(0)
            Cadastros.Chama(f, "GridPesquisa_CellClick", New DataGridViewCellEventArgs(0, 0))
            ' Grid row 0 is Rota B, so it is deleted together with its Portaria stop.
            f.btnExcluir.PerformClick()
            Assert.Equal({"0001|0002|Rota C|"}, tabela("CAD_ROTA"))
            ' The deleted route's stops go with it, and so do those of a new route given up.
            f.btnNovo.PerformClick()
            f.txtDescricaoOrdem.Text = "Saida"
            f.btnAddOrdem.PerformClick()
            ' Saida was added to the unsaved route, and Cancelar removes it again.
            f.btnCancelar.PerformClick()
            Assert.Equal({"0001|0002|0001|Portao", "0001|0002|0002|Doca"}, tabela("CAD_ROTA_ORDEM"))
        Finally
            InicioTests.Encerra()
        End Try
    End Sub

End Class
