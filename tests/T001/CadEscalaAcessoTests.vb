''' <summary>
''' Builds an access schedule with time windows on the schedule screen and checks what lands in
''' CAD_ESCALADEACESSO and CAD_ESCALADEACESSO_HOR. It then reads the schedule through frm_pesquisa,
''' which is given the schedule code through Module1.CodigoEscalaAcessoparaTeste rather than by the
''' register screen.
''' </summary>
Public Class CadEscalaAcessoTests

    ' Two windows added, the last one removed, the schedule saved; the test screen lists Monday's window.
    <Fact>
    Public Sub EscalaComJanelasDeHorarioEATelaDeTeste()
        Prepara()
        Dim f = WelbeRa.My.MyProject.Forms.Cad_EscalaAcesso
        f.Show()
        f.btnNovo.PerformClick()
        f.txtDescricao.Text = "Comercial"
        f.txtHoraIni.Text = "08:00"
        f.txtHoraFim.Text = "12:00"
        f.checkSegunda.Checked = True
        f.btnAdicionar.PerformClick()
        f.txtHoraIni.Text = "13:00"
        f.txtHoraFim.Text = "17:00"
        f.checkTerca.Checked = True
        f.btnAdicionar.PerformClick()
        f.btnRetirar.PerformClick()
        f.btnSalvar.PerformClick()
        Dim r = Sql("select CODIGO, DESCRICAO, FERIADO, CODEMPRESA from CAD_ESCALADEACESSO").Rows(0)
        Assert.Equal({"0001", "Comercial", "Liv", "0001"}, {r(0), r(1), r(2), r(3)})
        Dim h = Sql("select HORA_INI, HORA_FIM, SEG, TER from CAD_ESCALADEACESSO_HOR where CODESCALAACESSO = '0001'")
        Assert.Equal(1, h.Rows.Count)
        ' Only the 08:00 to 12:00 Monday window is stored, because Retirar dropped the second
        ' window before saving; TER is N for it.
        Assert.Equal({"08:00", "12:00", "S", "N"}, h.Rows(0).ItemArray)
        ' Its window chosen, then a new schedule: Retirar there leaves the first schedule's window alone.
        f.dgvHorarios.CurrentCell = f.dgvHorarios.Rows(0).Cells(0)
        Chama(f, "KryptonDataGridView1_CellContentClick", New DataGridViewCellEventArgs(0, 0))
        f.btnNovo.PerformClick()
        f.btnRetirar.PerformClick()
        Assert.Equal(1, Sql("select * from CAD_ESCALADEACESSO_HOR").Rows.Count)
        Module1.CodigoEscalaAcessoparaTeste = "0001"
        Dim t = WelbeRa.My.MyProject.Forms.frm_pesquisa
        t.Show()
        ' 06/01/2025 is a Monday, so the listing shows the Monday window of schedule 0001.
        t.txtdata.Text = "06/01/2025"
        t.Button1.PerformClick()
        Assert.Equal("06/01/2025 - Segunda - 08:00 as 12:00", t.ListBox1.Items(0))
        Fecha(t, f)
    End Sub

End Class
