' Guards a fixed statement deleting every row of controle behind a password; the button and Enter
' in the password box share one check, then ExecutarComando runs it and the form closes.
Imports System.Windows.Forms

Public Class frmSenhaExeCmd

    Private Sub btnExecutarComando_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExecutarComando.Click

        If (txtSenha.Text = "dorsanex") Then
            Dim cmd As String = String.Empty

            cmd = "delete from controle"

            Call ExecutarComando(cmd)

            MsgBox("Comando executado com sucesso.", , "Ok")
            Me.Close()

        Else
            MsgBox("Senha incorreta. Tente novamente.", MsgBoxStyle.Exclamation, "Atenção")

            txtSenha.Focus()
            ' On a wrong password the form stays open with the text selected, so typing replaces
            ' it at once.
            txtSenha.SelectAll()

        End If
    End Sub

    Private Sub txtSenha_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSenha.KeyPress
        Select Case e.KeyChar

            Case ChrW(Keys.Enter)
                btnExecutarComando.Focus()
                Call btnExecutarComando_Click(Me, e)

        End Select
    End Sub
End Class
