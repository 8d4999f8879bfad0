Imports VB = Microsoft.VisualBasic
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D

Public Class frm_login

    Dim AcessoLiberado As String

    Private Sub frm_login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Builds the version label from the assembly version: Major and MajorRevision, then Build
        ' read as days after 1 Jan 2000 and Revision as two-second steps after midnight. For
        ' example, Build 100 gives "20000410" and Revision 21600 gives 43200 seconds, so "1200".
        Me.txtversao.Text = txtversao.Text & _
        My.Application.Info.Version.Major & "." & _
        My.Application.Info.Version.MajorRevision & "-" & _
        Format(CDate("01/01/2000").AddDays(My.Application.Info.Version.Build), "yyyyMMdd") & "." & _
        Format(CDate("00:00").AddSeconds(My.Application.Info.Version.Revision * 2), "HHmm")

        ' Gray text acts as a placeholder; the click and focus handlers below clear it and restore
        ' it.
        Me.txtlogin.ForeColor = System.Drawing.Color.Gray
        Me.txtlogin.Text = "Login"
        Me.txtlogin.ForeColor = System.Drawing.Color.Gray
        Me.txtsenha.ForeColor = System.Drawing.Color.Gray
        Me.txtsenha.Text = "Senha"
        Me.txtsenha.ForeColor = System.Drawing.Color.Gray


    End Sub

    Private Sub VerificaLogin()

        ' Looks up every CAD_SENHAS row whose LOGIN matches the upper-cased login text, then
        ' compares each row's SENHA with the password box.
        Dim strConexao As String = funcoes.RetornaStrConexao
        Dim cnnCliente As OleDbConnection = New OleDbConnection(strConexao)
        cnnCliente.Open()

        Dim datSet As DataSet = New DataSet()
        Dim datAdapter As OleDbDataAdapter = New OleDbDataAdapter()

        ' The Finally block closes the connection even if Fill throws, but the exception still
        ' reaches btnLogin_Click.
        Try
        With datAdapter
            ' Mapping "Table" to CAD_SENHAS names the filled table, which is then read back as
            ' Tables(0).
            .TableMappings.Add("Table", "CAD_SENHAS") 'nome da tabela da consulta

            Dim strSQL As String = "Select * from CAD_SENHAS where LOGIN = ?"

            'Montar um Command para concluir o Select
            Dim cmdCliente As OleDbCommand = New OleDbCommand(strSQL, cnnCliente)
            cmdCliente.CommandType = CommandType.Text
            ' OleDb binds parameters by position to the "?" marks, so the name here is only a
            ' label. Only the login is upper-cased; the password is compared exactly as typed.
            cmdCliente.Parameters.AddWithValue("LOGIN", UCase(txtlogin.Text))

            .SelectCommand = cmdCliente
            .Fill(datSet)
            .Dispose()

        End With
        Finally
            cnnCliente.Close()
        End Try

        datSet.AcceptChanges()
        ' Fill creates the table even when no row matches, so an unknown login simply gives zero
        ' rows and the loop below never runs.
        Dim dtbTabelaDados As DataTable = datSet.Tables(0)


        datSet.Dispose()
        cnnCliente.Close()

        'se o select s/ retornar dados, significa q ñ é um cliente cadastrado

        Dim dtrLinha As DataRow

        ' The flag is reset on every attempt, so a previous success cannot carry over.
        AcessoLiberado = 0
        For Each dtrLinha In dtbTabelaDados.Rows
            If dtrLinha("SENHA").ToString = txtsenha.Text Then 'SE SENHA E LOGIN OK
                AcessoLiberado = 1

                ' The login form is hidden, not closed, so the application keeps running behind
                ' frm_inicial.
                frm_inicial.Visible = True
                Me.Hide()


            End If

        Next

        If AcessoLiberado = 0 Then

            MsgBox("O Login ou a Senha estão Incorretos.", MsgBoxStyle.Exclamation, "Atenção")

            txtlogin.Focus()

        End If

    End Sub


    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click

        'verificar se existe usuarios e se a senha está correta e se o usuário está liberado para entras no sistema
        frm_inicial.txtusuario.Text = "Usuario: " & txtlogin.Text


        VerificaLogin()


    End Sub

    Private Sub btnSair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSair.Click
        End
    End Sub



    Private Sub txtlogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtlogin.Click

        If txtlogin.Text = "Login" Then
            txtlogin.ForeColor = System.Drawing.Color.Black
            txtlogin.Text = ""
            txtlogin.ForeColor = System.Drawing.Color.Black
        End If

    End Sub

    Private Sub txtlogin_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtlogin.GotFocus

        ' Entering the box by Tab is handled here, because the Click handler covers only mouse
        ' clicks.
        If txtlogin.Text = "Login" Then
            txtlogin.ForeColor = System.Drawing.Color.Black
            txtlogin.Text = ""
            txtlogin.ForeColor = System.Drawing.Color.Black
            txtlogin.SelectAll()
        End If

    End Sub

    Private Sub txtlogin_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtlogin.LostFocus

        ' An empty box gets its placeholder back when focus leaves.
        If txtlogin.Text = "" Then
            txtlogin.ForeColor = System.Drawing.Color.Gray
            txtlogin.Text = "Login"
            txtlogin.ForeColor = System.Drawing.Color.Gray
        End If

    End Sub

    Private Sub txtsenha_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsenha.GotFocus
        If txtsenha.Text = "Senha" Then
            txtsenha.Text = ""
        End If
    End Sub

    Private Sub txtsenha_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtsenha.KeyPress

        ' Pressing Enter (character 13) in the password box submits the form, just as a click on
        ' the button does.
        If e.KeyChar = Chr(13) Then

            btnLogin.Focus()
            btnLogin_Click(Me, e)
        End If

    End Sub

    Private Sub txtsenha_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsenha.LostFocus
        If txtsenha.Text = "" Then
            txtsenha.ForeColor = System.Drawing.Color.Gray
            txtsenha.Text = "Senha"
            txtsenha.ForeColor = System.Drawing.Color.Gray
        End If
    End Sub

    Private Sub txtsenha_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtsenha.TextChanged
        ' The placeholder "Senha" stays readable; any other text is masked. The empty string
        ' converts to the null character, which turns masking off.
        If txtsenha.Text <> "Senha" Then
            txtsenha.PasswordChar = "*"
        Else
            txtsenha.PasswordChar = ""
        End If
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_close.Click
        End
    End Sub

    Private Sub lblLinkDorsanex_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblLinkDorsanex.LinkClicked
        Process.Start("www.empresa-exemplo.example")
    End Sub

    ''' <summary>
    ''' Hands off to moverForm on a left-button move, then detaches itself, so it runs at most once
    ''' per mouse-down.
    ''' </summary>
    Private Sub arrastaFormulario(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            moverForm(Me)
        End If
        RemoveHandler KryptonHeader1.MouseMove, AddressOf arrastaFormulario
    End Sub

    Private Sub KryptonHeader1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles KryptonHeader1.MouseDown
        If e.Button = MouseButtons.Left Then

            ' Removing the handler before adding it keeps repeated mouse-downs from attaching it
            ' more than once.
            RemoveHandler KryptonHeader1.MouseMove, AddressOf arrastaFormulario
            AddHandler KryptonHeader1.MouseMove, AddressOf arrastaFormulario

        End If
    End Sub

End Class
