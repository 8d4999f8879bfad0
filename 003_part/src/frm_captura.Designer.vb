<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_captura
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents picCaptura As System.Windows.Forms.PictureBox
    Friend WithEvents lstDispositivos As System.Windows.Forms.ListBox
    Friend WithEvents lblDevice As System.Windows.Forms.Label
    Friend WithEvents btnIniciar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnSalvar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnParar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents btn_sair As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonHeader1 As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents btn_close As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_captura))
        Me.lstDispositivos = New System.Windows.Forms.ListBox
        Me.lblDevice = New System.Windows.Forms.Label
        Me.sfdImage = New System.Windows.Forms.SaveFileDialog
        Me.btnIniciar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnSalvar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnParar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.btn_sair = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.picCaptura = New System.Windows.Forms.PictureBox
        Me.KryptonHeader1 = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.btn_close = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        CType(Me.picCaptura, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstDispositivos
        '
        Me.lstDispositivos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lstDispositivos.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lstDispositivos.Location = New System.Drawing.Point(601, 426)
        Me.lstDispositivos.Name = "lstDispositivos"
        Me.lstDispositivos.Size = New System.Drawing.Size(18, 56)
        Me.lstDispositivos.TabIndex = 1
        Me.lstDispositivos.Visible = False
        '
        'lblDevice
        '
        Me.lblDevice.Location = New System.Drawing.Point(-188, 36)
        Me.lblDevice.Name = "lblDevice"
        Me.lblDevice.Size = New System.Drawing.Size(167, 18)
        Me.lblDevice.TabIndex = 2
        Me.lblDevice.Text = "Dispositivos encontrados"
        Me.lblDevice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDevice.Visible = False
        '
        'sfdImage
        '
        Me.sfdImage.FileName = "Webcam1"
        Me.sfdImage.Filter = "Bitmap|*.bmp"
        '
        'btnIniciar
        '
        Me.btnIniciar.Location = New System.Drawing.Point(460, 452)
        Me.btnIniciar.Name = "btnIniciar"
        Me.btnIniciar.Size = New System.Drawing.Size(90, 25)
        Me.btnIniciar.TabIndex = 6
        Me.btnIniciar.Values.Text = "Limpar"
        Me.btnIniciar.Visible = False
        '
        'btnSalvar
        '
        Me.btnSalvar.Location = New System.Drawing.Point(243, 422)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.btnSalvar.Size = New System.Drawing.Size(137, 55)
        Me.btnSalvar.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSalvar.TabIndex = 7
        Me.btnSalvar.Values.Image = Global.My.Resources.Resources.web_camera_icon__1_2
        Me.btnSalvar.Values.Text = "Capturar"
        '
        'btnParar
        '
        Me.btnParar.Location = New System.Drawing.Point(482, 452)
        Me.btnParar.Name = "btnParar"
        Me.btnParar.Size = New System.Drawing.Size(90, 25)
        Me.btnParar.TabIndex = 8
        Me.btnParar.Values.Text = "Parar"
        Me.btnParar.Visible = False
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(-3, 46)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        Me.KryptonGroupBox1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.lstDispositivos)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btn_sair)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.picCaptura)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnParar)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnIniciar)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnSalvar)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(626, 491)
        Me.KryptonGroupBox1.TabIndex = 9
        Me.KryptonGroupBox1.Values.Heading = ""
        '
        'btn_sair
        '
        Me.btn_sair.Location = New System.Drawing.Point(499, 452)
        Me.btn_sair.Name = "btn_sair"
        Me.btn_sair.Size = New System.Drawing.Size(90, 25)
        Me.btn_sair.TabIndex = 9
        Me.btn_sair.Values.Text = "Sair"
        Me.btn_sair.Visible = False
        '
        'picCaptura
        '
        Me.picCaptura.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picCaptura.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.picCaptura.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCaptura.InitialImage = Nothing
        Me.picCaptura.Location = New System.Drawing.Point(22, 20)
        Me.picCaptura.Name = "picCaptura"
        Me.picCaptura.Size = New System.Drawing.Size(578, 396)
        Me.picCaptura.TabIndex = 0
        Me.picCaptura.TabStop = False
        '
        'KryptonHeader1
        '
        Me.KryptonHeader1.AutoSize = False
        Me.KryptonHeader1.Location = New System.Drawing.Point(-1, 0)
        Me.KryptonHeader1.Name = "KryptonHeader1"
        Me.KryptonHeader1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.KryptonHeader1.Size = New System.Drawing.Size(624, 51)
        Me.KryptonHeader1.TabIndex = 10
        Me.KryptonHeader1.Values.Description = "Web-Cam                 .      "
        Me.KryptonHeader1.Values.Heading = "Captura"
        Me.KryptonHeader1.Values.Image = Global.My.Resources.Resources.web_camera_icon__1_
        '
        'btn_close
        '
        Me.btn_close.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorMini
        Me.btn_close.Location = New System.Drawing.Point(583, 12)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btn_close.Size = New System.Drawing.Size(29, 23)
        Me.btn_close.TabIndex = 11
        Me.btn_close.Values.Image = Global.My.Resources.Resources.Close
        Me.btn_close.Values.Text = ""
        '
        'KryptonButton1
        '
        Me.KryptonButton1.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorMini
        Me.KryptonButton1.Location = New System.Drawing.Point(555, 12)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.KryptonButton1.Size = New System.Drawing.Size(29, 23)
        Me.KryptonButton1.TabIndex = 10
        Me.KryptonButton1.Values.Image = Global.My.Resources.Resources.navigate_down_icon
        Me.KryptonButton1.Values.Text = ""
        '
        'frm_captura
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(622, 539)
        Me.Controls.Add(Me.KryptonButton1)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.KryptonHeader1)
        Me.Controls.Add(Me.KryptonGroupBox1)
        Me.Controls.Add(Me.lblDevice)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_captura"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Captura de Vídeo"
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        CType(Me.picCaptura, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents sfdImage As System.Windows.Forms.SaveFileDialog

End Class
