''' <summary>
''' Report screen for a range of employee codes of the current company: fills RELATORIO_FUNCIONARIOS,
''' shows RelatoriodeFuncionarios, then clears the temporary data.
''' </summary>
Public Class ChamaRelatoriodeFuncionarios

    Private Sub btnGerar_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGerar.LinkClicked
        FecharBanco()
        GeraBDTemp()
        ' Codes are bounded as eight-digit text: "25" becomes "00000025", and empty or non-numeric
        ' input gives Val 0, so "00000000". The text comparison follows numeric order only when
        ' stored codes are padded the same way. The sector shows Cad_Setor1's description when one
        ' matches for the same company, and otherwise the raw f.Setor value.
        GeraTabelaRelatorio("RELATORIO_FUNCIONARIOS", "CODIGO, NOME, CRACHA, SETOR, EMPRESA, ENDERECO, CNPJ, CODEMPRESA", _
            "Select f.Codigo, f.Nome, f.Cracha, coalesce(s.Descricao, f.Setor), e.Razao, coalesce(e.Endereco, '') || ', ' || coalesce(e.UF, ''), e.CNPJ, f.CodEmpresa" _
            & " from Cad_Funcionarios f left join Cad_Setor1 s on s.Codigo = f.Setor and s.CodEmpresa = f.CodEmpresa left join Cad_Empresas e on e.CodEmpresa = f.CodEmpresa" _
            & " where f.CodEmpresa = ? and f.Codigo >= ? and f.Codigo <= ? order by " & IIf(checkAlfabetica.Checked, "f.Nome", "f.Codigo"), _
            Empresa & "", Format(Val(txtCodigoIni.Text), "00000000"), Format(Val(txtCodigoFim.Text), "00000000"))
        ' My.Forms returns the default instance, so the same RelatoriodeFuncionarios form is
        ' reused between runs unless it has been disposed.
        My.Forms.RelatoriodeFuncionarios.ShowDialog()
        Me.Dispose()
        LimpaBDTemp()
    End Sub

    Private Sub btnCancelar_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.LinkClicked, btnFechar.Click
        Me.Close()
    End Sub

    Private Sub hdkRelFuncionarios_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdkRelFuncionarios.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Left Then moverForm(Me)
    End Sub
End Class
