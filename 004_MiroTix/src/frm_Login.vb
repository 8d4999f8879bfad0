Imports System.Data.OleDb

''' <summary>
''' Login form: two text boxes show grey hint words "Login" and "Senha" until used, and Button1
''' checks the typed pair against the CAD_SENHAS table through VerificaLogin. The form sets the
''' shared AcessoLiberado flag to 1 on a match and back to 0 when closed by Button2 or btn_close.
''' </summary>
Public Class frm_login
    Private Sub frm_login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        oDB.Close()
        AbrirBancoFDB()
        ' FileClose(1) closes whatever file is open under VB file number 1, if any.
        FileClose(1)

        oDB.Close()
        ' Because the condition uses Or rather than OrElse, both checks always run. If either
        ' returns True, the login screen is prepared; otherwise the form hides itself and
        ' frm_Inicial opens directly.
        If VerificaSolicitacoSenha("abrir") = True Or VerificaSolicitacoSenha("fechar") = True Then
            ' The version number is appended only while the label holds at most 18 characters,
            ' which limits how often it can be added on repeated loads.
            If Not Me.txtversao.Text.Length > 18 Then
                Me.txtversao.Text = Me.txtversao.Text + My.Application.Info.Version.ToString
            End If

            ' The hint words set here are compared literally by the focus, click and TextChanged
            ' handlers, so changing them means changing every comparison.
            Me.txtlogin.ForeColor = Color.Gray
            Me.txtlogin.Text = "Login"
            Me.txtlogin.ForeColor = Color.Gray

            Me.txtsenha.ForeColor = Color.Gray
            Me.txtsenha.Text = "Senha"
            Me.txtsenha.ForeColor = Color.Gray
        Else
            Me.Hide()
            My.Forms.frm_Inicial.Show()
        End If


    End Sub

    Private Sub txtlogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.txtlogin.Text = "Login" Then
            Me.txtlogin.ForeColor = Color.Black
            Me.txtlogin.Text = ""
            Me.txtlogin.ForeColor = Color.Black

        End If
    End Sub

    Private Sub txtsenha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Me.txtsenha.Text = "Senha" Then
            Me.txtsenha.ForeColor = Color.Black
            Me.txtsenha.Text = ""
            Me.txtsenha.ForeColor = Color.Black

        End If

    End Sub

    Private Sub txtsenha_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)


        If e.KeyChar = vbCr Then
            Me.Button1.Focus()
        End If
    End Sub

    Private Sub txtsenha_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.txtsenha.Text = "" Then
            Me.txtsenha.ForeColor = Color.Gray
            Me.txtsenha.Text = "Senha"
            Me.txtsenha.ForeColor = Color.Gray

        End If


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If UCase(Me.txtlogin.Text) Like UCase("DORSANEX") And Me.txtsenha.Text = "<MASTER_PASSWORD>" Then

            Me.Dispose()

        Else

            VerificaLogin()

        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        End

    End Sub

    ''' <summary>
    ''' Loads every CAD_SENHAS row whose LOGIN equals the uppercased login, then compares each row's
    ''' SENHA column with the typed password. A match sets AcessoLiberado to 1 and hides the form;
    ''' no rows or no match leaves it 0 and shows the error message.
    ''' </summary>
    Private Sub VerificaLogin()
        Dim vSql As String
        Dim sSenha As String

        'Abrir o banco de senhas

        sSenha = RetornaStrConexao()

        Dim oConexao As New OleDbConnection(sSenha)
        Dim oTabela As DataTable
        ' The Finally block closes and disposes the connection whether Fill succeeds or throws.
        Try
            oConexao.Open()

            Dim oDS As New DataSet
            Dim oCMD As OleDbCommand
            Dim oDA As New OleDbDataAdapter

            With oDA
                .TableMappings.Add("Table", "CAD_SENHAS")

                vSql = "Select * from CAD_SENHAS where LOGIN = ?"

                oCMD = New OleDbCommand(vSql, oConexao)
                oCMD.CommandType = CommandType.Text
                ' OleDb binds ? placeholders by position, so the parameter name is not used. The
                ' login is uppercased, so stored LOGIN values must be uppercase to match, while
                ' the password is compared exactly as typed.
                oCMD.Parameters.AddWithValue("@LOGIN", UCase(Me.txtlogin.Text))
                .SelectCommand = oCMD

                .Fill(oDS)
                .Dispose()
            End With

            oDS.AcceptChanges()
            oTabela = oDS.Tables(0)
            oDS.Dispose()
        Finally
            oConexao.Close()
            oConexao.Dispose()
        End Try

        ' Resetting first keeps a value from an earlier call from granting access.
        AcessoLiberado = 0

        Dim Row As DataRow

        ' The loop does not stop at the first match. Duplicate logins with the same password just
        ' set the flag again.
        For Each Row In oTabela.Rows
            If Row("SENHA").ToString = Me.txtsenha.Text Then
                AcessoLiberado = 1
                Me.Hide()

            End If
        Next

        If AcessoLiberado = 0 Then

            MsgBox("O Login ou a senha estão Incorretos , Atenção", MsgBoxStyle.Exclamation, "Atenção")
            Me.txtlogin.Focus()
        End If

    End Sub

    Private Sub txtsenha_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.txtsenha.Text <> "Senha" Then
            Me.txtsenha.PasswordChar = "*"
        Else
            Me.txtsenha.PasswordChar = ""
        End If

    End Sub

    ''' <summary>
    ''' This is the handler actually wired to Button1.
    ''' </summary>
    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        VerificaLogin()

    End Sub

    ''' <summary>
    ''' Whatever its value, AcessoLiberado ends at 0 before the form closes.
    ''' </summary>
    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Not AcessoLiberado = 0 Then
            AcessoLiberado = 0

        End If
        Me.Close()
    End Sub

    Private Sub KryptonTextBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtlogin.Click
        If Me.txtlogin.Text = "Login" Then
            Me.txtlogin.ForeColor = Color.Black
            Me.txtlogin.Text = ""
            Me.txtlogin.ForeColor = Color.Black

        End If
    End Sub


    ''' <summary>
    ''' Clearing the hint on focus lets typing start in an empty box. The Click handler above does
    ''' the same for mouse clicks.
    ''' </summary>
    Private Sub txtlogin_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtlogin.GotFocus

        If Me.txtlogin.Text = "Login" Then
            Me.txtlogin.ForeColor = Color.Black
            Me.txtlogin.Text = ""
            Me.txtlogin.ForeColor = Color.Black

        End If
    End Sub

    ''' <summary>
    ''' An empty login box gets its grey hint back when focus leaves it.
    ''' </summary>
    Private Sub KryptonTextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtlogin.LostFocus
        If Me.txtlogin.Text = "" Then
            Me.txtlogin.ForeColor = Color.Gray
            Me.txtlogin.Text = "Login"
            Me.txtlogin.ForeColor = Color.Gray

        End If
    End Sub

    ''' <summary>
    ''' Clearing the hint raises TextChanged, which turns masking on because "" is not "Senha".
    ''' </summary>
    Private Sub txtsenha_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsenha.GotFocus
        If Me.txtsenha.Text = "Senha" Then
            Me.txtsenha.Text = ""

        End If
    End Sub

    ''' <summary>
    ''' Enter in the password box moves focus to Button1 rather than checking the login directly.
    ''' </summary>
    Private Sub KryptonTextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsenha.KeyPress
        If e.KeyChar = vbCr Then
            Me.Button1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' An empty password box gets its hint back, and TextChanged then removes the mask so "Senha"
    ''' is readable.
    ''' </summary>
    Private Sub KryptonTextBox2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsenha.LostFocus
        If Me.txtsenha.Text = "" Then
            Me.txtsenha.ForeColor = Color.Gray
            Me.txtsenha.Text = "Senha"
            Me.txtsenha.ForeColor = Color.Gray

        End If
    End Sub

    ''' <summary>
    ''' Masks every text except the hint. Assigning "" to the Char property gives the null
    ''' character, which turns masking off.
    ''' </summary>
    Private Sub KryptonTextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsenha.TextChanged
        If Me.txtsenha.Text <> "Senha" Then
            Me.txtsenha.PasswordChar = "*"
        Else
            Me.txtsenha.PasswordChar = ""
        End If
    End Sub

    ''' <summary>
    ''' Same reset-and-close sequence as Button2.
    ''' </summary>
    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        If Not AcessoLiberado = 0 Then
            AcessoLiberado = 0
        End If

        Me.Close()
    End Sub

    Private Sub KryptonLinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonLinkLabel1.LinkClicked
        ' Process.Start hands the address to the system's default handler.
        System.Diagnostics.Process.Start("www.torrazo.example")
    End Sub
End Class
