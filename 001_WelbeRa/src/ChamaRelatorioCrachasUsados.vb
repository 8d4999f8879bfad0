''' <summary>
''' Report screen for the current company's badges with Usado = 'S': fills RELATORIO_CRACHAS_USADO and
''' shows it, then clears the temporary data. ChamaRelatorioCrachaNaoUsado does the same for 'N'.
''' </summary>
Public Class ChamaRelatorioCrachasUsados
    ''' <summary>
    ''' Field initializers run in this class's constructor before ChamaRelatorioCrachaNaoUsado's
    ''' constructor body, so that class's "N" and table name replace these defaults and one btnGerar
    ''' handler serves both reports.
    ''' </summary>
    Protected Usado As String = "S"
    Protected Tabela As String = "RELATORIO_CRACHAS_USADO"

    Private Sub btnGerar_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGerar.LinkClicked
        Dim rel As New RelatorioTabela
        FecharBanco()
        GeraBDTemp()
        ' Empresa & "" turns a Nothing Empresa into an empty string, so the company parameter is
        ' never null.
        GeraTabelaRelatorio(Tabela, "CODIGOCRACHA, DESCRICAO, CODIGO, CODEMPRESA, RAZAO, ENDERECO, CNPJ", _
            "Select c.CodigoCracha, c.Descricao, c.Codigo, c.CodEmpresa, e.Razao, coalesce(e.Endereco, '') || ', ' || coalesce(e.UF, ''), e.CNPJ" _
            & " from Cad_Crachas c left join Cad_Empresas e on e.CodEmpresa = c.CodEmpresa where c.Usado = ? and c.CodEmpresa = ? order by c.CodigoCracha", _
            Usado, Empresa & "")
        rel.Tabela = Tabela
        rel.Text = hdkRelCrachas.Values.Heading
        rel.ShowDialog()
        ' ShowDialog has returned by this point, so the report window is already closed before
        ' this form is disposed and LimpaBDTemp runs.
        Me.Dispose()
        LimpaBDTemp()
    End Sub

    Private Sub btnCancelar_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.LinkClicked, btnFechar.Click
        Me.Close()
    End Sub

    Private Sub hdkRelCrachas_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdkRelCrachas.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Left Then moverForm(Me)
    End Sub
End Class
