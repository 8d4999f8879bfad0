<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCad_Refeitorio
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCad_Refeitorio))
        Me.btnBarra = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.hdKRefeitorio = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.tspBotoes = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSalvar = New System.Windows.Forms.ToolStripButton()
        Me.btnLimpar = New System.Windows.Forms.ToolStripButton()
        Me.gpbHorarios = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.gpbJanta = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.txtMKJanta3F = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.txtMKJanta2F = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.txtMKJanta1F = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.lblKJanta3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblKJanta2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblKJanta1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtMKJanta3I = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.txtMKJanta2I = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.txtMKJanta1I = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.gpbCafeTarde = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.txtMKCafeTarde3F = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.txtMKCafeTarde2F = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.txtMKCafeTarde1F = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.lblKCafeTard3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblKCafeTarde2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblKCafeTarde1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtMKCafeTarde3I = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.txtMKCafeTarde2I = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.txtMKCafeTarde1I = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.gpbRefeicao = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.txtMKRefeicao3F = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.txtMKRefeicao2F = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.txtMKRefeicao1F = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.lblKRefeicao3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblKRefeicao2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblKRefeicao1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtMKRefeicao3I = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.txtMKRefeicao2I = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.txtMKRefeicao1I = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.gpbContagemJanta = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.rdbKDiaPosterior = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rdbKMesmoDia = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.gpbDesjejum = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.txtMKDesjejum3F = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.txtMKDesjejum2F = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.txtMKDesjejum1F = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.lblKDesjejum3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblKDesjejum2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblKDesjejum1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtMKDesjejum3I = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.txtMKDesjejum2I = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.txtMKDesjejum1I = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.pnlKHorários = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonMaskedTextBox1 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.KryptonMaskedTextBox2 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.KryptonMaskedTextBox3 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonMaskedTextBox7 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.KryptonMaskedTextBox8 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.KryptonMaskedTextBox9 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.KryptonMaskedTextBox18 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.KryptonMaskedTextBox19 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.KryptonMaskedTextBox20 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel8 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel9 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonMaskedTextBox21 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.KryptonMaskedTextBox22 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.KryptonMaskedTextBox23 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.tspBotoes.SuspendLayout()
        CType(Me.gpbHorarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbHorarios.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbHorarios.Panel.SuspendLayout()
        Me.gpbHorarios.SuspendLayout()
        CType(Me.gpbJanta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbJanta.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbJanta.Panel.SuspendLayout()
        Me.gpbJanta.SuspendLayout()
        CType(Me.gpbCafeTarde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbCafeTarde.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbCafeTarde.Panel.SuspendLayout()
        Me.gpbCafeTarde.SuspendLayout()
        CType(Me.gpbRefeicao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbRefeicao.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbRefeicao.Panel.SuspendLayout()
        Me.gpbRefeicao.SuspendLayout()
        CType(Me.gpbContagemJanta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbContagemJanta.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbContagemJanta.Panel.SuspendLayout()
        Me.gpbContagemJanta.SuspendLayout()
        CType(Me.gpbDesjejum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbDesjejum.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbDesjejum.Panel.SuspendLayout()
        Me.gpbDesjejum.SuspendLayout()
        CType(Me.pnlKHorários, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKHorários.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnBarra
        '
        Me.btnBarra.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorStack
        Me.btnBarra.Location = New System.Drawing.Point(383, 11)
        Me.btnBarra.Name = "btnBarra"
        Me.btnBarra.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.btnBarra.Size = New System.Drawing.Size(29, 23)
        Me.btnBarra.TabIndex = 1
        Me.btnBarra.Values.Image = My.Resources.Resources.navigate_down_icon
        Me.btnBarra.Values.Text = ""
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorStack
        Me.btnFechar.Location = New System.Drawing.Point(411, 11)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 2
        Me.btnFechar.Values.Image = My.Resources.Resources.Close
        Me.btnFechar.Values.Text = ""
        '
        'hdKRefeitorio
        '
        Me.hdKRefeitorio.AutoSize = False
        Me.hdKRefeitorio.Location = New System.Drawing.Point(-1, -1)
        Me.hdKRefeitorio.Name = "hdKRefeitorio"
        Me.hdKRefeitorio.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        Me.hdKRefeitorio.Size = New System.Drawing.Size(470, 52)
        Me.hdKRefeitorio.TabIndex = 0
        Me.hdKRefeitorio.Values.Description = ""
        Me.hdKRefeitorio.Values.Heading = "Refeitório"
        Me.hdKRefeitorio.Values.Image = My.Resources.Resources.Space_Food_icon
        '
        'tspBotoes
        '
        Me.tspBotoes.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.tspBotoes.AutoSize = False
        Me.tspBotoes.Dock = System.Windows.Forms.DockStyle.None
        Me.tspBotoes.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.tspBotoes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator3, Me.ToolStripSeparator4, Me.btnSalvar, Me.btnLimpar})
        Me.tspBotoes.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.tspBotoes.Location = New System.Drawing.Point(0, 40)
        Me.tspBotoes.Name = "tspBotoes"
        Me.tspBotoes.Size = New System.Drawing.Size(56, 294)
        Me.tspBotoes.TabIndex = 0
        Me.tspBotoes.Text = "ToolStrip1"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(54, 6)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(54, 6)
        '
        'btnSalvar
        '
        Me.btnSalvar.Image = CType(resources.GetObject("btnSalvar.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(54, 33)
        Me.btnSalvar.Text = "Salvar"
        Me.btnSalvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnLimpar
        '
        Me.btnLimpar.Image = CType(resources.GetObject("btnLimpar.Image"), System.Drawing.Image)
        Me.btnLimpar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnLimpar.Name = "btnLimpar"
        Me.btnLimpar.Size = New System.Drawing.Size(54, 33)
        Me.btnLimpar.Text = "Limpar"
        Me.btnLimpar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'gpbHorarios
        '
        Me.gpbHorarios.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldPanel
        Me.gpbHorarios.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelAlternate
        Me.gpbHorarios.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupBoxAlternate
        Me.gpbHorarios.Location = New System.Drawing.Point(3, 4)
        Me.gpbHorarios.Name = "gpbHorarios"
        Me.gpbHorarios.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalOffice2003
        '
        'gpbHorarios.Panel
        '
        Me.gpbHorarios.Panel.Controls.Add(Me.gpbJanta)
        Me.gpbHorarios.Panel.Controls.Add(Me.gpbCafeTarde)
        Me.gpbHorarios.Panel.Controls.Add(Me.gpbRefeicao)
        Me.gpbHorarios.Panel.Controls.Add(Me.gpbContagemJanta)
        Me.gpbHorarios.Panel.Controls.Add(Me.gpbDesjejum)
        Me.gpbHorarios.Size = New System.Drawing.Size(388, 262)
        Me.gpbHorarios.TabIndex = 0
        Me.gpbHorarios.Text = "Horários"
        Me.gpbHorarios.Values.Heading = "Horários"
        '
        'gpbJanta
        '
        Me.gpbJanta.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelAlternate
        Me.gpbJanta.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupBoxAlternate
        Me.gpbJanta.Location = New System.Drawing.Point(7, 119)
        Me.gpbJanta.Name = "gpbJanta"
        Me.gpbJanta.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        '
        'gpbJanta.Panel
        '
        Me.gpbJanta.Panel.Controls.Add(Me.txtMKJanta3F)
        Me.gpbJanta.Panel.Controls.Add(Me.txtMKJanta2F)
        Me.gpbJanta.Panel.Controls.Add(Me.txtMKJanta1F)
        Me.gpbJanta.Panel.Controls.Add(Me.lblKJanta3)
        Me.gpbJanta.Panel.Controls.Add(Me.lblKJanta2)
        Me.gpbJanta.Panel.Controls.Add(Me.lblKJanta1)
        Me.gpbJanta.Panel.Controls.Add(Me.txtMKJanta3I)
        Me.gpbJanta.Panel.Controls.Add(Me.txtMKJanta2I)
        Me.gpbJanta.Panel.Controls.Add(Me.txtMKJanta1I)
        Me.gpbJanta.Size = New System.Drawing.Size(118, 110)
        Me.gpbJanta.TabIndex = 3
        Me.gpbJanta.Text = "Janta"
        Me.gpbJanta.Values.Heading = "Janta"
        '
        'txtMKJanta3F
        '
        Me.txtMKJanta3F.Location = New System.Drawing.Point(67, 59)
        Me.txtMKJanta3F.Mask = "00:00"
        Me.txtMKJanta3F.Name = "txtMKJanta3F"
        Me.txtMKJanta3F.Size = New System.Drawing.Size(35, 22)
        Me.txtMKJanta3F.TabIndex = 5
        Me.txtMKJanta3F.Text = "  :"
        '
        'txtMKJanta2F
        '
        Me.txtMKJanta2F.Location = New System.Drawing.Point(67, 34)
        Me.txtMKJanta2F.Mask = "00:00"
        Me.txtMKJanta2F.Name = "txtMKJanta2F"
        Me.txtMKJanta2F.Size = New System.Drawing.Size(35, 22)
        Me.txtMKJanta2F.TabIndex = 3
        Me.txtMKJanta2F.Text = "  :"
        '
        'txtMKJanta1F
        '
        Me.txtMKJanta1F.Location = New System.Drawing.Point(67, 9)
        Me.txtMKJanta1F.Mask = "00:00"
        Me.txtMKJanta1F.Name = "txtMKJanta1F"
        Me.txtMKJanta1F.Size = New System.Drawing.Size(35, 22)
        Me.txtMKJanta1F.TabIndex = 1
        Me.txtMKJanta1F.Text = "  :"
        '
        'lblKJanta3
        '
        Me.lblKJanta3.Location = New System.Drawing.Point(4, 62)
        Me.lblKJanta3.Name = "lblKJanta3"
        Me.lblKJanta3.Size = New System.Drawing.Size(16, 19)
        Me.lblKJanta3.TabIndex = 4
        Me.lblKJanta3.Values.Text = "3"
        '
        'lblKJanta2
        '
        Me.lblKJanta2.Location = New System.Drawing.Point(4, 37)
        Me.lblKJanta2.Name = "lblKJanta2"
        Me.lblKJanta2.Size = New System.Drawing.Size(16, 19)
        Me.lblKJanta2.TabIndex = 2
        Me.lblKJanta2.Values.Text = "2"
        '
        'lblKJanta1
        '
        Me.lblKJanta1.Location = New System.Drawing.Point(4, 12)
        Me.lblKJanta1.Name = "lblKJanta1"
        Me.lblKJanta1.Size = New System.Drawing.Size(16, 19)
        Me.lblKJanta1.TabIndex = 0
        Me.lblKJanta1.Values.Text = "1"
        '
        'txtMKJanta3I
        '
        Me.txtMKJanta3I.Location = New System.Drawing.Point(27, 59)
        Me.txtMKJanta3I.Mask = "00:00"
        Me.txtMKJanta3I.Name = "txtMKJanta3I"
        Me.txtMKJanta3I.Size = New System.Drawing.Size(35, 22)
        Me.txtMKJanta3I.TabIndex = 4
        Me.txtMKJanta3I.Text = "  :"
        '
        'txtMKJanta2I
        '
        Me.txtMKJanta2I.Location = New System.Drawing.Point(27, 34)
        Me.txtMKJanta2I.Mask = "00:00"
        Me.txtMKJanta2I.Name = "txtMKJanta2I"
        Me.txtMKJanta2I.Size = New System.Drawing.Size(35, 22)
        Me.txtMKJanta2I.TabIndex = 2
        Me.txtMKJanta2I.Text = "  :"
        '
        'txtMKJanta1I
        '
        Me.txtMKJanta1I.Location = New System.Drawing.Point(26, 9)
        Me.txtMKJanta1I.Mask = "00:00"
        Me.txtMKJanta1I.Name = "txtMKJanta1I"
        Me.txtMKJanta1I.Size = New System.Drawing.Size(35, 22)
        Me.txtMKJanta1I.TabIndex = 0
        Me.txtMKJanta1I.Text = "  :"
        '
        'gpbCafeTarde
        '
        Me.gpbCafeTarde.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelAlternate
        Me.gpbCafeTarde.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupBoxAlternate
        Me.gpbCafeTarde.Location = New System.Drawing.Point(255, 3)
        Me.gpbCafeTarde.Name = "gpbCafeTarde"
        Me.gpbCafeTarde.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        '
        'gpbCafeTarde.Panel
        '
        Me.gpbCafeTarde.Panel.Controls.Add(Me.txtMKCafeTarde3F)
        Me.gpbCafeTarde.Panel.Controls.Add(Me.txtMKCafeTarde2F)
        Me.gpbCafeTarde.Panel.Controls.Add(Me.txtMKCafeTarde1F)
        Me.gpbCafeTarde.Panel.Controls.Add(Me.lblKCafeTard3)
        Me.gpbCafeTarde.Panel.Controls.Add(Me.lblKCafeTarde2)
        Me.gpbCafeTarde.Panel.Controls.Add(Me.lblKCafeTarde1)
        Me.gpbCafeTarde.Panel.Controls.Add(Me.txtMKCafeTarde3I)
        Me.gpbCafeTarde.Panel.Controls.Add(Me.txtMKCafeTarde2I)
        Me.gpbCafeTarde.Panel.Controls.Add(Me.txtMKCafeTarde1I)
        Me.gpbCafeTarde.Size = New System.Drawing.Size(118, 110)
        Me.gpbCafeTarde.TabIndex = 2
        Me.gpbCafeTarde.Text = "Café da Tarde"
        Me.gpbCafeTarde.Values.Heading = "Café da Tarde"
        '
        'txtMKCafeTarde3F
        '
        Me.txtMKCafeTarde3F.Location = New System.Drawing.Point(67, 59)
        Me.txtMKCafeTarde3F.Mask = "00:00"
        Me.txtMKCafeTarde3F.Name = "txtMKCafeTarde3F"
        Me.txtMKCafeTarde3F.Size = New System.Drawing.Size(35, 22)
        Me.txtMKCafeTarde3F.TabIndex = 5
        Me.txtMKCafeTarde3F.Text = "  :"
        '
        'txtMKCafeTarde2F
        '
        Me.txtMKCafeTarde2F.Location = New System.Drawing.Point(67, 34)
        Me.txtMKCafeTarde2F.Mask = "00:00"
        Me.txtMKCafeTarde2F.Name = "txtMKCafeTarde2F"
        Me.txtMKCafeTarde2F.Size = New System.Drawing.Size(35, 22)
        Me.txtMKCafeTarde2F.TabIndex = 3
        Me.txtMKCafeTarde2F.Text = "  :"
        '
        'txtMKCafeTarde1F
        '
        Me.txtMKCafeTarde1F.Location = New System.Drawing.Point(67, 9)
        Me.txtMKCafeTarde1F.Mask = "00:00"
        Me.txtMKCafeTarde1F.Name = "txtMKCafeTarde1F"
        Me.txtMKCafeTarde1F.Size = New System.Drawing.Size(35, 22)
        Me.txtMKCafeTarde1F.TabIndex = 1
        Me.txtMKCafeTarde1F.Text = "  :"
        '
        'lblKCafeTard3
        '
        Me.lblKCafeTard3.Location = New System.Drawing.Point(5, 62)
        Me.lblKCafeTard3.Name = "lblKCafeTard3"
        Me.lblKCafeTard3.Size = New System.Drawing.Size(16, 19)
        Me.lblKCafeTard3.TabIndex = 4
        Me.lblKCafeTard3.Values.Text = "3"
        '
        'lblKCafeTarde2
        '
        Me.lblKCafeTarde2.Location = New System.Drawing.Point(5, 37)
        Me.lblKCafeTarde2.Name = "lblKCafeTarde2"
        Me.lblKCafeTarde2.Size = New System.Drawing.Size(16, 19)
        Me.lblKCafeTarde2.TabIndex = 2
        Me.lblKCafeTarde2.Values.Text = "2"
        '
        'lblKCafeTarde1
        '
        Me.lblKCafeTarde1.Location = New System.Drawing.Point(5, 12)
        Me.lblKCafeTarde1.Name = "lblKCafeTarde1"
        Me.lblKCafeTarde1.Size = New System.Drawing.Size(16, 19)
        Me.lblKCafeTarde1.TabIndex = 0
        Me.lblKCafeTarde1.Values.Text = "1"
        '
        'txtMKCafeTarde3I
        '
        Me.txtMKCafeTarde3I.Location = New System.Drawing.Point(27, 59)
        Me.txtMKCafeTarde3I.Mask = "00:00"
        Me.txtMKCafeTarde3I.Name = "txtMKCafeTarde3I"
        Me.txtMKCafeTarde3I.Size = New System.Drawing.Size(35, 22)
        Me.txtMKCafeTarde3I.TabIndex = 4
        Me.txtMKCafeTarde3I.Text = "  :"
        '
        'txtMKCafeTarde2I
        '
        Me.txtMKCafeTarde2I.Location = New System.Drawing.Point(27, 34)
        Me.txtMKCafeTarde2I.Mask = "00:00"
        Me.txtMKCafeTarde2I.Name = "txtMKCafeTarde2I"
        Me.txtMKCafeTarde2I.Size = New System.Drawing.Size(35, 22)
        Me.txtMKCafeTarde2I.TabIndex = 2
        Me.txtMKCafeTarde2I.Text = "  :"
        '
        'txtMKCafeTarde1I
        '
        Me.txtMKCafeTarde1I.Location = New System.Drawing.Point(26, 9)
        Me.txtMKCafeTarde1I.Mask = "00:00"
        Me.txtMKCafeTarde1I.Name = "txtMKCafeTarde1I"
        Me.txtMKCafeTarde1I.Size = New System.Drawing.Size(35, 22)
        Me.txtMKCafeTarde1I.TabIndex = 0
        Me.txtMKCafeTarde1I.Text = "  :"
        '
        'gpbRefeicao
        '
        Me.gpbRefeicao.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelAlternate
        Me.gpbRefeicao.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupBoxAlternate
        Me.gpbRefeicao.Location = New System.Drawing.Point(131, 3)
        Me.gpbRefeicao.Name = "gpbRefeicao"
        Me.gpbRefeicao.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        '
        'gpbRefeicao.Panel
        '
        Me.gpbRefeicao.Panel.Controls.Add(Me.txtMKRefeicao3F)
        Me.gpbRefeicao.Panel.Controls.Add(Me.txtMKRefeicao2F)
        Me.gpbRefeicao.Panel.Controls.Add(Me.txtMKRefeicao1F)
        Me.gpbRefeicao.Panel.Controls.Add(Me.lblKRefeicao3)
        Me.gpbRefeicao.Panel.Controls.Add(Me.lblKRefeicao2)
        Me.gpbRefeicao.Panel.Controls.Add(Me.lblKRefeicao1)
        Me.gpbRefeicao.Panel.Controls.Add(Me.txtMKRefeicao3I)
        Me.gpbRefeicao.Panel.Controls.Add(Me.txtMKRefeicao2I)
        Me.gpbRefeicao.Panel.Controls.Add(Me.txtMKRefeicao1I)
        Me.gpbRefeicao.Size = New System.Drawing.Size(118, 110)
        Me.gpbRefeicao.TabIndex = 1
        Me.gpbRefeicao.Text = "Refeição"
        Me.gpbRefeicao.Values.Heading = "Refeição"
        '
        'txtMKRefeicao3F
        '
        Me.txtMKRefeicao3F.Location = New System.Drawing.Point(67, 59)
        Me.txtMKRefeicao3F.Mask = "00:00"
        Me.txtMKRefeicao3F.Name = "txtMKRefeicao3F"
        Me.txtMKRefeicao3F.Size = New System.Drawing.Size(35, 22)
        Me.txtMKRefeicao3F.TabIndex = 5
        Me.txtMKRefeicao3F.Text = "  :"
        '
        'txtMKRefeicao2F
        '
        Me.txtMKRefeicao2F.Location = New System.Drawing.Point(67, 34)
        Me.txtMKRefeicao2F.Mask = "00:00"
        Me.txtMKRefeicao2F.Name = "txtMKRefeicao2F"
        Me.txtMKRefeicao2F.Size = New System.Drawing.Size(35, 22)
        Me.txtMKRefeicao2F.TabIndex = 3
        Me.txtMKRefeicao2F.Text = "  :"
        '
        'txtMKRefeicao1F
        '
        Me.txtMKRefeicao1F.Location = New System.Drawing.Point(67, 9)
        Me.txtMKRefeicao1F.Mask = "00:00"
        Me.txtMKRefeicao1F.Name = "txtMKRefeicao1F"
        Me.txtMKRefeicao1F.Size = New System.Drawing.Size(35, 22)
        Me.txtMKRefeicao1F.TabIndex = 1
        Me.txtMKRefeicao1F.Text = "  :"
        '
        'lblKRefeicao3
        '
        Me.lblKRefeicao3.Location = New System.Drawing.Point(4, 62)
        Me.lblKRefeicao3.Name = "lblKRefeicao3"
        Me.lblKRefeicao3.Size = New System.Drawing.Size(16, 19)
        Me.lblKRefeicao3.TabIndex = 4
        Me.lblKRefeicao3.Values.Text = "3"
        '
        'lblKRefeicao2
        '
        Me.lblKRefeicao2.Location = New System.Drawing.Point(4, 37)
        Me.lblKRefeicao2.Name = "lblKRefeicao2"
        Me.lblKRefeicao2.Size = New System.Drawing.Size(16, 19)
        Me.lblKRefeicao2.TabIndex = 2
        Me.lblKRefeicao2.Values.Text = "2"
        '
        'lblKRefeicao1
        '
        Me.lblKRefeicao1.Location = New System.Drawing.Point(4, 12)
        Me.lblKRefeicao1.Name = "lblKRefeicao1"
        Me.lblKRefeicao1.Size = New System.Drawing.Size(16, 19)
        Me.lblKRefeicao1.TabIndex = 0
        Me.lblKRefeicao1.Values.Text = "1"
        '
        'txtMKRefeicao3I
        '
        Me.txtMKRefeicao3I.Location = New System.Drawing.Point(27, 59)
        Me.txtMKRefeicao3I.Mask = "00:00"
        Me.txtMKRefeicao3I.Name = "txtMKRefeicao3I"
        Me.txtMKRefeicao3I.Size = New System.Drawing.Size(35, 22)
        Me.txtMKRefeicao3I.TabIndex = 4
        Me.txtMKRefeicao3I.Text = "  :"
        '
        'txtMKRefeicao2I
        '
        Me.txtMKRefeicao2I.Location = New System.Drawing.Point(27, 34)
        Me.txtMKRefeicao2I.Mask = "00:00"
        Me.txtMKRefeicao2I.Name = "txtMKRefeicao2I"
        Me.txtMKRefeicao2I.Size = New System.Drawing.Size(35, 22)
        Me.txtMKRefeicao2I.TabIndex = 2
        Me.txtMKRefeicao2I.Text = "  :"
        '
        'txtMKRefeicao1I
        '
        Me.txtMKRefeicao1I.Location = New System.Drawing.Point(26, 9)
        Me.txtMKRefeicao1I.Mask = "00:00"
        Me.txtMKRefeicao1I.Name = "txtMKRefeicao1I"
        Me.txtMKRefeicao1I.Size = New System.Drawing.Size(35, 22)
        Me.txtMKRefeicao1I.TabIndex = 0
        Me.txtMKRefeicao1I.Text = "  :"
        '
        'gpbContagemJanta
        '
        Me.gpbContagemJanta.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelAlternate
        Me.gpbContagemJanta.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupBoxAlternate
        Me.gpbContagemJanta.Location = New System.Drawing.Point(157, 127)
        Me.gpbContagemJanta.Name = "gpbContagemJanta"
        Me.gpbContagemJanta.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        '
        'gpbContagemJanta.Panel
        '
        Me.gpbContagemJanta.Panel.Controls.Add(Me.rdbKDiaPosterior)
        Me.gpbContagemJanta.Panel.Controls.Add(Me.rdbKMesmoDia)
        Me.gpbContagemJanta.Size = New System.Drawing.Size(203, 102)
        Me.gpbContagemJanta.TabIndex = 4
        Me.gpbContagemJanta.Text = "Contagem da Janta"
        Me.gpbContagemJanta.Values.Heading = "Contagem da Janta"
        '
        'rdbKDiaPosterior
        '
        Me.rdbKDiaPosterior.Location = New System.Drawing.Point(22, 42)
        Me.rdbKDiaPosterior.Name = "rdbKDiaPosterior"
        Me.rdbKDiaPosterior.Size = New System.Drawing.Size(153, 19)
        Me.rdbKDiaPosterior.TabIndex = 1
        Me.rdbKDiaPosterior.Values.Text = "Após 00:00 - Dia Posterior"
        '
        'rdbKMesmoDia
        '
        Me.rdbKMesmoDia.Checked = True
        Me.rdbKMesmoDia.Location = New System.Drawing.Point(22, 17)
        Me.rdbKMesmoDia.Name = "rdbKMesmoDia"
        Me.rdbKMesmoDia.Size = New System.Drawing.Size(145, 19)
        Me.rdbKMesmoDia.TabIndex = 0
        Me.rdbKMesmoDia.Values.Text = "Após 00:00 - Mesmo Dia"
        '
        'gpbDesjejum
        '
        Me.gpbDesjejum.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelAlternate
        Me.gpbDesjejum.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupBoxAlternate
        Me.gpbDesjejum.Location = New System.Drawing.Point(7, 3)
        Me.gpbDesjejum.Name = "gpbDesjejum"
        Me.gpbDesjejum.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        '
        'gpbDesjejum.Panel
        '
        Me.gpbDesjejum.Panel.Controls.Add(Me.txtMKDesjejum3F)
        Me.gpbDesjejum.Panel.Controls.Add(Me.txtMKDesjejum2F)
        Me.gpbDesjejum.Panel.Controls.Add(Me.txtMKDesjejum1F)
        Me.gpbDesjejum.Panel.Controls.Add(Me.lblKDesjejum3)
        Me.gpbDesjejum.Panel.Controls.Add(Me.lblKDesjejum2)
        Me.gpbDesjejum.Panel.Controls.Add(Me.lblKDesjejum1)
        Me.gpbDesjejum.Panel.Controls.Add(Me.txtMKDesjejum3I)
        Me.gpbDesjejum.Panel.Controls.Add(Me.txtMKDesjejum2I)
        Me.gpbDesjejum.Panel.Controls.Add(Me.txtMKDesjejum1I)
        Me.gpbDesjejum.Size = New System.Drawing.Size(118, 110)
        Me.gpbDesjejum.TabIndex = 0
        Me.gpbDesjejum.Text = "Desjejum"
        Me.gpbDesjejum.Values.Heading = "Desjejum"
        '
        'txtMKDesjejum3F
        '
        Me.txtMKDesjejum3F.Location = New System.Drawing.Point(67, 59)
        Me.txtMKDesjejum3F.Mask = "00:00"
        Me.txtMKDesjejum3F.Name = "txtMKDesjejum3F"
        Me.txtMKDesjejum3F.Size = New System.Drawing.Size(35, 22)
        Me.txtMKDesjejum3F.TabIndex = 5
        Me.txtMKDesjejum3F.Text = "  :"
        '
        'txtMKDesjejum2F
        '
        Me.txtMKDesjejum2F.Location = New System.Drawing.Point(67, 34)
        Me.txtMKDesjejum2F.Mask = "00:00"
        Me.txtMKDesjejum2F.Name = "txtMKDesjejum2F"
        Me.txtMKDesjejum2F.Size = New System.Drawing.Size(35, 22)
        Me.txtMKDesjejum2F.TabIndex = 3
        Me.txtMKDesjejum2F.Text = "  :"
        '
        'txtMKDesjejum1F
        '
        Me.txtMKDesjejum1F.Location = New System.Drawing.Point(67, 9)
        Me.txtMKDesjejum1F.Mask = "00:00"
        Me.txtMKDesjejum1F.Name = "txtMKDesjejum1F"
        Me.txtMKDesjejum1F.Size = New System.Drawing.Size(35, 22)
        Me.txtMKDesjejum1F.TabIndex = 1
        Me.txtMKDesjejum1F.Text = "  :"
        '
        'lblKDesjejum3
        '
        Me.lblKDesjejum3.Location = New System.Drawing.Point(4, 62)
        Me.lblKDesjejum3.Name = "lblKDesjejum3"
        Me.lblKDesjejum3.Size = New System.Drawing.Size(16, 19)
        Me.lblKDesjejum3.TabIndex = 8
        Me.lblKDesjejum3.Values.Text = "3"
        '
        'lblKDesjejum2
        '
        Me.lblKDesjejum2.Location = New System.Drawing.Point(4, 37)
        Me.lblKDesjejum2.Name = "lblKDesjejum2"
        Me.lblKDesjejum2.Size = New System.Drawing.Size(16, 19)
        Me.lblKDesjejum2.TabIndex = 2
        Me.lblKDesjejum2.Values.Text = "2"
        '
        'lblKDesjejum1
        '
        Me.lblKDesjejum1.Location = New System.Drawing.Point(4, 12)
        Me.lblKDesjejum1.Name = "lblKDesjejum1"
        Me.lblKDesjejum1.Size = New System.Drawing.Size(16, 19)
        Me.lblKDesjejum1.TabIndex = 5
        Me.lblKDesjejum1.Values.Text = "1"
        '
        'txtMKDesjejum3I
        '
        Me.txtMKDesjejum3I.Location = New System.Drawing.Point(27, 59)
        Me.txtMKDesjejum3I.Mask = "00:00"
        Me.txtMKDesjejum3I.Name = "txtMKDesjejum3I"
        Me.txtMKDesjejum3I.Size = New System.Drawing.Size(35, 22)
        Me.txtMKDesjejum3I.TabIndex = 4
        Me.txtMKDesjejum3I.Text = "  :"
        '
        'txtMKDesjejum2I
        '
        Me.txtMKDesjejum2I.Location = New System.Drawing.Point(27, 34)
        Me.txtMKDesjejum2I.Mask = "00:00"
        Me.txtMKDesjejum2I.Name = "txtMKDesjejum2I"
        Me.txtMKDesjejum2I.Size = New System.Drawing.Size(35, 22)
        Me.txtMKDesjejum2I.TabIndex = 2
        Me.txtMKDesjejum2I.Text = "  :"
        '
        'txtMKDesjejum1I
        '
        Me.txtMKDesjejum1I.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.txtMKDesjejum1I.Location = New System.Drawing.Point(26, 9)
        Me.txtMKDesjejum1I.Mask = "00:00"
        Me.txtMKDesjejum1I.Name = "txtMKDesjejum1I"
        Me.txtMKDesjejum1I.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMKDesjejum1I.Size = New System.Drawing.Size(35, 22)
        Me.txtMKDesjejum1I.TabIndex = 0
        Me.txtMKDesjejum1I.Text = "  :"
        '
        'pnlKHorários
        '
        Me.pnlKHorários.Controls.Add(Me.gpbHorarios)
        Me.pnlKHorários.Location = New System.Drawing.Point(58, 53)
        Me.pnlKHorários.Name = "pnlKHorários"
        Me.pnlKHorários.Size = New System.Drawing.Size(395, 270)
        Me.pnlKHorários.TabIndex = 0
        '
        'KryptonMaskedTextBox1
        '
        Me.KryptonMaskedTextBox1.Location = New System.Drawing.Point(67, 59)
        Me.KryptonMaskedTextBox1.Mask = "00:00"
        Me.KryptonMaskedTextBox1.Name = "KryptonMaskedTextBox1"
        Me.KryptonMaskedTextBox1.Size = New System.Drawing.Size(35, 20)
        Me.KryptonMaskedTextBox1.TabIndex = 9
        Me.KryptonMaskedTextBox1.Text = "  :"
        '
        'KryptonMaskedTextBox2
        '
        Me.KryptonMaskedTextBox2.Location = New System.Drawing.Point(67, 34)
        Me.KryptonMaskedTextBox2.Mask = "00:00"
        Me.KryptonMaskedTextBox2.Name = "KryptonMaskedTextBox2"
        Me.KryptonMaskedTextBox2.Size = New System.Drawing.Size(35, 20)
        Me.KryptonMaskedTextBox2.TabIndex = 8
        Me.KryptonMaskedTextBox2.Text = "  :"
        '
        'KryptonMaskedTextBox3
        '
        Me.KryptonMaskedTextBox3.Location = New System.Drawing.Point(67, 9)
        Me.KryptonMaskedTextBox3.Mask = "00:00"
        Me.KryptonMaskedTextBox3.Name = "KryptonMaskedTextBox3"
        Me.KryptonMaskedTextBox3.Size = New System.Drawing.Size(35, 20)
        Me.KryptonMaskedTextBox3.TabIndex = 7
        Me.KryptonMaskedTextBox3.Text = "  :"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(5, 60)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(16, 19)
        Me.KryptonLabel1.TabIndex = 6
        Me.KryptonLabel1.Values.Text = "3"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Location = New System.Drawing.Point(5, 35)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(16, 19)
        Me.KryptonLabel2.TabIndex = 5
        Me.KryptonLabel2.Values.Text = "2"
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Location = New System.Drawing.Point(4, 10)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(16, 19)
        Me.KryptonLabel3.TabIndex = 4
        Me.KryptonLabel3.Values.Text = "1"
        '
        'KryptonMaskedTextBox7
        '
        Me.KryptonMaskedTextBox7.Location = New System.Drawing.Point(27, 59)
        Me.KryptonMaskedTextBox7.Mask = "00:00"
        Me.KryptonMaskedTextBox7.Name = "KryptonMaskedTextBox7"
        Me.KryptonMaskedTextBox7.Size = New System.Drawing.Size(35, 20)
        Me.KryptonMaskedTextBox7.TabIndex = 3
        Me.KryptonMaskedTextBox7.Text = "  :"
        '
        'KryptonMaskedTextBox8
        '
        Me.KryptonMaskedTextBox8.Location = New System.Drawing.Point(27, 34)
        Me.KryptonMaskedTextBox8.Mask = "00:00"
        Me.KryptonMaskedTextBox8.Name = "KryptonMaskedTextBox8"
        Me.KryptonMaskedTextBox8.Size = New System.Drawing.Size(35, 20)
        Me.KryptonMaskedTextBox8.TabIndex = 2
        Me.KryptonMaskedTextBox8.Text = "  :"
        '
        'KryptonMaskedTextBox9
        '
        Me.KryptonMaskedTextBox9.Location = New System.Drawing.Point(26, 9)
        Me.KryptonMaskedTextBox9.Mask = "00:00"
        Me.KryptonMaskedTextBox9.Name = "KryptonMaskedTextBox9"
        Me.KryptonMaskedTextBox9.Size = New System.Drawing.Size(35, 20)
        Me.KryptonMaskedTextBox9.TabIndex = 1
        Me.KryptonMaskedTextBox9.Text = "  :"
        '
        'KryptonMaskedTextBox18
        '
        Me.KryptonMaskedTextBox18.Location = New System.Drawing.Point(67, 59)
        Me.KryptonMaskedTextBox18.Mask = "00:00"
        Me.KryptonMaskedTextBox18.Name = "KryptonMaskedTextBox18"
        Me.KryptonMaskedTextBox18.Size = New System.Drawing.Size(35, 20)
        Me.KryptonMaskedTextBox18.TabIndex = 9
        Me.KryptonMaskedTextBox18.Text = "  :"
        '
        'KryptonMaskedTextBox19
        '
        Me.KryptonMaskedTextBox19.Location = New System.Drawing.Point(67, 34)
        Me.KryptonMaskedTextBox19.Mask = "00:00"
        Me.KryptonMaskedTextBox19.Name = "KryptonMaskedTextBox19"
        Me.KryptonMaskedTextBox19.Size = New System.Drawing.Size(35, 20)
        Me.KryptonMaskedTextBox19.TabIndex = 8
        Me.KryptonMaskedTextBox19.Text = "  :"
        '
        'KryptonMaskedTextBox20
        '
        Me.KryptonMaskedTextBox20.Location = New System.Drawing.Point(67, 9)
        Me.KryptonMaskedTextBox20.Mask = "00:00"
        Me.KryptonMaskedTextBox20.Name = "KryptonMaskedTextBox20"
        Me.KryptonMaskedTextBox20.Size = New System.Drawing.Size(35, 20)
        Me.KryptonMaskedTextBox20.TabIndex = 7
        Me.KryptonMaskedTextBox20.Text = "  :"
        '
        'KryptonLabel7
        '
        Me.KryptonLabel7.Location = New System.Drawing.Point(5, 60)
        Me.KryptonLabel7.Name = "KryptonLabel7"
        Me.KryptonLabel7.Size = New System.Drawing.Size(16, 19)
        Me.KryptonLabel7.TabIndex = 6
        Me.KryptonLabel7.Values.Text = "3"
        '
        'KryptonLabel8
        '
        Me.KryptonLabel8.Location = New System.Drawing.Point(5, 35)
        Me.KryptonLabel8.Name = "KryptonLabel8"
        Me.KryptonLabel8.Size = New System.Drawing.Size(16, 19)
        Me.KryptonLabel8.TabIndex = 5
        Me.KryptonLabel8.Values.Text = "2"
        '
        'KryptonLabel9
        '
        Me.KryptonLabel9.Location = New System.Drawing.Point(4, 10)
        Me.KryptonLabel9.Name = "KryptonLabel9"
        Me.KryptonLabel9.Size = New System.Drawing.Size(16, 19)
        Me.KryptonLabel9.TabIndex = 4
        Me.KryptonLabel9.Values.Text = "1"
        '
        'KryptonMaskedTextBox21
        '
        Me.KryptonMaskedTextBox21.Location = New System.Drawing.Point(27, 59)
        Me.KryptonMaskedTextBox21.Mask = "00:00"
        Me.KryptonMaskedTextBox21.Name = "KryptonMaskedTextBox21"
        Me.KryptonMaskedTextBox21.Size = New System.Drawing.Size(35, 20)
        Me.KryptonMaskedTextBox21.TabIndex = 3
        Me.KryptonMaskedTextBox21.Text = "  :"
        '
        'KryptonMaskedTextBox22
        '
        Me.KryptonMaskedTextBox22.Location = New System.Drawing.Point(27, 34)
        Me.KryptonMaskedTextBox22.Mask = "00:00"
        Me.KryptonMaskedTextBox22.Name = "KryptonMaskedTextBox22"
        Me.KryptonMaskedTextBox22.Size = New System.Drawing.Size(35, 20)
        Me.KryptonMaskedTextBox22.TabIndex = 2
        Me.KryptonMaskedTextBox22.Text = "  :"
        '
        'KryptonMaskedTextBox23
        '
        Me.KryptonMaskedTextBox23.Location = New System.Drawing.Point(26, 9)
        Me.KryptonMaskedTextBox23.Mask = "00:00"
        Me.KryptonMaskedTextBox23.Name = "KryptonMaskedTextBox23"
        Me.KryptonMaskedTextBox23.Size = New System.Drawing.Size(35, 20)
        Me.KryptonMaskedTextBox23.TabIndex = 1
        Me.KryptonMaskedTextBox23.Text = "  :"
        '
        'frmCad_Refeitorio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(453, 325)
        Me.Controls.Add(Me.pnlKHorários)
        Me.Controls.Add(Me.btnBarra)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.hdKRefeitorio)
        Me.Controls.Add(Me.tspBotoes)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.Name = "frmCad_Refeitorio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cad_Refeitorio"
        Me.tspBotoes.ResumeLayout(False)
        Me.tspBotoes.PerformLayout()
        CType(Me.gpbHorarios.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbHorarios.Panel.ResumeLayout(False)
        CType(Me.gpbHorarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbHorarios.ResumeLayout(False)
        CType(Me.gpbJanta.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbJanta.Panel.ResumeLayout(False)
        Me.gpbJanta.Panel.PerformLayout()
        CType(Me.gpbJanta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbJanta.ResumeLayout(False)
        CType(Me.gpbCafeTarde.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbCafeTarde.Panel.ResumeLayout(False)
        Me.gpbCafeTarde.Panel.PerformLayout()
        CType(Me.gpbCafeTarde, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbCafeTarde.ResumeLayout(False)
        CType(Me.gpbRefeicao.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbRefeicao.Panel.ResumeLayout(False)
        Me.gpbRefeicao.Panel.PerformLayout()
        CType(Me.gpbRefeicao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbRefeicao.ResumeLayout(False)
        CType(Me.gpbContagemJanta.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbContagemJanta.Panel.ResumeLayout(False)
        Me.gpbContagemJanta.Panel.PerformLayout()
        CType(Me.gpbContagemJanta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbContagemJanta.ResumeLayout(False)
        CType(Me.gpbDesjejum.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbDesjejum.Panel.ResumeLayout(False)
        Me.gpbDesjejum.Panel.PerformLayout()
        CType(Me.gpbDesjejum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbDesjejum.ResumeLayout(False)
        CType(Me.pnlKHorários, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKHorários.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnBarra As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents hdKRefeitorio As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents tspBotoes As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSalvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnLimpar As System.Windows.Forms.ToolStripButton
    Friend WithEvents gpbHorarios As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents gpbDesjejum As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents pnlKHorários As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents gpbContagemJanta As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblKDesjejum3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblKDesjejum2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblKDesjejum1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtMKDesjejum3I As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents txtMKDesjejum2I As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents txtMKDesjejum1I As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents rdbKDiaPosterior As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rdbKMesmoDia As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents gpbCafeTarde As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents txtMKCafeTarde3F As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents txtMKCafeTarde2F As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents txtMKCafeTarde1F As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents lblKCafeTard3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblKCafeTarde2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblKCafeTarde1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtMKCafeTarde3I As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents txtMKCafeTarde2I As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents txtMKCafeTarde1I As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents gpbRefeicao As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents txtMKRefeicao3F As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents txtMKRefeicao2F As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents txtMKRefeicao1F As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents lblKRefeicao3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblKRefeicao2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblKRefeicao1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtMKRefeicao3I As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents txtMKRefeicao2I As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents txtMKRefeicao1I As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents txtMKDesjejum3F As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents txtMKDesjejum2F As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents txtMKDesjejum1F As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents KryptonMaskedTextBox1 As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents KryptonMaskedTextBox2 As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents KryptonMaskedTextBox3 As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonMaskedTextBox7 As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents KryptonMaskedTextBox8 As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents KryptonMaskedTextBox9 As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents KryptonMaskedTextBox18 As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents KryptonMaskedTextBox19 As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents KryptonMaskedTextBox20 As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents KryptonLabel7 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel8 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel9 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonMaskedTextBox21 As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents KryptonMaskedTextBox22 As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents KryptonMaskedTextBox23 As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents gpbJanta As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents txtMKJanta3F As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents txtMKJanta2F As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents txtMKJanta1F As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents lblKJanta3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblKJanta2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblKJanta1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtMKJanta3I As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents txtMKJanta2I As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents txtMKJanta1I As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox

End Class
