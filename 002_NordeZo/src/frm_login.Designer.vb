<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_login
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
        Me.btnLogin = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnSair = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.hdrManutencaoBio = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.txtLogin = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txtSenha = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.lblDorsanex = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblTelefone = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblLinkDorsanex = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.imgDorsanex = New System.Windows.Forms.PictureBox
        Me.imgLogin = New System.Windows.Forms.PictureBox
        Me.imgFundo = New System.Windows.Forms.PictureBox
        Me.lblVersao = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        CType(Me.imgDorsanex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLogin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFundo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnLogin
        '
        Me.btnLogin.Location = New System.Drawing.Point(4, 159)
        Me.btnLogin.Name = "btnLogin"
        Me.btnLogin.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.btnLogin.Size = New System.Drawing.Size(155, 24)
        Me.btnLogin.TabIndex = 2
        Me.btnLogin.Values.Text = "Login"
        '
        'btnSair
        '
        Me.btnSair.Location = New System.Drawing.Point(165, 159)
        Me.btnSair.Name = "btnSair"
        Me.btnSair.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.btnSair.Size = New System.Drawing.Size(155, 24)
        Me.btnSair.TabIndex = 3
        Me.btnSair.Values.Text = "Sair"
        '
        'hdrManutencaoBio
        '
        Me.hdrManutencaoBio.AutoSize = False
        Me.hdrManutencaoBio.Location = New System.Drawing.Point(0, 0)
        Me.hdrManutencaoBio.Name = "hdrManutencaoBio"
        Me.hdrManutencaoBio.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        Me.hdrManutencaoBio.Size = New System.Drawing.Size(537, 53)
        Me.hdrManutencaoBio.TabIndex = 5
        Me.hdrManutencaoBio.Values.Description = "Login           .              "
        Me.hdrManutencaoBio.Values.Heading = "Manutenção de Biometrias"
        Me.hdrManutencaoBio.Values.Image = Global.NordeZo.My.Resources.Resources.ManutBio_48x481
        '
        'txtLogin
        '
        Me.txtLogin.Location = New System.Drawing.Point(143, 103)
        Me.txtLogin.Name = "txtLogin"
        Me.txtLogin.Size = New System.Drawing.Size(176, 20)
        Me.txtLogin.TabIndex = 0
        '
        'txtSenha
        '
        Me.txtSenha.Location = New System.Drawing.Point(143, 131)
        Me.txtSenha.Name = "txtSenha"
        Me.txtSenha.Size = New System.Drawing.Size(176, 20)
        Me.txtSenha.TabIndex = 1
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.InputControl
        Me.btnFechar.Location = New System.Drawing.Point(502, 12)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 4
        Me.btnFechar.Values.Image = Global.NordeZo.My.Resources.Resources.Fechar
        Me.btnFechar.Values.Text = ""
        '
        'lblDorsanex
        '
        Me.lblDorsanex.Location = New System.Drawing.Point(105, 198)
        Me.lblDorsanex.Name = "lblDorsanex"
        Me.lblDorsanex.Size = New System.Drawing.Size(189, 20)
        Me.lblDorsanex.TabIndex = 18
        Me.lblDorsanex.Values.Text = "Empresa Exemplo Ltda"
        '
        'lblTelefone
        '
        Me.lblTelefone.Location = New System.Drawing.Point(105, 214)
        Me.lblTelefone.Name = "lblTelefone"
        Me.lblTelefone.Size = New System.Drawing.Size(180, 20)
        Me.lblTelefone.TabIndex = 19
        Me.lblTelefone.Values.Text = "+55 11 0000-0000 / 0000-0000"
        '
        'lblLinkDorsanex
        '
        Me.lblLinkDorsanex.Location = New System.Drawing.Point(140, 239)
        Me.lblLinkDorsanex.Name = "lblLinkDorsanex"
        Me.lblLinkDorsanex.Size = New System.Drawing.Size(118, 20)
        Me.lblLinkDorsanex.TabIndex = 20
        Me.lblLinkDorsanex.Values.Text = "www.fornecedor.example"
        '
        'imgDorsanex
        '
        Me.imgDorsanex.Image = Global.NordeZo.My.Resources.Resources.new_logo
        Me.imgDorsanex.Location = New System.Drawing.Point(12, 198)
        Me.imgDorsanex.Name = "imgDorsanex"
        Me.imgDorsanex.Size = New System.Drawing.Size(87, 73)
        Me.imgDorsanex.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgDorsanex.TabIndex = 21
        Me.imgDorsanex.TabStop = False
        '
        'imgLogin
        '
        Me.imgLogin.Image = Global.NordeZo.My.Resources.Resources.Img_acesso_internet1
        Me.imgLogin.InitialImage = Nothing
        Me.imgLogin.Location = New System.Drawing.Point(4, 78)
        Me.imgLogin.Name = "imgLogin"
        Me.imgLogin.Size = New System.Drawing.Size(128, 75)
        Me.imgLogin.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLogin.TabIndex = 16
        Me.imgLogin.TabStop = False
        '
        'imgFundo
        '
        Me.imgFundo.Image = Global.NordeZo.My.Resources.Resources._011016
        Me.imgFundo.Location = New System.Drawing.Point(0, 48)
        Me.imgFundo.Name = "imgFundo"
        Me.imgFundo.Size = New System.Drawing.Size(539, 237)
        Me.imgFundo.TabIndex = 12
        Me.imgFundo.TabStop = False
        '
        'lblVersao
        '
        Me.lblVersao.Location = New System.Drawing.Point(137, 78)
        Me.lblVersao.Name = "lblVersao"
        Me.lblVersao.Size = New System.Drawing.Size(124, 20)
        Me.lblVersao.TabIndex = 22
        Me.lblVersao.Values.Text = "Módulo Biometria v.: "
        '
        'frm_login
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(537, 283)
        Me.Controls.Add(Me.imgLogin)
        Me.Controls.Add(Me.lblVersao)
        Me.Controls.Add(Me.imgDorsanex)
        Me.Controls.Add(Me.lblLinkDorsanex)
        Me.Controls.Add(Me.lblTelefone)
        Me.Controls.Add(Me.lblDorsanex)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.txtSenha)
        Me.Controls.Add(Me.txtLogin)
        Me.Controls.Add(Me.hdrManutencaoBio)
        Me.Controls.Add(Me.btnLogin)
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.imgFundo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_login"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WelbeRa - Sistema de Controle de Acesso  v 1.0"
        CType(Me.imgDorsanex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLogin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFundo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnLogin As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnSair As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents hdrManutencaoBio As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents imgFundo As System.Windows.Forms.PictureBox
    Friend WithEvents txtLogin As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents imgLogin As System.Windows.Forms.PictureBox
    Friend WithEvents txtSenha As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblDorsanex As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblTelefone As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblLinkDorsanex As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents imgDorsanex As System.Windows.Forms.PictureBox
    Friend WithEvents lblVersao As ComponentFactory.Krypton.Toolkit.KryptonLabel

End Class
