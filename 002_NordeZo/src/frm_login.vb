''' <summary>
''' Runs the login window. Gray placeholder texts "Login" and "Senha" fill empty fields, and the
''' focus and click handlers clear or restore them. The Enter key in the password field or the login
''' button calls VerificaLogin, which queries cad_senhas and also requires the manutencaobio flag.
''' On success it shows frmManutencaoBiometria, stores the credentials in Usuario and Senha, and
''' hides this form. Pressing the left button on the header and then moving the mouse calls
''' moverForm once.
''' </summary>
Public Class frm_login
    Private Sub frm_login_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Build is read as days after 01/01/2000 and Revision as two-second steps after midnight.
        ' For example, Build 100 gives 20000410, and Revision 1800 is 3600 seconds, which gives
        ' 0100.
        lblVersao.Text = lblVersao.Text & My.Application.Info.Version.Major & "." & _
        My.Application.Info.Version.MajorRevision & "-" & _
        Format(CDate("01/01/2000").AddDays(My.Application.Info.Version.Build), "yyyyMMdd") & "." & _
        Format(CDate("00:00").AddSeconds(My.Application.Info.Version.Revision * 2), "HHmm")

        ' Both fields start with their placeholder in gray, which the focus and click handlers
        ' later compare against.
        txtLogin.ForeColor = Color.Gray
        txtLogin.Text = "Login"
        txtLogin.ForeColor = Color.Gray
        txtSenha.ForeColor = Color.Gray
        txtSenha.Text = "Senha"
        txtSenha.ForeColor = Color.Gray
    End Sub
    Private Sub txtsenha_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSenha.LostFocus
        ' An empty field goes back to the gray placeholder, which re-enters TextChanged and
        ' unmasks it.
        If txtSenha.Text = "" Then
            txtSenha.ForeColor = Color.Gray
            txtSenha.Text = "Senha"
            txtSenha.ForeColor = Color.Gray
        End If
    End Sub
    Private Sub txtSenha_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSenha.TextChanged
        ' Only the exact placeholder text is shown unmasked, so a typed password that happens to
        ' equal "Senha" is also shown.
        If txtSenha.Text = "Senha" Then
            txtSenha.PasswordChar = ""
        Else
            txtSenha.PasswordChar = "*"
        End If
    End Sub
    Private Sub txtsenha_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If txtSenha.Text = "Senha" Then
            txtSenha.ForeColor = Color.Black
            txtSenha.Text = ""
            txtSenha.ForeColor = Color.Black
        End If
    End Sub
    Private Sub txtLogin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLogin.Click
        If txtLogin.Text = "Login" Then
            txtLogin.ForeColor = Color.Black
            txtLogin.Text = ""
            txtLogin.ForeColor = Color.Black
        End If
    End Sub
    Private Sub txtLogin_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLogin.GotFocus
        If txtLogin.Text = "Login" Then
            txtLogin.ForeColor = Color.Black
            txtLogin.Text = ""
            txtLogin.ForeColor = Color.Black
        End If
    End Sub
    Private Sub txtLogin_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLogin.LostFocus
        If txtLogin.Text = "" Then
            txtLogin.ForeColor = Color.Gray
            txtLogin.Text = "Login"
            txtLogin.ForeColor = Color.Gray
        End If
    End Sub
    Private Sub txtSenha_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSenha.GotFocus
        If txtSenha.Text = "Senha" Then
            ' Clearing the text fires TextChanged, which turns masking on before the user types.
            txtSenha.Text = ""
        End If
    End Sub
    Private Sub txtSenha_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSenha.KeyPress
        ' Chr(13) is Enter, so pressing Enter submits the same way a button click does.
        If e.KeyChar = Chr(13) Then
            btnLogin.Focus()
            Call btnLogin_Click(Me, e)
        End If
    End Sub
    Private Sub lblLinkDorsanex_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLinkDorsanex.LinkClicked
        System.Diagnostics.Process.Start("www.fornecedor.example")
    End Sub
    Private Sub btnLogin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        If (VerificaLogin()) Then
            frmManutencaoBiometria.Visible = True
            ' The login is stored upper-cased, matching the UCase applied in the query.
            Usuario = txtLogin.Text.ToUpper()
            Senha = txtSenha.Text
            ' The form is hidden, not closed.
            Me.Hide()
        End If

    End Sub
    Private Sub btnSair_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSair.Click
        End
    End Sub
    Private Sub btnFechar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        End
    End Sub

    Private Function VerificaLogin() As Boolean
        Dim bd As New clsBD
        Dim dt_login As DataTable
        ' Single quotes are doubled to keep them inside the SQL literals. The login is compared
        ' upper-cased, and the password as typed.
        dt_login = bd.RetornaTabela("SELECT * FROM cad_senhas WHERE login = '" & UCase(txtLogin.Text).Replace("'", "''") & "' AND senha = '" & txtSenha.Text.Replace("'", "''") & "'", True)
        If Not dt_login.Rows.Count >= 1 Then
            MsgBox("O Login e/ou a Senha estão Incorretos.", MsgBoxStyle.Exclamation, "Atenção")
            txtLogin.Focus()
            Return False
        ElseIf dt_login.Rows(0)("manutencaobio").ToString() <> "S" Then
            MsgBox("O Login não tem permissão para acessar esse programa.", MsgBoxStyle.Exclamation, "Atenção")
            txtLogin.Focus()
            Return False
        Else
            Return True
        End If

    End Function
    Private Sub arrastaFormulario(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Call moverForm(Me)
        End If
        ' The handler unhooks itself, so each left press moves the form at most once.
        RemoveHandler hdrManutencaoBio.MouseMove, AddressOf arrastaFormulario
    End Sub
    Private Sub hdrManutencaoBio_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdrManutencaoBio.MouseDown
        If e.Button = MouseButtons.Left Then
            ' Removing the handler first keeps a repeated press without movement from attaching it
            ' twice.
            RemoveHandler hdrManutencaoBio.MouseMove, AddressOf arrastaFormulario
            AddHandler hdrManutencaoBio.MouseMove, AddressOf arrastaFormulario
        End If
    End Sub

End Class
