''' <summary>
''' Saves the first breakfast window on frm_Cad_Refeitorio and checks the stored row. It then checks
''' that an impossible hour is not written, and that Limpar deletes the row.
''' </summary>
Public Class FrmCadRefeitorioTests

    <Fact>
    Public Sub GravaRecusaHoraInvalidaELimpa()
        Prepara()
        Dim f = WelbeRa.My.MyProject.Forms.frmCad_Refeitorio
        f.Show()
        f.txtMKDesjejum1I.Text = "06:00"
        f.txtMKDesjejum1F.Text = "07:30"
        f.btnSalvar.PerformClick()
        Dim r = Sql("select DESJEJUM1_INI, DESJEJUM1_FIM, APOS_00H from CAD_REFEITORIO")
        Assert.Equal(1, r.Rows.Count)
        ' With 06:00 to 07:30 nothing crosses midnight, and APOS_00H is stored as "N".
        Assert.Equal({"06:00", "07:30", "N"}, r.Rows(0).ItemArray)
        f.txtMKRefeicao1I.Text = "25:00"
        f.txtMKRefeicao1F.Text = "26:00"
        f.btnSalvar.PerformClick()
        ' The 25:00 start must not reach REFEICAO1_INI.
        Assert.NotEqual("25:00", Sql("select REFEICAO1_INI from CAD_REFEITORIO").Rows(0)(0))
        f.btnLimpar.PerformClick()
        Assert.Equal(0, Sql("select * from CAD_REFEITORIO").Rows.Count)
        Fecha(f)
    End Sub

End Class
