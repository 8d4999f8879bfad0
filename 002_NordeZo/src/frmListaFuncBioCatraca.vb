''' <summary>
''' A form that exports the items of lstFunc to a text file, each one prefixed with the equipment
''' chosen on frmManutencaoBiometria, and that can be dragged by its header.
''' </summary>
Public Class frmListaFuncBioCatraca

    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportarTxt.Click
        Try
            For Each Linha In lstFunc.Items
                ' Append mode keeps lines from earlier exports; the file is reopened and closed
                ' for each item.
                FileOpen(25, Application.StartupPath & "\Func_Com_Bio_Catraca.txt", OpenMode.Append)
                ' Only the first four characters of the equipment text are used, so "ABCDEF" with
                ' item "Ana" writes "ABCD - Ana"; IIf(False, ...) always adds "".
                PrintLine(25, Mid(frmManutencaoBiometria.cmbEquipamentos.Text, 1, 4) & " - " & Linha & IIf(False, Chr(13) & Chr(10), ""))
                FileClose(25)
                lstFunc.SelectedIndex.ToString()
            Next
            ' Also shown when the list is empty, since the loop then writes nothing.
            MsgBox("Processo concluído com sucesso.", MsgBoxStyle.Information, "Êxito")
        Catch ex As Exception
            MsgBox("Não foi possível exportar o arquivo: " & ex.Message, MsgBoxStyle.Critical, "Erro")
        End Try
    End Sub

    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close() : Me.Dispose()
    End Sub

    Private Sub arrastaFormulario(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            moverForm(Me)
        End If
        ' Detaching after one move means each drag needs a fresh mouse press.
        RemoveHandler hdrManutencao.MouseMove, AddressOf arrastaFormulario
    End Sub

    Private Sub hdkFuncionarios_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdrManutencao.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Removing first keeps repeated presses from attaching the handler twice.
            RemoveHandler hdrManutencao.MouseMove, AddressOf arrastaFormulario
            AddHandler hdrManutencao.MouseMove, AddressOf arrastaFormulario
        End If
    End Sub

End Class
