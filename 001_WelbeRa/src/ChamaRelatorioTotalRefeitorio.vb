''' <summary>
''' Collects a start and end date and opens RelatorioTotalRefeitorio for that range. Generating
''' first calls FecharBanco and builds temporary data with GeraBDTemp, shows the report modally only
''' when the start date is not after the end date, then clears that data with LimpaBDTemp. Pressing
''' the left button on the header control lets the form be dragged.
''' </summary>
Public Class ChamaRelatorioTotalRefeitorio

    Private Sub ChamaRelatorioTotalRefeitorio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The end date starts as today; the start date keeps whatever the designer set.
        dtpDataFim.Text = Today.ToShortDateString
    End Sub
    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    Private Sub btn_cancelar_LinkClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.LinkClicked
        Me.Close()
    End Sub

    Private Sub btn_gerar_LinkClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGerar.LinkClicked
        FecharBanco()
        GeraBDTemp()

        If IsDate(CDate(dtpDataIni.Text)) And IsDate(CDate(dtpDataFim.Text)) Then

            ' Equal dates pass, so a one-day range is allowed.
            If CDate(dtpDataIni.Text) <= CDate(dtpDataFim.Text) Then
                RelatorioTotalRefeitorio.ShowDialog()
                ' The form is disposed once the report dialog closes, so it is not reused.
                Me.Dispose()
            Else
                MsgBox("A data inicial não pode ser maior que a final, e não pode estar em branco.", MsgBoxStyle.Information, "Atenção")
            End If

        Else
            MsgBox("A data inicial e a data final não são válidas.", MsgBoxStyle.Information, "Atenção")
        End If
        ' Runs after either branch, undoing what GeraBDTemp built before validation.
        LimpaBDTemp()
    End Sub
    Private Sub arrastaFormulario(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            moverForm(Me)
        End If
        ' The handler detaches itself after one call, so a mouse move without a new press does
        ' nothing.
        RemoveHandler hdKRelTotalRefEmpresa.MouseMove, AddressOf arrastaFormulario
    End Sub

    Private Sub hdKRelTotalRefEmpresa_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdKRelTotalRefEmpresa.MouseDown
        If e.Button = MouseButtons.Left Then
            ' Removing before adding keeps a single subscription even when MouseDown fires
            ' repeatedly.
            RemoveHandler hdKRelTotalRefEmpresa.MouseMove, AddressOf arrastaFormulario
            AddHandler hdKRelTotalRefEmpresa.MouseMove, AddressOf arrastaFormulario
        End If

    End Sub
End Class
