<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_login
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnLogin = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnSair = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonHeader1 = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.txtlogin = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtsenha = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.btn_close = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.txtversao = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblLinkDorsanex = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'KryptonHeader1
        '
        Me.KryptonHeader1.AutoSize = False
        Me.KryptonHeader1.Location = New System.Drawing.Point(0, -2)
        Me.KryptonHeader1.Name = "KryptonHeader1"
        Me.KryptonHeader1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.KryptonHeader1.Size = New System.Drawing.Size(540, 51)
        Me.KryptonHeader1.TabIndex = 5
        Me.KryptonHeader1.Values.Description = "Login          .    "
        Me.KryptonHeader1.Values.Heading = "  WelbeRa"
        Me.KryptonHeader1.Values.Image = My.Resources.Resources._1_32x32
        '
        'txtlogin
        '
        Me.txtlogin.Location = New System.Drawing.Point(143, 103)
        Me.txtlogin.Name = "txtlogin"
        Me.txtlogin.Size = New System.Drawing.Size(176, 20)
        Me.txtlogin.TabIndex = 0
        '
        'txtsenha
        '
        Me.txtsenha.Location = New System.Drawing.Point(143, 131)
        Me.txtsenha.Name = "txtsenha"
        Me.txtsenha.Size = New System.Drawing.Size(176, 20)
        Me.txtsenha.TabIndex = 1
        '
        'btn_close
        '
        Me.btn_close.ButtonStyle = CType(10, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.btn_close.Location = New System.Drawing.Point(503, 12)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btn_close.Size = New System.Drawing.Size(29, 23)
        Me.btn_close.TabIndex = 4
        Me.btn_close.Values.Image = My.Resources.Resources.Close
        Me.btn_close.Values.Text = ""
        '
        'txtversao
        '
        Me.txtversao.Location = New System.Drawing.Point(143, 78)
        Me.txtversao.Name = "txtversao"
        Me.txtversao.Size = New System.Drawing.Size(120, 20)
        Me.txtversao.TabIndex = 17
        Me.txtversao.Values.Text = "Modulo Cadastro v.: "
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(105, 198)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(189, 20)
        Me.KryptonLabel1.TabIndex = 18
        Me.KryptonLabel1.Values.Text = "Empresa Exemplo Ltda"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Location = New System.Drawing.Point(105, 214)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(180, 20)
        Me.KryptonLabel2.TabIndex = 19
        Me.KryptonLabel2.Values.Text = "+55 11 0000-0000 / 0000-0000"
        '
        'lblLinkDorsanex
        '
        Me.lblLinkDorsanex.Location = New System.Drawing.Point(140, 239)
        Me.lblLinkDorsanex.Name = "lblLinkDorsanex"
        Me.lblLinkDorsanex.Size = New System.Drawing.Size(118, 20)
        Me.lblLinkDorsanex.TabIndex = 20
        Me.lblLinkDorsanex.Values.Text = "www.empresa-exemplo.example"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = My.Resources.Resources.new_logo
        Me.PictureBox3.Location = New System.Drawing.Point(12, 198)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(87, 73)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 21
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.Img_acesso_internet
        Me.PictureBox2.InitialImage = Nothing
        Me.PictureBox2.Location = New System.Drawing.Point(4, 78)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(128, 75)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 16
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources._011016
        Me.PictureBox1.Location = New System.Drawing.Point(0, 48)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(539, 237)
        Me.PictureBox1.TabIndex = 12
        Me.PictureBox1.TabStop = False
        '
        'frm_login
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(537, 283)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.lblLinkDorsanex)
        Me.Controls.Add(Me.KryptonLabel2)
        Me.Controls.Add(Me.KryptonLabel1)
        Me.Controls.Add(Me.txtversao)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.txtsenha)
        Me.Controls.Add(Me.txtlogin)
        Me.Controls.Add(Me.KryptonHeader1)
        Me.Controls.Add(Me.btnLogin)
        Me.Controls.Add(Me.btnSair)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_login"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WelbeRa - Sistema de Controle de Acesso  v 1.0"
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnLogin As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnSair As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonHeader1 As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtlogin As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents txtsenha As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents btn_close As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtversao As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblLinkDorsanex As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
End Class
