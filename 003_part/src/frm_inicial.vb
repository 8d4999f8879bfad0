' Main form of the visitor desk: opens the database and the visit screen.
Public Class frm_inicial

    Private Sub frm_inicial_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Dir(Application.StartupPath & "\WelbeRa.ini") = "" Then configBd.ShowDialog()
        BaseFirebird = 1
        ' The company 001 takes at its start: the first registered one, or the demo company 0001 when there is none.
        Dim empresas = retTabela("Select CodEmpresa from Cad_Empresas order by CodEmpresa")
        Empresa = If(empresas.Rows.Count > 0, empresas.Rows(0)(0).ToString, "0001")
        V_ExFuncVis = "S"
        V_VerificacaoSimples = "0"
        txtusuario.Text = Environment.UserName
        AbrirBanco()
        btn_pesquisaaServico.PerformClick()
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
