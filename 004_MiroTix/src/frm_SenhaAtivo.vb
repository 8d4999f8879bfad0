Imports System.Data.SqlClient
Public Class frm_SenhaAtivo

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        Me.Close()
        SenhaOK = "N"
    End Sub

    ''' <summary>
    ''' Appends one line, shaped "date - time | Msg", to Log.txt in the application's startup
    ''' folder. Append mode creates the file if it is missing. File number 1 is closed in Finally,
    ''' so a failed write does not leave it open for the next call.
    ''' </summary>
    Public Sub Log(ByVal Msg As String)
        Dim P_Log As String


        P_Log = Application.StartupPath & "\Log.txt"

        FileOpen(1, P_Log, OpenMode.Append)
        Try
            PrintLine(1, Today.ToShortDateString & " - " & DateTime.Now.ToLongTimeString & " | " & Msg)
        Finally
            FileClose(1)
        End Try
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        VerificaLogin()

    End Sub

    ''' <summary>
    ''' Looks up the typed login and compares the stored SENHA value with the typed password.
    ''' SenhaOK becomes "S" only on a match; a missing row or a wrong password leaves it "N".
    ''' </summary>
    Private Sub VerificaLogin()

            ' The third EquipConfigPadrao entry picks the column matched here (LOGIN when "N",
            ' Usuario otherwise). ExecutaPesquisa uses the same test to pick the connection
            ' string, so the two must stay in step.
            If EquipConfigPadrao(3) = "N" Then
                ' The login is uppercased and each single quote is doubled, so O'Neil is sent as
                ' 'O''NEIL' inside the literal.
                ExecutaPesquisa("Select * from CAD_SENHAS where LOGIN = " & "'" & Replace(UCase(txtlogin.Text), "'", "''") & "'")
            Else
                ExecutaPesquisa("Select * from CAD_SENHAS where Usuario = " & "'" & Replace(UCase(txtlogin.Text), "'", "''") & "'")
            End If

            SenhaOK = "N"
            ' Only the first returned row is checked; any further rows with the same login are
            ' ignored.
            If DR.Read Then

                ' Unlike the login, the password is compared exactly as typed, without
                ' uppercasing.
                If DR("SENHA") = txtsenha.Text Then
                    SenhaOK = "S"
                    Log("Usuário: " & txtlogin.Text & " - Equipamento " & V_Eq & " " & V_HabDesab)
                    txtlogin.Text = ""
                    txtsenha.Text = ""
                    ' Close does not end this method, so after a match the reader and connection
                    ' below are still closed.
                    Me.Close()
                End If
            End If
            ' Both are closed on every path before the message, because ExecutaPesquisa reopens
            ' the shared connection on the next attempt.
            DR.Close()
            Conexao.Close()
            If SenhaOK = "N" Then
                MsgBox("O Login ou a senha estão Incorretos , Atenção", MsgBoxStyle.Exclamation, "Atenção")

                txtlogin.Focus()
            End If

    End Sub
    ''' <summary>
    ''' Runs the query on the shared Conexao and Comando and leaves the open reader in DR, which the
    ''' caller must close along with the connection. Closing first allows the connection string to
    ''' be replaced.
    ''' </summary>
    Private Sub ExecutaPesquisa(ByVal Pesquisa As String)
        Conexao.Close()
        If EquipConfigPadrao(3) = "N" Then
            Conexao.ConnectionString = RetornaStrConexao()
            Comando.Connection = Conexao
            Comando.CommandText = Pesquisa
            Conexao.Open()
            DR = Comando.ExecuteReader()
        Else
            Conexao.ConnectionString = RetornaStrConexaoSAPEwin()
            Comando.Connection = Conexao
            Comando.CommandText = Pesquisa
            Conexao.Open()
            DR = Comando.ExecuteReader()
        End If

    End Sub

    Private Sub frm_SenhaAtivo_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtlogin.Focus()
    End Sub

    ''' <summary>
    ''' Gray placeholder text; the focus and click handlers below clear it on entry and restore it
    ''' when a box is left empty.
    ''' </summary>
    Private Sub frm_SenhaAtivo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtlogin.Text = "Login"
        txtlogin.ForeColor = Color.Gray

        txtsenha.Text = "Senha"
        txtsenha.ForeColor = Color.Gray
    End Sub

    Private Sub KryptonTextBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtlogin.Click

        If txtlogin.Text = "Login" Then
            txtlogin.ForeColor = Color.Black
            txtlogin.Text = ""
            txtlogin.ForeColor = Color.Black
        End If
    End Sub

    Private Sub txtlogin_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtlogin.GotFocus
        ' Selects the existing text so typing replaces it.
        txtlogin.SelectionStart = 0
        txtlogin.SelectionLength = 200

        If txtlogin.Text = "Login" Then
            txtlogin.ForeColor = Color.Black
            txtlogin.Text = ""
            txtlogin.ForeColor = Color.Black
        End If
    End Sub

    Private Sub KryptonTextBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtlogin.LostFocus

        If txtlogin.Text = "" Then
            txtlogin.ForeColor = Color.Gray
            txtlogin.Text = "Login"
            txtlogin.ForeColor = Color.Gray
        End If
    End Sub

    Private Sub txtsenha_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsenha.GotFocus
        txtsenha.SelectionStart = 0
        txtsenha.SelectionLength = 200

        If txtsenha.Text = "Senha" Then
            txtsenha.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter (character 13) in the password box submits the same way as Button1.
    ''' </summary>
    Private Sub KryptonTextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsenha.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then
            VerificaLogin()
        End If

    End Sub

    Private Sub KryptonTextBox2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsenha.LostFocus

        If txtsenha.Text = "" Then
            txtsenha.ForeColor = Color.Gray
            txtsenha.Text = "Senha"
            txtsenha.ForeColor = Color.Gray
        End If
    End Sub

    ''' <summary>
    ''' Shows the placeholder readable, and masks any other content with asterisks.
    ''' </summary>
    Private Sub KryptonTextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsenha.TextChanged

        If txtsenha.Text = "Senha" Then
            txtsenha.PasswordChar = ""
        Else
            txtsenha.PasswordChar = "*"
        End If
    End Sub

    ''' <summary>
    ''' Same as btn_close: closes and reports failure through SenhaOK.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        SenhaOK = "N"
    End Sub

    Private Sub txtlogin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtlogin.TextChanged

    End Sub
End Class
