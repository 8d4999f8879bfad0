<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListaFuncBioCatraca
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lstFunc = New ComponentFactory.Krypton.Toolkit.KryptonListBox
        Me.pnlPainel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.btnExportarTxt = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.hdrManutencao = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        CType(Me.pnlPainel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPainel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstFunc
        '
        Me.lstFunc.Location = New System.Drawing.Point(13, 25)
        Me.lstFunc.Name = "lstFunc"
        Me.lstFunc.Size = New System.Drawing.Size(551, 414)
        Me.lstFunc.TabIndex = 0
        '
        'pnlPainel1
        '
        Me.pnlPainel1.Controls.Add(Me.btnExportarTxt)
        Me.pnlPainel1.Controls.Add(Me.lstFunc)
        Me.pnlPainel1.Location = New System.Drawing.Point(-1, 41)
        Me.pnlPainel1.Name = "pnlPainel1"
        Me.pnlPainel1.Size = New System.Drawing.Size(587, 504)
        Me.pnlPainel1.TabIndex = 1
        '
        'btnExportarTxt
        '
        Me.btnExportarTxt.Location = New System.Drawing.Point(448, 456)
        Me.btnExportarTxt.Name = "btnExportarTxt"
        Me.btnExportarTxt.Size = New System.Drawing.Size(116, 25)
        Me.btnExportarTxt.TabIndex = 1
        Me.btnExportarTxt.Values.Text = "Exportar para TXT"
        '
        'hdrManutencao
        '
        Me.hdrManutencao.AutoSize = False
        Me.hdrManutencao.Location = New System.Drawing.Point(0, 0)
        Me.hdrManutencao.Name = "hdrManutencao"
        Me.hdrManutencao.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        Me.hdrManutencao.Size = New System.Drawing.Size(576, 53)
        Me.hdrManutencao.TabIndex = 2
        Me.hdrManutencao.TabStop = False
        Me.hdrManutencao.Values.Description = ""
        Me.hdrManutencao.Values.Heading = "Funcionários com Biometrias Cadastradas na Catraca"
        Me.hdrManutencao.Values.Image = Nothing
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Gallery
        Me.btnFechar.Location = New System.Drawing.Point(535, 12)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 4
        Me.btnFechar.Values.Image = My.Resources.Resources.Fechar
        Me.btnFechar.Values.Text = ""
        '
        'frmListaFuncBioCatraca
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(576, 543)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.hdrManutencao)
        Me.Controls.Add(Me.pnlPainel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximumSize = New System.Drawing.Size(576, 543)
        Me.MinimumSize = New System.Drawing.Size(576, 543)
        Me.Name = "frmListaFuncBioCatraca"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmListaFuncBioCatraca"
        CType(Me.pnlPainel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPainel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents lstFunc As ComponentFactory.Krypton.Toolkit.KryptonListBox
    Friend WithEvents pnlPainel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents hdrManutencao As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnExportarTxt As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
