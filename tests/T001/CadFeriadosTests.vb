''' <summary>
''' Exercises the holiday register screen on a fresh database. One test saves, duplicates, edits,
''' searches and deletes a holiday on 25 January of the current year; the other loads the national
''' holidays twice and edits one. Assertions compare DIA with a Date value and search with the same
''' date typed as dd/MM/yyyy, so storage and lookup must agree on one date.
''' </summary>
Public Class CadFeriadosTests

    ' Saved, listed in its year, refused twice on one day, edited, found by date and deleted: one date convention.
    <Fact>
    Public Sub FeriadoGravadoEAchadoAlteradoEExcluidoPelaMesmaData()
        Prepara()
        Dim dia = New Date(Today.Year, 1, 25)
        Dim f = WelbeRa.My.MyProject.Forms.Cad_Feriados
        f.Show()
        f.btnNovo.PerformClick()
        f.txtDescricao.Text = "Aniversário"
        f.txtData.Value = dia
        f.btnSalvar.PerformClick()
        Assert.Equal(dia, Sql("select DIA from CAD_FERIADOS").Rows(0)(0))
        Assert.Equal(1, f.dgvFeriadosCadastrados.RowCount)
        f.btnNovo.PerformClick()
        f.txtDescricao.Text = "Outro"
        f.txtData.Value = dia
        f.btnSalvar.PerformClick()
        ' The second save on the same date is refused: the table still holds one row.
        Assert.Equal(1, Sql("select * from CAD_FERIADOS").Rows.Count)
        ' Cancelar leaves the refused new record before the row is clicked for editing.
        f.btnCancelar.PerformClick()
        Chama(f, "KryptonDataGridView1_CellClick", New DataGridViewCellEventArgs(0, 0))
        f.btnAlterar.PerformClick()
        f.txtDescricao.Text = "Aniversário da cidade"
        f.btnSalvar.PerformClick()
        ' Found by the date parameter, which shows the edit kept DIA unchanged while the
        ' description changed.
        Assert.Equal("Aniversário da cidade", Sql("select DESCRICAO from CAD_FERIADOS where DIA = @p0", dia).Rows(0)(0))
        ' Filter index 1 searches by date, typed as dd/MM/yyyy; ChrW(13) is Enter, which makes the
        ' key handler run the search.
        f.txtfiltro.SelectedIndex = 1
        f.txtPesquisa.Text = dia.ToString("dd/MM/yyyy")
        Chama(f, "txtpesquisa_KeyPress", New KeyPressEventArgs(ChrW(13)))
        Assert.Equal(1, f.dgvFeriadosCadastrados.RowCount)
        f.btnExcluir.PerformClick()
        Assert.Equal(0, Sql("select * from CAD_FERIADOS").Rows.Count)
        Fecha(f)
    End Sub

    <Fact>
    Public Sub FeriadosNacionaisEntramUmaVez()
        Prepara()
        Dim f = WelbeRa.My.MyProject.Forms.Cad_Feriados
        f.Show()
        f.btnFeriados.PerformClick()
        f.btnFeriados.PerformClick()
        ' Two clicks still leave eight rows for this year, so the second click added no
        ' duplicates, and the distinct CODIGO count shows each holiday has its own code.
        Assert.Equal(8, Sql("select * from CAD_FERIADOS where extract(year from DIA) = @p0", Today.Year).Rows.Count)
        Assert.Equal(New Date(Today.Year, 4, 21), Sql("select DIA from CAD_FERIADOS where DESCRICAO = 'Tiradentes'").Rows(0)(0))
        Assert.Equal(8, f.dgvFeriadosCadastrados.RowCount)
        Assert.Equal(8, Sql("select distinct CODIGO from CAD_FERIADOS").Rows.Count)
        ' A holiday edited after the last one was saved keeps its own code.
        Dim codigo = Sql("select CODIGO from CAD_FERIADOS where DESCRICAO = @p0", "Tiradentes").Rows(0)(0)
        ' Row 1 is chosen through CurrentCell alone, without the cell-click handler; it is
        ' Tiradentes, as the code comparison after the edit requires.
        f.dgvFeriadosCadastrados.CurrentCell = f.dgvFeriadosCadastrados.Rows(1).Cells(0)
        f.btnAlterar.PerformClick()
        f.txtDescricao.Text = "Dia de Tiradentes"
        f.btnSalvar.PerformClick()
        Assert.Equal(codigo, Sql("select CODIGO from CAD_FERIADOS where DESCRICAO = @p0", "Dia de Tiradentes").Rows(0)(0))
        ' The search button finds by description with the flag as no command has set it yet.
        WelbeRa.Module1.confirma = Nothing
        f.txtPesquisa.Text = "Tiradentes"
        Chama(f, "btn_pesquisa_Click", EventArgs.Empty)
        ' One row: only the edited Dia de Tiradentes contains the searched text.
        Assert.Equal(1, f.dgvFeriadosCadastrados.RowCount)
        Fecha(f)
    End Sub

End Class
