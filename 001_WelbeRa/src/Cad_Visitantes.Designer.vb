<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cad_Visitantes
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents hdkVisitantes As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents txtEmpresaAServico As System.Windows.Forms.TextBox
    Friend WithEvents cmbTipoDoc As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents txtRg As System.Windows.Forms.TextBox
    Friend WithEvents lblOrgao As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblEmpresaAServico As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblCodigo As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblDocumento As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblExpedicao As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblNome As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblEmpresa As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtDataExp As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents txtOrgao As System.Windows.Forms.TextBox
    Friend WithEvents btnIniciar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnCapturar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnCancelarVisualizacao As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnCaminhoImagem As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents TabControl1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents GroupBox3 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents dgvVisitantesCadastrados As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents KryptonGroupBox2 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents txtescala As System.Windows.Forms.ComboBox
    Friend WithEvents txtData As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents txtPesquisa As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents btnPesquisa As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents btnBarra As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnBuscaEmpresaAServico As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnBuscaEmpresa As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblCracha As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtCracha2 As System.Windows.Forms.TextBox
    Friend WithEvents btnBuscaCracha As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents sfdImage As System.Windows.Forms.SaveFileDialog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnNovo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAlterar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSalvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnExcluir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem

End Class
