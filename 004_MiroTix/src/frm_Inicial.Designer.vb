Partial Class frm_Inicial
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim dataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Inicial))
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.KryptonLabel8 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLinkLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.txtLog = New System.Windows.Forms.ListBox
        Me.KryptonGroupBox2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.KryptonLabel9 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.GridEquipamentos = New System.Windows.Forms.DataGridView
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnOnlineAuto = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.txtTotalHoras = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.cmdIniciar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cmdParar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLinkLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.btn_Iniciar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btn_Offline = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.Header = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.TimerlngTempo = New System.Windows.Forms.Timer(Me.components)
        Me.Rele = New System.Windows.Forms.Timer(Me.components)
        Me.TimerEquip1 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerEquip2 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerEquip3 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerEquip4 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerEquip5 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerEquip6 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerEquip7 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerEquip8 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerEquip9 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerEquip10 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerInicial = New System.Windows.Forms.Timer(Me.components)
        Me.TimerRele2 = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.TimerAguardar = New System.Windows.Forms.Timer(Me.components)
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox2.Panel.SuspendLayout()
        Me.KryptonGroupBox2.SuspendLayout()
        CType(Me.GridEquipamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.KryptonLabel8)
        Me.KryptonPanel1.Controls.Add(Me.KryptonLabel7)
        Me.KryptonPanel1.Controls.Add(Me.KryptonLabel6)
        Me.KryptonPanel1.Controls.Add(Me.KryptonLinkLabel2)
        Me.KryptonPanel1.Controls.Add(Me.txtLog)
        Me.KryptonPanel1.Controls.Add(Me.KryptonGroupBox2)
        Me.KryptonPanel1.Controls.Add(Me.KryptonGroupBox1)
        Me.KryptonPanel1.Controls.Add(Me.Header)
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(1027, 583)
        Me.KryptonPanel1.TabIndex = 0
        '
        'KryptonLabel8
        '
        Me.KryptonLabel8.Location = New System.Drawing.Point(195, 70)
        Me.KryptonLabel8.Name = "KryptonLabel8"
        Me.KryptonLabel8.Size = New System.Drawing.Size(47, 16)
        Me.KryptonLabel8.StateNormal.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel8.TabIndex = 49
        Me.KryptonLabel8.Values.Text = "Status."
        '
        'KryptonLabel7
        '
        Me.KryptonLabel7.Location = New System.Drawing.Point(6, 70)
        Me.KryptonLabel7.Name = "KryptonLabel7"
        Me.KryptonLabel7.Size = New System.Drawing.Size(34, 16)
        Me.KryptonLabel7.StateNormal.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel7.TabIndex = 48
        Me.KryptonLabel7.Values.Text = "Seq."
        '
        'KryptonLabel6
        '
        Me.KryptonLabel6.Location = New System.Drawing.Point(38, 70)
        Me.KryptonLabel6.Name = "KryptonLabel6"
        Me.KryptonLabel6.Size = New System.Drawing.Size(79, 16)
        Me.KryptonLabel6.StateNormal.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel6.TabIndex = 47
        Me.KryptonLabel6.Values.Text = "Equipamento"
        '
        'KryptonLinkLabel2
        '
        Me.KryptonLinkLabel2.Location = New System.Drawing.Point(1103, 0)
        Me.KryptonLinkLabel2.Name = "KryptonLinkLabel2"
        Me.KryptonLinkLabel2.Size = New System.Drawing.Size(93, 19)
        Me.KryptonLinkLabel2.TabIndex = 47
        Me.KryptonLinkLabel2.Values.Text = "Realizar back-up"
        '
        'txtLog
        '
        Me.txtLog.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLog.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.txtLog.FormattingEnabled = True
        Me.txtLog.ItemHeight = 14
        Me.txtLog.Location = New System.Drawing.Point(5, 89)
        Me.txtLog.Name = "txtLog"
        Me.txtLog.Size = New System.Drawing.Size(750, 368)
        Me.txtLog.TabIndex = 6
        '
        'KryptonGroupBox2
        '
        Me.KryptonGroupBox2.Location = New System.Drawing.Point(760, 86)
        Me.KryptonGroupBox2.Name = "KryptonGroupBox2"
        Me.KryptonGroupBox2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        '
        'KryptonGroupBox2.Panel
        '
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel9)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.GridEquipamentos)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel5)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel4)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel3)
        Me.KryptonGroupBox2.Size = New System.Drawing.Size(254, 492)
        Me.KryptonGroupBox2.TabIndex = 5
        Me.KryptonGroupBox2.Values.Heading = ""
        '
        'KryptonLabel9
        '
        Me.KryptonLabel9.Location = New System.Drawing.Point(216, 2)
        Me.KryptonLabel9.Name = "KryptonLabel9"
        Me.KryptonLabel9.Size = New System.Drawing.Size(36, 19)
        Me.KryptonLabel9.TabIndex = 111
        Me.KryptonLabel9.Values.Text = "Ativo"
        '
        'GridEquipamentos
        '
        Me.GridEquipamentos.AllowUserToAddRows = False
        Me.GridEquipamentos.AllowUserToDeleteRows = False
        Me.GridEquipamentos.AllowUserToResizeColumns = False
        Me.GridEquipamentos.AllowUserToResizeRows = False
        Me.GridEquipamentos.BackgroundColor = System.Drawing.Color.White
        Me.GridEquipamentos.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.GridEquipamentos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridEquipamentos.ColumnHeadersVisible = False
        Me.GridEquipamentos.Location = New System.Drawing.Point(4, 21)
        Me.GridEquipamentos.MultiSelect = False
        Me.GridEquipamentos.Name = "GridEquipamentos"
        Me.GridEquipamentos.ReadOnly = True
        dataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        dataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridEquipamentos.RowHeadersDefaultCellStyle = dataGridViewCellStyle1
        Me.GridEquipamentos.RowHeadersVisible = False
        Me.GridEquipamentos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridEquipamentos.Size = New System.Drawing.Size(243, 459)
        Me.GridEquipamentos.TabIndex = 7
        '
        'KryptonLabel5
        '
        Me.KryptonLabel5.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Size = New System.Drawing.Size(41, 19)
        Me.KryptonLabel5.TabIndex = 110
        Me.KryptonLabel5.Values.Text = "Status"
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.Location = New System.Drawing.Point(91, 3)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(58, 19)
        Me.KryptonLabel4.TabIndex = 109
        Me.KryptonLabel4.Values.Text = "Descrição"
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Location = New System.Drawing.Point(42, 3)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(24, 19)
        Me.KryptonLabel3.TabIndex = 108
        Me.KryptonLabel3.Values.Text = "Nº"
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(4, 460)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        Me.KryptonGroupBox1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.GroupBox2)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btn_Iniciar)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btn_Offline)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(751, 119)
        Me.KryptonGroupBox1.TabIndex = 4
        Me.KryptonGroupBox1.Values.Heading = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.btnOnlineAuto)
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Controls.Add(Me.txtTotalHoras)
        Me.GroupBox2.Controls.Add(Me.cmdIniciar)
        Me.GroupBox2.Controls.Add(Me.KryptonLabel1)
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.cmdParar)
        Me.GroupBox2.Controls.Add(Me.KryptonLabel2)
        Me.GroupBox2.Controls.Add(Me.KryptonLinkLabel1)
        Me.GroupBox2.Location = New System.Drawing.Point(4, -2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(738, 114)
        Me.GroupBox2.TabIndex = 47
        Me.GroupBox2.TabStop = False
        '
        'btnOnlineAuto
        '
        Me.btnOnlineAuto.Location = New System.Drawing.Point(551, 87)
        Me.btnOnlineAuto.Name = "btnOnlineAuto"
        Me.btnOnlineAuto.Size = New System.Drawing.Size(181, 25)
        Me.btnOnlineAuto.TabIndex = 49
        Me.btnOnlineAuto.Values.Text = ""
        Me.btnOnlineAuto.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.LogoDORSANEX
        Me.PictureBox2.Location = New System.Drawing.Point(483, 10)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(71, 64)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 48
        Me.PictureBox2.TabStop = False
        '
        'txtTotalHoras
        '
        Me.txtTotalHoras.AutoSize = False
        Me.txtTotalHoras.Location = New System.Drawing.Point(374, 89)
        Me.txtTotalHoras.Name = "txtTotalHoras"
        Me.txtTotalHoras.Size = New System.Drawing.Size(180, 25)
        Me.txtTotalHoras.TabIndex = 47
        Me.txtTotalHoras.Values.Text = ""
        '
        'cmdIniciar
        '
        Me.cmdIniciar.Location = New System.Drawing.Point(9, 11)
        Me.cmdIniciar.Name = "cmdIniciar"
        Me.cmdIniciar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        Me.cmdIniciar.Size = New System.Drawing.Size(218, 46)
        Me.cmdIniciar.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIniciar.TabIndex = 36
        Me.cmdIniciar.Values.Image = My.Resources.Resources.start_icon32
        Me.cmdIniciar.Values.Text = "Online."
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(560, 22)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(174, 19)
        Me.KryptonLabel1.TabIndex = 43
        Me.KryptonLabel1.Values.Text = "Dorsanex Tec Equipamentos de Ponto"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Image = My.Resources.Resources.logo_gif_brimeno
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(233, 14)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(135, 87)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 32
        Me.PictureBox1.TabStop = False
        '
        'cmdParar
        '
        Me.cmdParar.Location = New System.Drawing.Point(9, 60)
        Me.cmdParar.Name = "cmdParar"
        Me.cmdParar.Size = New System.Drawing.Size(218, 46)
        Me.cmdParar.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdParar.TabIndex = 37
        Me.cmdParar.Values.Image = My.Resources.Resources.stop_red_icon32
        Me.cmdParar.Values.Text = "Off-Line"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Location = New System.Drawing.Point(560, 38)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(166, 19)
        Me.KryptonLabel2.TabIndex = 44
        Me.KryptonLabel2.Values.Text = "+55 11 5555-0100 / 5555-0101"
        '
        'KryptonLinkLabel1
        '
        Me.KryptonLinkLabel1.Location = New System.Drawing.Point(595, 52)
        Me.KryptonLinkLabel1.Name = "KryptonLinkLabel1"
        Me.KryptonLinkLabel1.Size = New System.Drawing.Size(108, 19)
        Me.KryptonLinkLabel1.TabIndex = 45
        Me.KryptonLinkLabel1.Values.Text = "www.empresa.example"
        '
        'btn_Iniciar
        '
        Me.btn_Iniciar.Location = New System.Drawing.Point(237, 16)
        Me.btn_Iniciar.Name = "btn_Iniciar"
        Me.btn_Iniciar.Size = New System.Drawing.Size(135, 41)
        Me.btn_Iniciar.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Iniciar.TabIndex = 2
        Me.btn_Iniciar.Values.Image = My.Resources.Resources.start_icon32
        Me.btn_Iniciar.Values.Text = "Online"
        '
        'btn_Offline
        '
        Me.btn_Offline.Location = New System.Drawing.Point(237, 59)
        Me.btn_Offline.Name = "btn_Offline"
        Me.btn_Offline.Size = New System.Drawing.Size(135, 41)
        Me.btn_Offline.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Offline.TabIndex = 3
        Me.btn_Offline.Values.Image = My.Resources.Resources.stop_red_icon32
        Me.btn_Offline.Values.Text = "Off-Line"
        '
        'Header
        '
        Me.Header.AutoSize = False
        Me.Header.Location = New System.Drawing.Point(0, 0)
        Me.Header.Name = "Header"
        Me.Header.Size = New System.Drawing.Size(1017, 66)
        Me.Header.TabIndex = 1
        Me.Header.Values.Description = "Online"
        Me.Header.Values.Heading = "WelbeRa"
        Me.Header.Values.Image = My.Resources.Resources.Equipamentos_ComCracha_48x48
        '
        'TimerlngTempo
        '
        Me.TimerlngTempo.Enabled = True
        Me.TimerlngTempo.Interval = 1000
        '
        'Rele
        '
        Me.Rele.Interval = 1000
        '
        'TimerEquip1
        '
        Me.TimerEquip1.Interval = 1
        '
        'TimerEquip2
        '
        Me.TimerEquip2.Interval = 1
        '
        'TimerEquip3
        '
        Me.TimerEquip3.Interval = 1
        '
        'TimerEquip4
        '
        Me.TimerEquip4.Interval = 1
        '
        'TimerEquip5
        '
        Me.TimerEquip5.Interval = 1
        '
        'TimerEquip6
        '
        Me.TimerEquip6.Interval = 1
        '
        'TimerEquip7
        '
        Me.TimerEquip7.Interval = 1
        '
        'TimerEquip8
        '
        Me.TimerEquip8.Interval = 1
        '
        'TimerEquip9
        '
        Me.TimerEquip9.Interval = 1
        '
        'TimerEquip10
        '
        Me.TimerEquip10.Interval = 1
        '
        'TimerInicial
        '
        Me.TimerInicial.Interval = 500
        '
        'TimerRele2
        '
        Me.TimerRele2.Interval = 1000
        '
        'NotifyIcon
        '
        Me.NotifyIcon.Icon = CType(resources.GetObject("NotifyIcon.Icon"), System.Drawing.Icon)
        Me.NotifyIcon.Text = "WelbeRa - Online"
        Me.NotifyIcon.Visible = True
        '
        'frm_Inicial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 583)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_Inicial"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WelbeRa"
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonPanel1.PerformLayout()
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.Panel.ResumeLayout(False)
        Me.KryptonGroupBox2.Panel.PerformLayout()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.ResumeLayout(False)
        CType(Me.GridEquipamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
