<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cad_empresas
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.hdkEmpresas = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnNovo = New System.Windows.Forms.ToolStripButton("Novo")
        Me.btnAlterar = New System.Windows.Forms.ToolStripButton("Alterar")
        Me.btnSalvar = New System.Windows.Forms.ToolStripButton("Salvar")
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton("Cancelar")
        Me.btnExcluir = New System.Windows.Forms.ToolStripButton("Excluir")
        Me.btnFechar = New System.Windows.Forms.ToolStripButton("Fechar")
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtCodigo = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txtRazao = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txtCNPJ = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txtEndereco = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txtUF = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txtSala = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txtAndar = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txtRamal = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txtObs = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.chkRecebeVisitas = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.txtPesquisa = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.dgvEmpresas = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView
        Me.SuspendLayout()
        Me.hdkEmpresas.Dock = System.Windows.Forms.DockStyle.Top
        Me.hdkEmpresas.Values.Heading = "Empresas"
        Me.hdkEmpresas.Values.Description = "Cadastro de Empresas"
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNovo, Me.btnAlterar, Me.btnSalvar, Me.btnCancelar, Me.btnExcluir, Me.btnFechar})
        Me.GroupBox1.Text = "Dados da Empresa"
        Me.GroupBox1.SetBounds(8, 80, 430, 330)
        Dim campos() As Control = {Me.txtCodigo, Me.txtRazao, Me.txtCNPJ, Me.txtEndereco, Me.txtUF, Me.txtSala, Me.txtAndar, Me.txtRamal, Me.txtObs}
        Dim rotulos() As String = {"Código", "Razão Social", "CNPJ", "Endereço", "UF", "Sala", "Andar", "Ramal", "Obs"}
        For i As Integer = 0 To campos.Length - 1
            Me.GroupBox1.Controls.Add(New System.Windows.Forms.Label With {.Text = rotulos(i), .Left = 8, .Top = 24 + i * 30, .Width = 90})
            campos(i).SetBounds(100, 20 + i * 30, 320, 24)
            Me.GroupBox1.Controls.Add(campos(i))
        Next
        Me.txtCodigo.ReadOnly = True
        Me.chkRecebeVisitas.Values.Text = "Recebe Visitas"
        Me.chkRecebeVisitas.SetBounds(100, 292, 200, 24)
        Me.GroupBox1.Controls.Add(Me.chkRecebeVisitas)
        Me.txtPesquisa.SetBounds(446, 80, 330, 24)
        Me.dgvEmpresas.SetBounds(446, 110, 330, 300)
        Me.dgvEmpresas.ReadOnly = True
        Me.dgvEmpresas.AllowUserToAddRows = False
        Me.dgvEmpresas.RowHeadersVisible = False
        Me.dgvEmpresas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ClientSize = New System.Drawing.Size(790, 420)
        Me.Controls.Add(Me.dgvEmpresas)
        Me.Controls.Add(Me.txtPesquisa)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.hdkEmpresas)
        Me.Name = "Cad_empresas"
        Me.Text = "Cadastro de Empresas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents hdkEmpresas As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNovo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAlterar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSalvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnExcluir As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnFechar As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCodigo As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtRazao As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtCNPJ As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtEndereco As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtUF As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtSala As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtAndar As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtRamal As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtObs As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents chkRecebeVisitas As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents txtPesquisa As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents dgvEmpresas As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
End Class
