Partial Class Cad_Visitantes
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Cad_Visitantes))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lstDispositivos = New System.Windows.Forms.ListBox()
        Me.sfdImage = New System.Windows.Forms.SaveFileDialog()
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.btnIniciar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btncaminho = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btn_CancelarVisualizacao = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btn_capturar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtcodigo = New System.Windows.Forms.TextBox()
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtrg = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.FotoFuncionario = New System.Windows.Forms.PictureBox()
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtempresa = New System.Windows.Forms.TextBox()
        Me.txtnome = New System.Windows.Forms.TextBox()
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtempresaaservico = New System.Windows.Forms.TextBox()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtTipodoc = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.TxtOrgao = New System.Windows.Forms.TextBox()
        Me.txtdataexp = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Equipamento10 = New System.Windows.Forms.CheckBox()
        Me.Equipamento9 = New System.Windows.Forms.CheckBox()
        Me.Equipamento6 = New System.Windows.Forms.CheckBox()
        Me.Equipamento7 = New System.Windows.Forms.CheckBox()
        Me.Equipamento8 = New System.Windows.Forms.CheckBox()
        Me.Equipamento5 = New System.Windows.Forms.CheckBox()
        Me.Equipamento4 = New System.Windows.Forms.CheckBox()
        Me.Equipamento1 = New System.Windows.Forms.CheckBox()
        Me.Equipamento2 = New System.Windows.Forms.CheckBox()
        Me.Equipamento3 = New System.Windows.Forms.CheckBox()
        Me.txtcracha = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnnovo = New System.Windows.Forms.ToolStripButton()
        Me.btn_alterar = New System.Windows.Forms.ToolStripButton()
        Me.btn_salvar = New System.Windows.Forms.ToolStripButton()
        Me.btn_cancelar = New System.Windows.Forms.ToolStripButton()
        Me.btn_excluir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtfiltro = New System.Windows.Forms.ComboBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.lbl_Funcionarios = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.TabControl1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.Button3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.empresas = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonGroupBox2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.txtCpf = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.KryptonLabel10 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtTelefone2 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.KryptonLabel9 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtTelefone = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.KryptonLabel8 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtdata = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.GroupBox3 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.DataGridView1 = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.txtescala = New System.Windows.Forms.ComboBox()
        Me.txtpesquisa = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.btn_pesquisa = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.KryptonButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btn_close = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.FotoFuncionario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTipodoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.txtcracha.SuspendLayout()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.Panel.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox2.Panel.SuspendLayout()
        Me.KryptonGroupBox2.SuspendLayout()
        CType(Me.GroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox3.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.Panel.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstDispositivos
        '
        Me.lstDispositivos.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstDispositivos.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lstDispositivos.Location = New System.Drawing.Point(498, 548)
        Me.lstDispositivos.Name = "lstDispositivos"
        Me.lstDispositivos.Size = New System.Drawing.Size(133, 43)
        Me.lstDispositivos.TabIndex = 1
        Me.lstDispositivos.Visible = False
        '
        'sfdImage
        '
        Me.sfdImage.FileName = "Webcam1"
        Me.sfdImage.Filter = "Bitmap|*.bmp"
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(319, 170)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        Me.KryptonGroupBox1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnIniciar)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btncaminho)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btn_CancelarVisualizacao)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btn_capturar)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(166, 64)
        Me.KryptonGroupBox1.TabIndex = 4
        Me.KryptonGroupBox1.Values.Heading = ""
        '
        'btnIniciar
        '
        Me.btnIniciar.Location = New System.Drawing.Point(4, 3)
        Me.btnIniciar.Name = "btnIniciar"
        Me.btnIniciar.Size = New System.Drawing.Size(75, 25)
        Me.btnIniciar.TabIndex = 0
        Me.btnIniciar.Values.Text = "Iniciar"
        '
        'btncaminho
        '
        Me.btncaminho.Location = New System.Drawing.Point(82, 3)
        Me.btncaminho.Name = "btncaminho"
        Me.btncaminho.Size = New System.Drawing.Size(75, 25)
        Me.btncaminho.TabIndex = 1
        Me.btncaminho.Values.Text = "Imagem"
        '
        'btn_CancelarVisualizacao
        '
        Me.btn_CancelarVisualizacao.Location = New System.Drawing.Point(82, 29)
        Me.btn_CancelarVisualizacao.Name = "btn_CancelarVisualizacao"
        Me.btn_CancelarVisualizacao.Size = New System.Drawing.Size(75, 25)
        Me.btn_CancelarVisualizacao.TabIndex = 3
        Me.btn_CancelarVisualizacao.Values.Text = "Cancelar"
        '
        'btn_capturar
        '
        Me.btn_capturar.Location = New System.Drawing.Point(4, 29)
        Me.btn_capturar.Name = "btn_capturar"
        Me.btn_capturar.Size = New System.Drawing.Size(75, 25)
        Me.btn_capturar.TabIndex = 2
        Me.btn_capturar.Values.Text = "Capturar"
        '
        'KryptonLabel7
        '
        Me.KryptonLabel7.Location = New System.Drawing.Point(15, 113)
        Me.KryptonLabel7.Name = "KryptonLabel7"
        Me.KryptonLabel7.Size = New System.Drawing.Size(45, 20)
        Me.KryptonLabel7.TabIndex = 95
        Me.KryptonLabel7.Values.Text = "Orgão"
        '
        'txtcodigo
        '
        Me.txtcodigo.Enabled = False
        Me.txtcodigo.Location = New System.Drawing.Point(62, 5)
        Me.txtcodigo.Name = "txtcodigo"
        Me.txtcodigo.Size = New System.Drawing.Size(117, 21)
        Me.txtcodigo.TabIndex = 0
        '
        'KryptonLabel6
        '
        Me.KryptonLabel6.Location = New System.Drawing.Point(7, 223)
        Me.KryptonLabel6.Name = "KryptonLabel6"
        Me.KryptonLabel6.Size = New System.Drawing.Size(61, 20)
        Me.KryptonLabel6.TabIndex = 94
        Me.KryptonLabel6.Values.Text = "A Serviço"
        '
        'txtrg
        '
        Me.txtrg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtrg.Location = New System.Drawing.Point(129, 84)
        Me.txtrg.MaxLength = 15
        Me.txtrg.Name = "txtrg"
        Me.txtrg.Size = New System.Drawing.Size(171, 21)
        Me.txtrg.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(322, 17)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(162, 152)
        Me.GroupBox1.TabIndex = 30
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.FotoFuncionario)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(148, 142)
        Me.GroupBox2.TabIndex = 31
        Me.GroupBox2.TabStop = False
        '
        'FotoFuncionario
        '
        Me.FotoFuncionario.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.FotoFuncionario.Location = New System.Drawing.Point(6, 11)
        Me.FotoFuncionario.Name = "FotoFuncionario"
        Me.FotoFuncionario.Size = New System.Drawing.Size(136, 127)
        Me.FotoFuncionario.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FotoFuncionario.TabIndex = 0
        Me.FotoFuncionario.TabStop = False
        '
        'KryptonLabel5
        '
        Me.KryptonLabel5.Location = New System.Drawing.Point(9, 8)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Size = New System.Drawing.Size(50, 20)
        Me.KryptonLabel5.TabIndex = 93
        Me.KryptonLabel5.Values.Text = "Código"
        '
        'txtempresa
        '
        Me.txtempresa.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtempresa.BackColor = System.Drawing.Color.White
        Me.txtempresa.Enabled = False
        Me.txtempresa.Location = New System.Drawing.Point(70, 195)
        Me.txtempresa.MaxLength = 100
        Me.txtempresa.Name = "txtempresa"
        Me.txtempresa.ReadOnly = True
        Me.txtempresa.Size = New System.Drawing.Size(214, 21)
        Me.txtempresa.TabIndex = 0
        '
        'txtnome
        '
        Me.txtnome.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtnome.Location = New System.Drawing.Point(62, 31)
        Me.txtnome.MaxLength = 100
        Me.txtnome.Name = "txtnome"
        Me.txtnome.Size = New System.Drawing.Size(238, 21)
        Me.txtnome.TabIndex = 2
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.Location = New System.Drawing.Point(26, 87)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(32, 20)
        Me.KryptonLabel4.TabIndex = 92
        Me.KryptonLabel4.Values.Text = "Doc"
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Location = New System.Drawing.Point(129, 114)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(66, 20)
        Me.KryptonLabel3.TabIndex = 91
        Me.KryptonLabel3.Values.Text = "Expedição"
        '
        'txtempresaaservico
        '
        Me.txtempresaaservico.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtempresaaservico.BackColor = System.Drawing.Color.White
        Me.txtempresaaservico.Enabled = False
        Me.txtempresaaservico.Location = New System.Drawing.Point(70, 222)
        Me.txtempresaaservico.MaxLength = 100
        Me.txtempresaaservico.Name = "txtempresaaservico"
        Me.txtempresaaservico.ReadOnly = True
        Me.txtempresaaservico.Size = New System.Drawing.Size(214, 21)
        Me.txtempresaaservico.TabIndex = 2
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Location = New System.Drawing.Point(15, 34)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(44, 20)
        Me.KryptonLabel2.TabIndex = 90
        Me.KryptonLabel2.Values.Text = "Nome"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(11, 197)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(57, 20)
        Me.KryptonLabel1.TabIndex = 89
        Me.KryptonLabel1.Values.Text = "Empresa"
        '
        'txtTipodoc
        '
        Me.txtTipodoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtTipodoc.DropDownWidth = 87
        Me.txtTipodoc.Items.AddRange(New Object() {"RG", "PIS", "CNH", "CTPS", "OUTRO"})
        Me.txtTipodoc.Location = New System.Drawing.Point(62, 84)
        Me.txtTipodoc.Name = "txtTipodoc"
        Me.txtTipodoc.Size = New System.Drawing.Size(61, 21)
        Me.txtTipodoc.TabIndex = 4
        '
        'TxtOrgao
        '
        Me.TxtOrgao.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtOrgao.Location = New System.Drawing.Point(62, 111)
        Me.TxtOrgao.MaxLength = 15
        Me.TxtOrgao.Name = "TxtOrgao"
        Me.TxtOrgao.Size = New System.Drawing.Size(61, 21)
        Me.TxtOrgao.TabIndex = 6
        '
        'txtdataexp
        '
        Me.txtdataexp.Location = New System.Drawing.Point(196, 110)
        Me.txtdataexp.Mask = "99/99/9999"
        Me.txtdataexp.Name = "txtdataexp"
        Me.txtdataexp.Size = New System.Drawing.Size(74, 20)
        Me.txtdataexp.TabIndex = 7
        Me.txtdataexp.Text = "  /  /"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(123, 616)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(247, 13)
        Me.Label9.TabIndex = 61
        Me.Label9.Text = "Selecione as catracas que o visitante terá acesso!"
        '
        'Equipamento10
        '
        Me.Equipamento10.AutoSize = True
        Me.Equipamento10.BackColor = System.Drawing.Color.Transparent
        Me.Equipamento10.Location = New System.Drawing.Point(336, 725)
        Me.Equipamento10.Name = "Equipamento10"
        Me.Equipamento10.Size = New System.Drawing.Size(15, 14)
        Me.Equipamento10.TabIndex = 19
        Me.Equipamento10.UseVisualStyleBackColor = False
        Me.Equipamento10.Visible = False
        '
        'Equipamento9
        '
        Me.Equipamento9.AutoSize = True
        Me.Equipamento9.BackColor = System.Drawing.Color.Transparent
        Me.Equipamento9.Location = New System.Drawing.Point(336, 703)
        Me.Equipamento9.Name = "Equipamento9"
        Me.Equipamento9.Size = New System.Drawing.Size(15, 14)
        Me.Equipamento9.TabIndex = 18
        Me.Equipamento9.UseVisualStyleBackColor = False
        Me.Equipamento9.Visible = False
        '
        'Equipamento6
        '
        Me.Equipamento6.AutoSize = True
        Me.Equipamento6.BackColor = System.Drawing.Color.Transparent
        Me.Equipamento6.Location = New System.Drawing.Point(336, 637)
        Me.Equipamento6.Name = "Equipamento6"
        Me.Equipamento6.Size = New System.Drawing.Size(15, 14)
        Me.Equipamento6.TabIndex = 15
        Me.Equipamento6.UseVisualStyleBackColor = False
        Me.Equipamento6.Visible = False
        '
        'Equipamento7
        '
        Me.Equipamento7.AutoSize = True
        Me.Equipamento7.BackColor = System.Drawing.Color.Transparent
        Me.Equipamento7.Location = New System.Drawing.Point(336, 659)
        Me.Equipamento7.Name = "Equipamento7"
        Me.Equipamento7.Size = New System.Drawing.Size(15, 14)
        Me.Equipamento7.TabIndex = 16
        Me.Equipamento7.UseVisualStyleBackColor = False
        Me.Equipamento7.Visible = False
        '
        'Equipamento8
        '
        Me.Equipamento8.AutoSize = True
        Me.Equipamento8.BackColor = System.Drawing.Color.Transparent
        Me.Equipamento8.Location = New System.Drawing.Point(336, 681)
        Me.Equipamento8.Name = "Equipamento8"
        Me.Equipamento8.Size = New System.Drawing.Size(15, 14)
        Me.Equipamento8.TabIndex = 17
        Me.Equipamento8.UseVisualStyleBackColor = False
        Me.Equipamento8.Visible = False
        '
        'Equipamento5
        '
        Me.Equipamento5.AutoSize = True
        Me.Equipamento5.BackColor = System.Drawing.Color.Transparent
        Me.Equipamento5.Location = New System.Drawing.Point(144, 725)
        Me.Equipamento5.Name = "Equipamento5"
        Me.Equipamento5.Size = New System.Drawing.Size(15, 14)
        Me.Equipamento5.TabIndex = 14
        Me.Equipamento5.UseVisualStyleBackColor = False
        Me.Equipamento5.Visible = False
        '
        'Equipamento4
        '
        Me.Equipamento4.AutoSize = True
        Me.Equipamento4.BackColor = System.Drawing.Color.Transparent
        Me.Equipamento4.Location = New System.Drawing.Point(144, 703)
        Me.Equipamento4.Name = "Equipamento4"
        Me.Equipamento4.Size = New System.Drawing.Size(15, 14)
        Me.Equipamento4.TabIndex = 13
        Me.Equipamento4.UseVisualStyleBackColor = False
        Me.Equipamento4.Visible = False
        '
        'Equipamento1
        '
        Me.Equipamento1.AutoSize = True
        Me.Equipamento1.BackColor = System.Drawing.Color.Transparent
        Me.Equipamento1.ForeColor = System.Drawing.Color.Red
        Me.Equipamento1.Location = New System.Drawing.Point(144, 637)
        Me.Equipamento1.Name = "Equipamento1"
        Me.Equipamento1.Size = New System.Drawing.Size(15, 14)
        Me.Equipamento1.TabIndex = 10
        Me.Equipamento1.UseVisualStyleBackColor = False
        Me.Equipamento1.Visible = False
        '
        'Equipamento2
        '
        Me.Equipamento2.AutoSize = True
        Me.Equipamento2.BackColor = System.Drawing.Color.Transparent
        Me.Equipamento2.Location = New System.Drawing.Point(144, 659)
        Me.Equipamento2.Name = "Equipamento2"
        Me.Equipamento2.Size = New System.Drawing.Size(15, 14)
        Me.Equipamento2.TabIndex = 11
        Me.Equipamento2.UseVisualStyleBackColor = False
        Me.Equipamento2.Visible = False
        '
        'Equipamento3
        '
        Me.Equipamento3.AutoSize = True
        Me.Equipamento3.BackColor = System.Drawing.Color.Transparent
        Me.Equipamento3.Location = New System.Drawing.Point(144, 681)
        Me.Equipamento3.Name = "Equipamento3"
        Me.Equipamento3.Size = New System.Drawing.Size(15, 14)
        Me.Equipamento3.TabIndex = 12
        Me.Equipamento3.UseVisualStyleBackColor = False
        Me.Equipamento3.Visible = False
        '
        'txtcracha
        '
        Me.txtcracha.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtcracha.AutoSize = False
        Me.txtcracha.Dock = System.Windows.Forms.DockStyle.None
        Me.txtcracha.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtcracha.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.ToolStripSeparator2, Me.btnnovo, Me.btn_alterar, Me.btn_salvar, Me.btn_cancelar, Me.btn_excluir, Me.ToolStripDropDownButton1})
        Me.txtcracha.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.txtcracha.Location = New System.Drawing.Point(0, 61)
        Me.txtcracha.Name = "txtcracha"
        Me.txtcracha.Size = New System.Drawing.Size(52, 254)
        Me.txtcracha.TabIndex = 1
        Me.txtcracha.Text = "ToolStrip1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(50, 6)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(50, 6)
        '
        'btnnovo
        '
        Me.btnnovo.BackgroundImage = CType(resources.GetObject("btnnovo.BackgroundImage"), System.Drawing.Image)
        Me.btnnovo.Image = CType(resources.GetObject("btnnovo.Image"), System.Drawing.Image)
        Me.btnnovo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnnovo.Name = "btnnovo"
        Me.btnnovo.Size = New System.Drawing.Size(50, 35)
        Me.btnnovo.Text = "Novo"
        Me.btnnovo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btn_alterar
        '
        Me.btn_alterar.Image = CType(resources.GetObject("btn_alterar.Image"), System.Drawing.Image)
        Me.btn_alterar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_alterar.Name = "btn_alterar"
        Me.btn_alterar.Size = New System.Drawing.Size(50, 35)
        Me.btn_alterar.Text = "Alterar"
        Me.btn_alterar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btn_salvar
        '
        Me.btn_salvar.Image = CType(resources.GetObject("btn_salvar.Image"), System.Drawing.Image)
        Me.btn_salvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_salvar.Name = "btn_salvar"
        Me.btn_salvar.Size = New System.Drawing.Size(50, 35)
        Me.btn_salvar.Text = "Salvar"
        Me.btn_salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btn_cancelar
        '
        Me.btn_cancelar.Image = CType(resources.GetObject("btn_cancelar.Image"), System.Drawing.Image)
        Me.btn_cancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_cancelar.Name = "btn_cancelar"
        Me.btn_cancelar.Size = New System.Drawing.Size(50, 35)
        Me.btn_cancelar.Text = "Cancelar"
        Me.btn_cancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btn_excluir
        '
        Me.btn_excluir.Image = CType(resources.GetObject("btn_excluir.Image"), System.Drawing.Image)
        Me.btn_excluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_excluir.Name = "btn_excluir"
        Me.btn_excluir.Size = New System.Drawing.Size(50, 35)
        Me.btn_excluir.Text = "Excluir"
        Me.btn_excluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(50, 20)
        Me.ToolStripDropDownButton1.Text = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Visible = False
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.CheckOnClick = True
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItem5.Text = "Teste"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.ShortcutKeyDisplayString = "F3"
        Me.ToolStripMenuItem6.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItem6.Text = "HAHA"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.ShortcutKeyDisplayString = "F1"
        Me.ToolStripMenuItem7.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItem7.Text = "KSOPAKS"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItem8.Text = "HAHAHHA"
        '
        'txtfiltro
        '
        Me.txtfiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtfiltro.FormattingEnabled = True
        Me.txtfiltro.Items.AddRange(New Object() {"Descrição", "Código"})
        Me.txtfiltro.Location = New System.Drawing.Point(186, 12)
        Me.txtfiltro.Name = "txtfiltro"
        Me.txtfiltro.Size = New System.Drawing.Size(79, 21)
        Me.txtfiltro.TabIndex = 51
        Me.txtfiltro.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "Foto"
        '
        'lbl_Funcionarios
        '
        Me.lbl_Funcionarios.AutoSize = False
        Me.lbl_Funcionarios.Location = New System.Drawing.Point(0, 0)
        Me.lbl_Funcionarios.Name = "lbl_Funcionarios"
        Me.lbl_Funcionarios.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        Me.lbl_Funcionarios.Size = New System.Drawing.Size(930, 53)
        Me.lbl_Funcionarios.TabIndex = 2
        Me.lbl_Funcionarios.Values.Description = ""
        Me.lbl_Funcionarios.Values.Heading = "Visitantes"
        Me.lbl_Funcionarios.Values.Image = My.Resources.Resources.Visitantes_48x48
        '
        'TabControl1
        '
        Me.TabControl1.Location = New System.Drawing.Point(428, 52)
        Me.TabControl1.Name = "TabControl1"
        '
        'TabControl1.Panel
        '
        Me.TabControl1.Panel.Controls.Add(Me.Button3)
        Me.TabControl1.Panel.Controls.Add(Me.empresas)
        Me.TabControl1.Panel.Controls.Add(Me.KryptonGroupBox2)
        Me.TabControl1.Panel.Controls.Add(Me.KryptonGroupBox1)
        Me.TabControl1.Panel.Controls.Add(Me.GroupBox1)
        Me.TabControl1.Panel.Controls.Add(Me.KryptonLabel1)
        Me.TabControl1.Panel.Controls.Add(Me.KryptonLabel6)
        Me.TabControl1.Panel.Controls.Add(Me.txtempresaaservico)
        Me.TabControl1.Panel.Controls.Add(Me.txtempresa)
        Me.TabControl1.Size = New System.Drawing.Size(491, 263)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.Values.Heading = ""
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(286, 218)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(30, 25)
        Me.Button3.TabIndex = 3
        Me.Button3.Values.Image = My.Resources.Resources.Procurar_14x14
        Me.Button3.Values.Text = ""
        '
        'empresas
        '
        Me.empresas.Location = New System.Drawing.Point(286, 191)
        Me.empresas.Name = "empresas"
        Me.empresas.Size = New System.Drawing.Size(30, 25)
        Me.empresas.TabIndex = 1
        Me.empresas.Values.Image = My.Resources.Resources.Procurar_14x14
        Me.empresas.Values.Text = ""
        '
        'KryptonGroupBox2
        '
        Me.KryptonGroupBox2.Location = New System.Drawing.Point(6, 10)
        Me.KryptonGroupBox2.Name = "KryptonGroupBox2"
        Me.KryptonGroupBox2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        '
        'KryptonGroupBox2.Panel
        '
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtCpf)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel10)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtTelefone2)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel9)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtTelefone)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel8)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtdata)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtnome)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtcodigo)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel5)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel2)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtTipodoc)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtdataexp)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtrg)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel7)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel4)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.TxtOrgao)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel3)
        Me.KryptonGroupBox2.Size = New System.Drawing.Size(307, 175)
        Me.KryptonGroupBox2.TabIndex = 0
        Me.KryptonGroupBox2.Values.Heading = ""
        '
        'txtCpf
        '
        Me.txtCpf.Location = New System.Drawing.Point(62, 58)
        Me.txtCpf.Mask = "000,000,000-00"
        Me.txtCpf.Name = "txtCpf"
        Me.txtCpf.Size = New System.Drawing.Size(97, 20)
        Me.txtCpf.TabIndex = 3
        Me.txtCpf.Text = "   .   .   -"
        '
        'KryptonLabel10
        '
        Me.KryptonLabel10.Location = New System.Drawing.Point(28, 60)
        Me.KryptonLabel10.Name = "KryptonLabel10"
        Me.KryptonLabel10.Size = New System.Drawing.Size(31, 20)
        Me.KryptonLabel10.TabIndex = 101
        Me.KryptonLabel10.Values.Text = "CPF"
        '
        'txtTelefone2
        '
        Me.txtTelefone2.Location = New System.Drawing.Point(203, 136)
        Me.txtTelefone2.Mask = "(00) 00000-0000"
        Me.txtTelefone2.Name = "txtTelefone2"
        Me.txtTelefone2.Size = New System.Drawing.Size(97, 20)
        Me.txtTelefone2.TabIndex = 9
        Me.txtTelefone2.Text = "(  )      -"
        '
        'KryptonLabel9
        '
        Me.KryptonLabel9.Location = New System.Drawing.Point(154, 140)
        Me.KryptonLabel9.Name = "KryptonLabel9"
        Me.KryptonLabel9.Size = New System.Drawing.Size(48, 20)
        Me.KryptonLabel9.TabIndex = 100
        Me.KryptonLabel9.Values.Text = "Celular"
        '
        'txtTelefone
        '
        Me.txtTelefone.Location = New System.Drawing.Point(62, 136)
        Me.txtTelefone.Mask = "(00) 0000-0000"
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Size = New System.Drawing.Size(86, 20)
        Me.txtTelefone.TabIndex = 8
        Me.txtTelefone.Text = "(  )     -"
        '
        'KryptonLabel8
        '
        Me.KryptonLabel8.Location = New System.Drawing.Point(3, 140)
        Me.KryptonLabel8.Name = "KryptonLabel8"
        Me.KryptonLabel8.Size = New System.Drawing.Size(57, 20)
        Me.KryptonLabel8.TabIndex = 98
        Me.KryptonLabel8.Values.Text = "Telefone"
        '
        'txtdata
        '
        Me.txtdata.Enabled = False
        Me.txtdata.Location = New System.Drawing.Point(185, 5)
        Me.txtdata.Mask = "99/99/9999"
        Me.txtdata.Name = "txtdata"
        Me.txtdata.Size = New System.Drawing.Size(115, 20)
        Me.txtdata.TabIndex = 1
        Me.txtdata.Text = "  /  /"
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(52, 52)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        '
        'GroupBox3.Panel
        '
        Me.GroupBox3.Panel.Controls.Add(Me.DataGridView1)
        Me.GroupBox3.Size = New System.Drawing.Size(378, 263)
        Me.GroupBox3.TabIndex = 87
        Me.GroupBox3.Values.Heading = ""
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.Location = New System.Drawing.Point(4, 7)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(364, 247)
        Me.DataGridView1.TabIndex = 106
        '
        'txtescala
        '
        Me.txtescala.FormattingEnabled = True
        Me.txtescala.Location = New System.Drawing.Point(755, 574)
        Me.txtescala.Name = "txtescala"
        Me.txtescala.Size = New System.Drawing.Size(121, 21)
        Me.txtescala.TabIndex = 88
        '
        'txtpesquisa
        '
        Me.txtpesquisa.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.btn_pesquisa})
        Me.txtpesquisa.Location = New System.Drawing.Point(621, 16)
        Me.txtpesquisa.Name = "txtpesquisa"
        Me.txtpesquisa.Size = New System.Drawing.Size(227, 22)
        Me.txtpesquisa.StateActive.Content.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpesquisa.TabIndex = 3
        Me.txtpesquisa.Text = " Busca Avançada"
        '
        'btn_pesquisa
        '
        Me.btn_pesquisa.Image = CType(resources.GetObject("btn_pesquisa.Image"), System.Drawing.Image)
        Me.btn_pesquisa.UniqueName = "42C87DB9C8214E94E68E1590F98C3E9C"
        '
        'KryptonButton4
        '
        Me.KryptonButton4.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorMini
        Me.KryptonButton4.Location = New System.Drawing.Point(854, 15)
        Me.KryptonButton4.Name = "KryptonButton4"
        Me.KryptonButton4.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.KryptonButton4.Size = New System.Drawing.Size(29, 23)
        Me.KryptonButton4.TabIndex = 4
        Me.KryptonButton4.Values.Image = My.Resources.Resources.navigate_down_icon
        Me.KryptonButton4.Values.Text = ""
        '
        'btn_close
        '
        Me.btn_close.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorMini
        Me.btn_close.Location = New System.Drawing.Point(882, 15)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btn_close.Size = New System.Drawing.Size(29, 23)
        Me.btn_close.TabIndex = 5
        Me.btn_close.Values.Image = My.Resources.Resources.Close
        Me.btn_close.Values.Text = ""
        '
        'Cad_Visitantes
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(918, 327)
        Me.Controls.Add(Me.KryptonButton4)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.txtpesquisa)
        Me.Controls.Add(Me.lbl_Funcionarios)
        Me.Controls.Add(Me.txtescala)
        Me.Controls.Add(Me.txtfiltro)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.txtcracha)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Equipamento3)
        Me.Controls.Add(Me.lstDispositivos)
        Me.Controls.Add(Me.Equipamento2)
        Me.Controls.Add(Me.Equipamento1)
        Me.Controls.Add(Me.Equipamento4)
        Me.Controls.Add(Me.Equipamento5)
        Me.Controls.Add(Me.Equipamento8)
        Me.Controls.Add(Me.Equipamento7)
        Me.Controls.Add(Me.Equipamento6)
        Me.Controls.Add(Me.Equipamento9)
        Me.Controls.Add(Me.Equipamento10)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Cad_Visitantes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Visitantes"
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.FotoFuncionario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTipodoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.txtcracha.ResumeLayout(False)
        Me.txtcracha.PerformLayout()
        CType(Me.TabControl1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.Panel.ResumeLayout(False)
        Me.TabControl1.Panel.PerformLayout()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.Panel.ResumeLayout(False)
        Me.KryptonGroupBox2.Panel.PerformLayout()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.ResumeLayout(False)
        CType(Me.GroupBox3.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.Panel.ResumeLayout(False)
        CType(Me.GroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
