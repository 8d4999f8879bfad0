''' <summary>
''' A permissions form where ten checkboxes pick access areas, with a master checkbox that ticks or
''' clears them all; the close, cancel and save buttons each just hide the form. A header button
''' toggles the window border, and moving the mouse over hdkAcesso hands the form to moverForm.
''' </summary>
Public Class Cad_Acessos
    ''' <summary>
    ''' Starts at 0, matching the borderless state, so the first toggle click adds a border.
    ''' </summary>
    Dim Mover As Integer
    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Hide()
    End Sub

    Private Sub KryptonButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBarra.Click
        ' From 0, a click sets 1 and FixedSingle; a second click returns to 0 and None.
        If Mover = 1 Then
            Mover = 0
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Else
            Mover = 1
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        End If
    End Sub

    Private Sub btn_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Hide()
    End Sub

    Private Sub KryptonCheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles checkSelecionarTodos.CheckedChanged
        ' Unchecking the master box also clears boxes ticked one by one.
        If checkSelecionarTodos.Checked = True Then
            checkConfiguracoes.Checked = True
            checkEquipamentos.Checked = True
            checkEmpresas.Checked = True
            checkFeriados.Checked = True
            checkEscalasAcesso.Checked = True
            checkSetores.Checked = True
            Check_Cartoes.Checked = True
            Check_Funcionarios.Checked = True
            CheckVisitantes.Checked = True
            Check_Senhas.Checked = True
        Else
            checkConfiguracoes.Checked = False
            checkEquipamentos.Checked = False
            checkEmpresas.Checked = False
            checkFeriados.Checked = False
            checkEscalasAcesso.Checked = False
            checkSetores.Checked = False
            Check_Cartoes.Checked = False
            Check_Funcionarios.Checked = False
            CheckVisitantes.Checked = False
            Check_Senhas.Checked = False
        End If

    End Sub

    Private Sub btn_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click
        ' Hiding keeps the instance, so the checkbox states remain on the next Show.
        Me.Hide()
    End Sub

    Private Sub lbl_Funcionarios_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdkAcesso.MouseMove
        moverForm(Me)
    End Sub

End Class
