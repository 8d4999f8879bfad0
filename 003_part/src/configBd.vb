' Lets the user choose a database type, a database path, a photo folder and credentials, test the
' connection, and save them to the ini file in the startup folder. On load, the fields are filled
' from funcoes.ArqIni. Save and Test both run validarCampos first. Save writes the settings as
' lines in a fixed order. Test builds an OLE DB connection string on the shared oDB connection.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.IO

Public Class configBd

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub configBd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The type code "SQL" selects SqlServer and "FDB" selects Firebird. Any other value leaves
        ' the combo empty, which validarCampos then rejects.
        If funcoes.ArqIni(LinhaIni.TipoBD) = "SQL" Then
            Me.cmbTipoBanco.Text = "SqlServer"
        ElseIf funcoes.ArqIni(LinhaIni.TipoBD) = "FDB" Then
            Me.cmbTipoBanco.Text = "Firebird"
        End If

        Me.txtCaminho.Text = funcoes.ArqIni(LinhaIni.CaminhoBD)
        Me.txtCaminhoFoto.Text = funcoes.ArqIni(LinhaIni.CaminhoFoto)
        Me.txtUsuario.Text = funcoes.ArqIni(LinhaIni.Usuario)
        Me.txtSenha.Text = funcoes.ArqIni(LinhaIni.Senha)

    End Sub

    Private Sub btnSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click
        Dim msg As String = String.Empty


        If Not Me.validarCampos(msg) Then
            MsgBox(msg, MsgBoxStyle.Information, "Atenção")
        Else
            Using W As New StreamWriter(Application.StartupPath & "\" & "WelbeRa.ini")
                W.NewLine = vbCrLf ' the programs split the file on CRLF (clsBD.vb)

                ' Index 0 adds a "|SQL" suffix to the path and index 1 writes the path alone, so
                ' this suffix on the first line is the only place the database type is stored.
                Select Case Me.cmbTipoBanco.SelectedIndex
                    Case 0
                        W.WriteLine("[Caminho da Base de Dados ] - " & Me.txtCaminho.Text & "|SQL")
                    Case 1
                        W.WriteLine("[Caminho da Base de Dados ] - " & Me.txtCaminho.Text)
                End Select

                W.WriteLine("[Caminho do txt e Fotos   ] - " & Me.txtCaminhoFoto.Text)
                ' The lines are written in a fixed order: path, photo folder, this constant line,
                ' then the user and password only when a user is given.
                W.WriteLine("[Caminho do SAPEWIN       ] - C:\DorsanexTec\SAPwin")

                ' If the user field is empty, both the user and password lines are left out, even
                ' when a password was typed.
                If Not String.IsNullOrEmpty(Me.txtUsuario.Text) Then
                    W.WriteLine(Me.txtUsuario.Text)
                    W.WriteLine(Encrypt(Me.txtSenha.Text, False))
                End If


            End Using

            Me.Close()
        End If


    End Sub

    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click

        ' Dir returns "" when the ini file is missing, so closing before any save ends the whole
        ' application instead of only this form.
        If Dir(Application.StartupPath & "\" & "WelbeRa.ini") = "" Then
            End
        Else
            Me.Close()
        End If

    End Sub

    Private Sub btnTeste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTeste.Click
        Dim msg As String = String.Empty

        If Not Me.validarCampos(msg) Then
            MsgBox(msg, MsgBoxStyle.Information, "Atenção")
            Exit Sub
        End If

        ' oDB is shared, so it is closed first to allow its ConnectionString to be replaced.
        If oDB.State = ConnectionState.Open Then oDB.Close()
        Try

            If Me.cmbTipoBanco.Text = "SqlServer" Then
                ' An empty user or password falls back to a built-in value. IIf evaluates both
                ' branches, which is harmless here because both are plain strings.
                oDB.ConnectionString = "Provider=SQLOLEDB;" & _
                                      "Server=" & Me.txtCaminho.Text & ";" & _
                                      "Database=WelbeRa" & ";Uid=" & IIf(Me.txtUsuario.Text = "", "sa", Me.txtUsuario.Text) & _
                                      ";Pwd=" & IIf(Me.txtSenha.Text = "", "<senha>", Me.txtSenha.Text) & ";"
            Else

                ' The path is treated as a folder, and the database file name is appended to it.
                oDB.ConnectionString = "Provider=ZStyle IBOLE Provider;" & _
                                "Data Source=" & Me.txtCaminho.Text & "\Welbera.fdb;" & _
                                "UID=" & IIf(Me.txtUsuario.Text = "", "SYSDBA", Me.txtUsuario.Text) & ";" & _
                                "password=" & IIf(Me.txtSenha.Text = "", "masterkey", Me.txtSenha.Text)

            End If

            oDB.Open()
            MsgBox("CONEXÃO OK.", MsgBoxStyle.Information, "Atenção")
            ' After a successful open the connection is closed at once, so the test leaves it
            ' closed. On failure, focus returns to the path field.
            oDB.Close()
        Catch ex As Exception
            MsgBox("ERRO DE CONEXÃO COM O BANCO DE DADOS." & vbCr & ex.Message, MsgBoxStyle.Critical, "Atenção")
            Me.txtCaminho.Focus()
        End Try

    End Sub

    Private Sub cmbTipoBanco_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTipoBanco.SelectedIndexChanged
        ' Choosing SqlServer clears and disables the photo path, so it is saved empty.
        If Me.cmbTipoBanco.Text = "SqlServer" Then
            Me.txtCaminhoFoto.Text = String.Empty
            Me.txtCaminhoFoto.Enabled = False
        Else
            Me.txtCaminhoFoto.Enabled = True
        End If

    End Sub

    Private Function validarCampos(ByRef mensagemErro As String) As Boolean

        ' Either test catches a missing selection. The first invalid field gets focus, and both
        ' checks return the same message.
        If Me.cmbTipoBanco.Text = "" Or Me.cmbTipoBanco.SelectedIndex = -1 Then
            mensagemErro = "Preenchimento obrigatório."
            Me.cmbTipoBanco.Focus()

            Return False
        ElseIf Me.txtCaminho.Text = "" Then
            mensagemErro = "Preenchimento obrigatório."
            Me.txtCaminho.Focus()
            Return False

        End If

        Return True

    End Function



End Class
