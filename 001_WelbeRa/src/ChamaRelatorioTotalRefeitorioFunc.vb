''' <summary>
''' Dialog that collects code, sector and date ranges and opens RelatorioTotalRefeitorioFunc as a
''' modal report. Code and sector boxes are zero-padded to a fixed width when they lose focus, so
''' the generate handler can compare the ranges as strings. Generating calls FecharBanco and
''' GeraBDTemp, validates the inputs, then calls LimpaBDTemp. A left press on hdKTotalRefFunc
''' attaches a one-shot MouseMove handler that passes the form to moverForm.
''' </summary>
Public Class ChamaRelatorioTotalRefeitorioFunc

    Private Sub txtcodigoini_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoIni.LostFocus
        ' Val keeps only the leading number, so "123" becomes "00000123" and an empty box becomes
        ' "00000000".
        txtCodigoIni.Text = Format(Val(txtCodigoIni.Text), "00000000")
    End Sub

    Private Sub txtcodigofinal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoFim.LostFocus
        txtCodigoFim.Text = Format(Val(txtCodigoFim.Text), "00000000")
    End Sub

    Private Sub txtsetorini_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetorIni.LostFocus
        txtSetorIni.Text = Format(Val(txtSetorIni.Text), "000000")
    End Sub

    Private Sub txtsetorFim_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSetorFim.LostFocus
        txtSetorFim.Text = Format(Val(txtSetorFim.Text), "000000")
    End Sub

    Private Sub ChamaRelatorioTotalRefeitorioFunc_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the end date gets a default, today's date.
        dtpDataFim.Text = Today.ToShortDateString
    End Sub

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    Private Sub btn_cancelar_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.LinkClicked
        Me.Close()
    End Sub

    Private Sub btn_gerar_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGerar.LinkClicked
        FecharBanco()
        GeraBDTemp()

        If IsDate(CDate(dtpDataIni.Text)) And IsDate(CDate(dtpDataFim.Text)) Then
            If txtCodigoIni.Text <> "" And txtCodigoFim.Text <> "" And dtpDataIni.Text <> "" And dtpDataFim.Text <> "" Then
                ' Text comparison agrees with numeric order only because both boxes are padded to
                ' equal width: "00000020" <= "00000100" holds, while "20" <= "100" would not.
                If txtCodigoIni.Text <= txtCodigoFim.Text Then
                    If CDate(dtpDataIni.Text) <= CDate(dtpDataFim.Text) Then
                        If txtSetorIni.Text <= txtSetorFim.Text And txtSetorIni.Text <> "" And txtSetorFim.Text <> "" Then
                            ' ShowDialog blocks until the report closes, and this form is then
                            ' disposed before LimpaBDTemp runs.
                            RelatorioTotalRefeitorioFunc.ShowDialog()
                            Me.Dispose()
                        Else
                            MsgBox("O setor inicial não pode ser maior que o final, e não pode ficar em branco.", MsgBoxStyle.Information, "Atenção")
                        End If

                    Else
                        MsgBox("A data inicial não pode ser maior que a final, e não pode estar em branco.", MsgBoxStyle.Information, "Atenção")
                    End If
                Else
                    MsgBox("O código inicial não pode ser maior que o final, e não pode ficar em branco.", MsgBoxStyle.Information, "Atenção")
                End If
            Else
                MsgBox("O código inicial não pode ser maior que o final, e não pode ficar em branco.", MsgBoxStyle.Information, "Atenção")
            End If
        End If
        ' Runs after the report closes and after any of the validation messages alike.
        LimpaBDTemp()
    End Sub

    Private Sub arrastaFormulario(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            moverForm(Me)
        End If
        ' Detaching after one call means each press moves the form through moverForm at most once.
        RemoveHandler hdKTotalRefFunc.MouseMove, AddressOf arrastaFormulario
    End Sub

    Private Sub hdKTotalRefFunc_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdKTotalRefFunc.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Removing before adding stops repeated presses from stacking duplicate MouseMove
            ' handlers.
            RemoveHandler hdKTotalRefFunc.MouseMove, AddressOf arrastaFormulario
            AddHandler hdKTotalRefFunc.MouseMove, AddressOf arrastaFormulario
        End If
    End Sub
End Class
