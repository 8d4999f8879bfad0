''' <summary>
''' Shows the program's default main form on a new database and checks that it becomes visible, then
''' closes it.
''' </summary>
Public Class InicioTests

    <Fact>
    Public Sub AbreAJanelaPrincipal()
        Banco.Novo()
        Dim f = FenriVik.My.MyProject.Forms.frm_principal
        f.Show()
        Espera(200)
        Assert.True(f.Visible)
        f.Close()
    End Sub

End Class
