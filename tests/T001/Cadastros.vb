' Shared steps of the register screens' tests: the state 001's main window leaves after login, and the clean-up.
Friend Module Cadastros

    ' A fresh database, company 0001 chosen in the main window and Module1.oDB open on the main database.
    Sub Prepara()
        Fecha(Application.OpenForms.Cast(Of Form).ToArray())
        Banco.Novo()
        Module1.Empresa = "0001"
        Module1.BaseFirebird = 1
        Dim ini = WelbeRa.My.MyProject.Forms.frm_inicial
        ini.txtempresa.Items.Clear()
        ini.txtempresa.Items.Add("0001 - Empresa")
        ini.txtempresa.SelectedIndex = 0
        Module1.AbrirBanco()
        Banco.Responder(DialogResult.Yes)
    End Sub

    ' Closes the screens and the connections they left open, so the next test can make its database again.
    Sub Fecha(ByVal ParamArray telas() As Form)
        For Each f In telas
            f.Close()
        Next
        Module1.oDB.Close()
        Module1.Conexao.Close()
        FirebirdSql.Data.FirebirdClient.FbConnection.ClearAllPools()
    End Sub

    ' Runs a handler that no control of the test can fire (a combo click, a key, a grid cell).
    Sub Chama(ByVal f As Object, ByVal metodo As String, ByVal e As EventArgs)
        f.GetType().GetMethod(metodo, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {f, e})
    End Sub

End Module
