<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_inicial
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
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btn_pesquisaaServico = New System.Windows.Forms.ToolStripButton
        Me.btnBaixaCartao = New System.Windows.Forms.ToolStripButton
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.txtcaminhodabase = New System.Windows.Forms.ToolStripStatusLabel
        Me.txtusuario = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btn_pesquisaaServico, Me.btnBaixaCartao})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.btn_pesquisaaServico.Name = "btn_pesquisaaServico"
        Me.btn_pesquisaaServico.Text = "Visitas"
        Me.btnBaixaCartao.Name = "btnBaixaCartao"
        Me.btnBaixaCartao.Text = "Baixa de Cartão"
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.txtcaminhodabase, Me.txtusuario})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.txtcaminhodabase.Name = "txtcaminhodabase"
        Me.txtusuario.Name = "txtusuario"
        Me.ClientSize = New System.Drawing.Size(1024, 740)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.IsMdiContainer = True
        Me.Name = "frm_inicial"
        Me.Text = "Portaria"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btn_pesquisaaServico As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnBaixaCartao As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents txtcaminhodabase As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents txtusuario As System.Windows.Forms.ToolStripStatusLabel
End Class
