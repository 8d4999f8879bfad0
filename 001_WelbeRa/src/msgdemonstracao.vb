''' <summary>
''' A notice form that closes when the form itself or any of its seven labels is clicked; loading
''' adds nothing.
''' </summary>
Public Class msgdemonstracao

    Private Sub msgdemonstracao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click, Label7.Click, Label6.Click, Label5.Click, Label4.Click, Label3.Click, Label2.Click, Label1.Click
        Me.Close()
    End Sub

    Private Sub msgdemonstracao_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
