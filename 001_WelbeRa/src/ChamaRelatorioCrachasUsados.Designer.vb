<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChamaRelatorioCrachasUsados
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
        Me.hdkRelCrachas = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnGerar = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.btnCancelar = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.SuspendLayout()
        '
        'hdkRelCrachas
        '
        Me.hdkRelCrachas.AutoSize = False
        Me.hdkRelCrachas.Location = New System.Drawing.Point(0, 0)
        Me.hdkRelCrachas.Name = "hdkRelCrachas"
        Me.hdkRelCrachas.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.hdkRelCrachas.Size = New System.Drawing.Size(400, 52)
        Me.hdkRelCrachas.Values.Description = ""
        Me.hdkRelCrachas.Values.Heading = "Relatório Crachás Usados"
        Me.hdkRelCrachas.Values.Image = My.Resources.Resources.custom_reports_icon
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorMini
        Me.btnFechar.Location = New System.Drawing.Point(365, 13)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.Values.Image = My.Resources.Resources.Close
        Me.btnFechar.Values.Text = ""
        '
        'btnGerar
        '
        Me.btnGerar.Location = New System.Drawing.Point(270, 75)
        Me.btnGerar.Name = "btnGerar"
        Me.btnGerar.Size = New System.Drawing.Size(38, 19)
        Me.btnGerar.TabIndex = 0
        Me.btnGerar.Values.Text = "Gerar"
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(315, 75)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(53, 19)
        Me.btnCancelar.TabIndex = 1
        Me.btnCancelar.Values.Text = "Cancelar"
        '
        'ChamaRelatorioCrachasUsados
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 110)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.hdkRelCrachas)
        Me.Controls.Add(Me.btnGerar)
        Me.Controls.Add(Me.btnCancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "ChamaRelatorioCrachasUsados"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatorio Crachas"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents hdkRelCrachas As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnGerar As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents btnCancelar As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
End Class
