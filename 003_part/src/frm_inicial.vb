' Main form of the visitor desk: opens the database and the visit screen.
Public Class frm_inicial

    Private Sub frm_inicial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Dir(Application.StartupPath & "\WelbeRa.ini") = "" Then configBd.ShowDialog()
        BaseFirebird = 1
        Empresa = "0001"
        V_ExFuncVis = "S"
        V_VerificacaoSimples = "0"
        txtusuario.Text = Environment.UserName
        AbrirBanco()
        btn_pesquisaaServico.PerformClick()
    End Sub

    ' Mono leaves the forms disabled when a dialog disposes itself (the pickers do); .NET enables them again.
    Private Sub frm_inicial_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Not Enabled Then BeginInvoke(New MethodInvoker(AddressOf SegueDialogo))
    End Sub

    Private Sub SegueDialogo()
        For Each f As Form In Application.OpenForms
            If f.Modal Then AddHandler f.Disposed, AddressOf ReativaJanelas
        Next
    End Sub

    Private Sub ReativaJanelas(ByVal sender As Object, ByVal e As System.EventArgs)
        For Each f As Form In Application.OpenForms
            If f IsNot sender Then f.Enabled = True
        Next
    End Sub

    Private Sub btn_pesquisaaServico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_pesquisaaServico.Click
        cad_visitas.MdiParent = Me
        cad_visitas.Show()
    End Sub

    Private Sub btnBaixaCartao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBaixaCartao.Click
        frm_BaixaCartao.MdiParent = Me
        frm_BaixaCartao.Show()
    End Sub
End Class
