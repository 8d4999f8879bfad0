''' <summary>
''' Login window that gates access to the main form. The two text boxes show grey placeholder text
''' ("Login", "Senha"), which is cleared on focus or click and restored when a box is left empty.
''' The password box is masked whenever its text differs from the placeholder. The login button, or
''' Enter in the password box, runs VerificaLogin against the shared BD object. On success it shows
''' Principal and hides this form. Dragging the header moves the window through a MouseMove handler
''' that each MouseDown attaches.
''' </summary>
Public Class frm_login
    ''' <summary>
    ''' Shared, so every instance of this form uses the same clsBD object.
    ''' </summary>
    Private Shared BD As New clsBD


    Private Sub frm_login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Dir returns an empty string when the file is absent, so the configuration dialog opens
        ' modally before the rest of the form is set up.
        If Dir(Application.StartupPath & "\WelbeRa.ini") = "" Then
            configBd.ShowDialog()
        End If

        ' Build is read as days after 1 Jan 2000 and Revision as two-second units after midnight.
        ' For example, Build 100 and Revision 1800 give "20000410" and "0100".
        lblVersao.Text = lblVersao.Text & My.Application.Info.Version.Major & "." & My.Application.Info.Version.MajorRevision & "-" & Format(CDate("01/01/2000").AddDays(My.Application.Info.Version.Build), "yyyyMMdd") & "." & Format(CDate("00:00").AddSeconds(My.Application.Info.Version.Revision * 2), "HHmm")

        ' Placeholder state: grey text whose content equals the field's label.
        txtLogin.ForeColor = Color.Gray
        txtLogin.Text = "Login"
        txtLogin.ForeColor = Color.Gray

        txtSenha.ForeColor = Color.Gray
        txtSenha.Text = "Senha"
        txtSenha.ForeColor = Color.Gray
    End Sub

    Private Sub txtsenha_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSenha.LostFocus
        If txtSenha.Text = "" Then
            txtSenha.ForeColor = Color.Gray
            txtSenha.Text = "Senha"
            txtSenha.ForeColor = Color.Gray
        End If
    End Sub

    Private Sub txtSenha_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSenha.TextChanged
        ' Any text other than the exact placeholder is masked, including the user's typing. The
        ' placeholder itself stays readable.
        If txtSenha.Text <> "Senha" Then
            txtSenha.PasswordChar = "*"
        Else
            txtSenha.PasswordChar = ""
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
        ' Both GotFocus and Click clear the placeholder, so tabbing in and clicking behave alike.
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
            ' Clearing the text raises TextChanged, which turns masking on.
            txtSenha.Text = ""
        End If
    End Sub

    Private Sub txtSenha_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSenha.KeyPress
        ' Enter submits through the same path as the login button.
        If e.KeyChar = Chr(Keys.Enter) Then
            btnLogin_Click(Me, EventArgs.Empty)
        End If

    End Sub

    Private Sub lblLinkDorsanex_LinkClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblLinkDorsanex.LinkClicked
        Process.Start("www.empresa-exemplo.example")
    End Sub

    Private Sub btnLogin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        ' This form is hidden rather than closed after a successful login.
        If VerificaLogin() = True Then
            Principal.Visible = True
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
        Dim strSQL As String
        Dim dtbl As DataTable

        ' The login is upper-cased, but the password is compared as typed. Quotes are doubled so
        ' they stay inside the SQL literal, for example O'Neil becomes 'O''NEIL'.
        strSQL = "SELECT * FROM cad_senhas WHERE login = '" & Replace(UCase(txtLogin.Text), "'", "''") & "' AND senha = '" & Replace(txtSenha.Text, "'", "''") & "'"
        dtbl = BD.RetornaTabela(strSQL)
        If dtbl.Rows.Count < 1 Then
            MsgBox("O Login e/ou a Senha estão Incorretos.", MsgBoxStyle.Exclamation, "Atenção")
            txtLogin.Focus()
            VerificaLogin = False
            Exit Function
        End If
        ' Only the first matching row is checked. Any value other than exactly "S" denies access,
        ' including a null, whose ToString is empty.
        If dtbl.Rows(0)("baixabalanca").ToString() <> "S" Then
            MsgBox("O Login não tem permissão para acessar esse programa.", MsgBoxStyle.Exclamation, "Atenção")
            txtLogin.Focus()
            VerificaLogin = False
            Exit Function
        End If
        VerificaLogin = True
    End Function


    Private Sub arrastaFormulario(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Funcoes.moverForm(Me)
        End If
        ' The handler removes itself after one move, so each MouseDown allows a single moverForm
        ' call.
        RemoveHandler Me.hdrBaixa.MouseMove, AddressOf arrastaFormulario
    End Sub

    Private Sub hdrManutencaoBio_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdrBaixa.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Removing before adding keeps at most one subscription when MouseDown fires
            ' repeatedly.
            RemoveHandler Me.hdrBaixa.MouseMove, AddressOf arrastaFormulario
            AddHandler Me.hdrBaixa.MouseMove, AddressOf arrastaFormulario
        End If
    End Sub

End Class
