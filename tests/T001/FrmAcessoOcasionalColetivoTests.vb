''' <summary>
''' Drives the frmAcessoOcasionalColetivo form on a prepared database with one terminal and two
''' employees. It ticks only the first grid row, includes the access for the chosen terminal, checks
''' the single LIB_OCASIONAL row, then deletes it.
''' </summary>
Public Class FrmAcessoOcasionalColetivoTests

    ' The row carries the terminal number the turnstile server looks up (NUMEROEQUIPAMENTO), not CODIGO.
    <Fact>
    Public Sub IncluiEExcluiOAcessoDoFuncionarioMarcadoNoNumeroDoTerminal()
        Prepara()
        Sql("insert into CAD_EQUIPAMENTO (CODIGO, NUMEROEQUIPAMENTO, DESCRICAO) values ('1', '0003', 'Catraca')")
        Sql("insert into CAD_FUNCIONARIOS (CODIGO, NOME, CODEMPRESA) values ('00000001', 'Bia', '0001')")
        Sql("insert into CAD_FUNCIONARIOS (CODIGO, NOME, CODEMPRESA) values ('00000002', 'Rui', '0001')")
        Dim f = WelbeRa.My.MyProject.Forms.frmAcessoOcasionalColetivo
        f.Show()
        ' Only Bia's row is ticked, so exactly one access row for code 00000001 is expected, not
        ' one per listed employee.
        f.dgvFuncionarios.Rows(0).Cells(0).Value = True
        f.cmbEquipamentos.SelectedIndex = 0
        f.btnIncluir.PerformClick()
        Dim r = Sql("select CODFUNC, HORARIO, EQUIPAMENTO_OCA, DATA from LIB_OCASIONAL")
        Assert.Equal(1, r.Rows.Count)
        ' EQUIPAMENTO_OCA holds 0003, the terminal number, while the terminal's CODIGO is 1.
        Assert.Equal({"00000001", "Liv", "0003", Today.ToShortDateString}, r.Rows(0).ItemArray)
        f.btnExcluir.PerformClick()
        Assert.Equal(0, Sql("select * from LIB_OCASIONAL").Rows.Count)
        Fecha(f)
    End Sub

End Class
