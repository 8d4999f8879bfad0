''' <summary>
''' Lists Cad_Crachas rows still marked Usado = 'N' whose CodigoCracha contains the search text, and
''' reloads the grid on load and on each keystroke. A click on any cell copies that row's
''' CodigoCracha into cmbCartao on frm_CrachaMestre and closes this window.
''' </summary>
Public Class PesquisaCrachaMestre

    'Lista os crachás livres (Usado = 'N'); o escolhido vai para o cartão do Crachá Mestre
    Private Sub Carrega()
        DataGridView1.DataSource = Consulta("Select CodigoCracha, Referencia_Cracha from Cad_Crachas where Usado = 'N' and CodigoCracha CONTAINING ? order by CodigoCracha", txtpesquisa.Text)
        DataGridView1.Columns(0).HeaderText = "Código (ID)"
        DataGridView1.Columns(1).HeaderText = "Crachá Nº"
    End Sub

    Private Sub PesquisaCrachaMestre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Carrega()
    End Sub

    Private Sub txtpesquisa_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtpesquisa.TextChanged
        Carrega()
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        frm_CrachaMestre.cmbCartao.Text = DataGridView1.CurrentRow.Cells(0).Value.ToString
        Me.Close() : Me.Dispose()
    End Sub

End Class
