' Click handlers that open two other forms as MDI children of this main window, each through its
' My.Forms default instance.
Partial Public Class frm_inicial
    Inherits System.Windows.Forms.Form

    Private Sub CracháMestreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CracháMestreToolStripMenuItem.Click
        ' MdiParent is set before Show so the form opens inside this window; the assignment throws
        ' unless this form is an MDI container.
        My.Forms.frm_CrachaMestre.MdiParent = Me
        My.Forms.frm_CrachaMestre.Show()
    End Sub

    Private Sub btnGrpEquipamentos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGrpEquipamentos.Click
        My.Forms.Cad_Grupo_Equipamentos.MdiParent = Me
        My.Forms.Cad_Grupo_Equipamentos.Show()
    End Sub
End Class
