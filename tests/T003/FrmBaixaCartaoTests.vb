''' <summary>
''' Tests releasing a visitor's badge from the main window, then the card number conversion. The
''' first test marks badge 7 as used by Ana and records her entry, then checks that the release
''' frees the badge and clears the visitor's badge and host. It also checks that the release records
''' an exit in both AUX_MONITORAMENTO and EQUIPAMENTO.
''' </summary>
Public Class FrmBaixaCartaoTests

    <Fact>
    Public Sub BaixaDoCrachaPelaJanelaPrincipalLiberaOCrachaERegistraASaida()
        Dim p = CadVisitasTests.Abre()
        Sql("update CAD_CRACHAS set USADO = 'S'")
        Sql("update CAD_VISITANTES set CRACHA = '0000000000000007', VISITADO = '00000002 - Bia'")
        ' An entry for Ana is recorded today, so a badge release has an open entry to close with
        ' an exit.
        Sql("insert into EQUIPAMENTO (NOME, CODIGOFUNC, CRACHA, ENTRADASAIDA, FORMATODATA, HORA) values ('Ana', '00000001', '0000000000000007', 'Entrada', current_date, '08:00')")
        p.btnBaixaCartao.PerformClick()
        Dim b = CadVisitasTests.Janela(Of frm_BaixaCartao)()
        ' Searching "7" finds the full badge 0000000000000007.
        b.txtpesquisa.Text = "7"
        CadVisitasTests.Chama(b, "txtpesquisa_KeyPress", New KeyPressEventArgs(Chr(13)))
        Assert.Equal("Ana", b.lblNome.Text)
        Responder(DialogResult.OK)
        b.btnDarBaixa.PerformClick()
        Assert.Equal("N", Sql("select USADO from CAD_CRACHAS").Rows(0)(0))
        ' Badge and host are cleared to empty strings, not to null.
        Assert.Equal({"", ""}, Sql("select CRACHA, VISITADO from CAD_VISITANTES").Rows(0).ItemArray)
        Assert.Equal("Saida", Sql("select ENTRADASAIDA from AUX_MONITORAMENTO").Rows(0)(0))
        Assert.Equal(1, Sql("select * from EQUIPAMENTO where ENTRADASAIDA = 'Saida'").Rows.Count)
        p.Close()
    End Sub

    ' A serial shorter than ten hex digits keeps its last four as the Wiegand number; facility code and number give the number alone.
    <Fact>
    Public Sub ConverteSerialCurtoEFacilityCodeParaWiegand()
        ' The last four hex digits of 1A2B3C4D are 3C4D: 3×4096 + 12×256 + 4×16 + 13 = 15437.
        Assert.Equal("15437", funcoes.converterCartao("1A2B3C4D", funcoes.TipoCartao.CartaoSerial, funcoes.TipoCartao.CartaoWiegand))
        ' For 18824910 the number part 24910 is returned, without the leading 188.
        Assert.Equal("24910", funcoes.converterCartao("18824910", funcoes.TipoCartao.CartaoWiegandFC, funcoes.TipoCartao.CartaoWiegand))
    End Sub

End Class
