<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChamaRelatoriodeFuncionarios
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
        Me.hdkRelFuncionarios = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblCodigo = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtCodigoIni = New System.Windows.Forms.TextBox()
        Me.txtCodigoFim = New System.Windows.Forms.TextBox()
        Me.checkAlfabetica = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.checkNumerica = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.btnGerar = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.btnCancelar = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.SuspendLayout()
        '
        'hdkRelFuncionarios
        '
        Me.hdkRelFuncionarios.AutoSize = False
        Me.hdkRelFuncionarios.Location = New System.Drawing.Point(0, 0)
        Me.hdkRelFuncionarios.Name = "hdkRelFuncionarios"
        Me.hdkRelFuncionarios.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.hdkRelFuncionarios.Size = New System.Drawing.Size(400, 52)
        Me.hdkRelFuncionarios.Values.Description = ""
        Me.hdkRelFuncionarios.Values.Heading = "Relatório Funcionários"
        Me.hdkRelFuncionarios.Values.Image = My.Resources.Resources.custom_reports_icon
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
        'lblCodigo
        '
        Me.lblCodigo.Location = New System.Drawing.Point(20, 70)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(120, 19)
        Me.lblCodigo.Values.Text = "Código Funcionário"
        '
        'txtCodigoIni
        '
        Me.txtCodigoIni.Location = New System.Drawing.Point(150, 70)
        Me.txtCodigoIni.MaxLength = 8
        Me.txtCodigoIni.Name = "txtCodigoIni"
        Me.txtCodigoIni.Size = New System.Drawing.Size(100, 20)
        Me.txtCodigoIni.TabIndex = 0
        Me.txtCodigoIni.Text = "00000000"
        '
        'txtCodigoFim
        '
        Me.txtCodigoFim.Location = New System.Drawing.Point(270, 70)
        Me.txtCodigoFim.MaxLength = 8
        Me.txtCodigoFim.Name = "txtCodigoFim"
        Me.txtCodigoFim.Size = New System.Drawing.Size(100, 20)
        Me.txtCodigoFim.TabIndex = 1
        Me.txtCodigoFim.Text = "99999999"
        '
        'checkAlfabetica
        '
        Me.checkAlfabetica.Location = New System.Drawing.Point(150, 105)
        Me.checkAlfabetica.Name = "checkAlfabetica"
        Me.checkAlfabetica.Size = New System.Drawing.Size(110, 19)
        Me.checkAlfabetica.TabIndex = 2
        Me.checkAlfabetica.Values.Text = "Ordem Alfabetica"
        '
        'checkNumerica
        '
        Me.checkNumerica.Checked = True
        Me.checkNumerica.Location = New System.Drawing.Point(270, 105)
        Me.checkNumerica.Name = "checkNumerica"
        Me.checkNumerica.Size = New System.Drawing.Size(110, 19)
        Me.checkNumerica.TabIndex = 3
        Me.checkNumerica.Values.Text = "Ordem Numerica"
        '
        'btnGerar
        '
        Me.btnGerar.Location = New System.Drawing.Point(270, 145)
        Me.btnGerar.Name = "btnGerar"
        Me.btnGerar.Size = New System.Drawing.Size(38, 19)
        Me.btnGerar.TabIndex = 4
        Me.btnGerar.Values.Text = "Gerar"
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(315, 145)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(53, 19)
        Me.btnCancelar.TabIndex = 5
        Me.btnCancelar.Values.Text = "Cancelar"
        '
        'ChamaRelatoriodeFuncionarios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(400, 180)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.hdkRelFuncionarios)
        Me.Controls.Add(Me.lblCodigo)
        Me.Controls.Add(Me.txtCodigoIni)
        Me.Controls.Add(Me.txtCodigoFim)
        Me.Controls.Add(Me.checkAlfabetica)
        Me.Controls.Add(Me.checkNumerica)
        Me.Controls.Add(Me.btnGerar)
        Me.Controls.Add(Me.btnCancelar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "ChamaRelatoriodeFuncionarios"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatorio Funcionarios"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents hdkRelFuncionarios As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblCodigo As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtCodigoIni As System.Windows.Forms.TextBox
    Friend WithEvents txtCodigoFim As System.Windows.Forms.TextBox
    Friend WithEvents checkAlfabetica As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents checkNumerica As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents btnGerar As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents btnCancelar As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
End Class
