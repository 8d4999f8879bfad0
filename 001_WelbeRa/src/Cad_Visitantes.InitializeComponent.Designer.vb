Partial Class Cad_Visitantes
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Cad_Visitantes))
        Me.lstDispositivos = New System.Windows.Forms.ListBox
        Me.sfdImage = New System.Windows.Forms.SaveFileDialog
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.btnIniciar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnCaminhoImagem = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnCancelarVisualizacao = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnCapturar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.lblOrgao = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtCodigo = New System.Windows.Forms.TextBox
        Me.lblEmpresaAServico = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtRg = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblCodigo = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtEmpresa = New System.Windows.Forms.TextBox
        Me.txtNome = New System.Windows.Forms.TextBox
        Me.lblDocumento = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblExpedicao = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtEmpresaAServico = New System.Windows.Forms.TextBox
        Me.lblNome = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblEmpresa = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.cmbTipoDoc = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.txtOrgao = New System.Windows.Forms.TextBox
        Me.txtDataExp = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Equipamento10 = New System.Windows.Forms.CheckBox
        Me.Equipamento9 = New System.Windows.Forms.CheckBox
        Me.Equipamento6 = New System.Windows.Forms.CheckBox
        Me.Equipamento7 = New System.Windows.Forms.CheckBox
        Me.Equipamento8 = New System.Windows.Forms.CheckBox
        Me.Equipamento5 = New System.Windows.Forms.CheckBox
        Me.Equipamento4 = New System.Windows.Forms.CheckBox
        Me.Equipamento1 = New System.Windows.Forms.CheckBox
        Me.Equipamento2 = New System.Windows.Forms.CheckBox
        Me.Equipamento3 = New System.Windows.Forms.CheckBox
        Me.txtcracha = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.txtfiltro = New System.Windows.Forms.ComboBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.hdkVisitantes = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.TabControl1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.btnBuscaEmpresaAServico = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnBuscaEmpresa = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.lblCracha = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtCracha2 = New System.Windows.Forms.TextBox
        Me.btnBuscaCracha = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonGroupBox2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.txtData = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
        Me.GroupBox3 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.dgvVisitantesCadastrados = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView
        Me.txtescala = New System.Windows.Forms.ComboBox
        Me.txtPesquisa = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.btnBarra = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnPesquisa = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny
        Me.btnNovo = New System.Windows.Forms.ToolStripButton
        Me.btnAlterar = New System.Windows.Forms.ToolStripButton
        Me.btnSalvar = New System.Windows.Forms.ToolStripButton
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton
        Me.btnExcluir = New System.Windows.Forms.ToolStripButton
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.imgFotoFuncionario = New System.Windows.Forms.PictureBox
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.cmbTipoDoc, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.dgvVisitantesCadastrados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgFotoFuncionario, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstDispositivos
        '
        Me.lstDispositivos.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lstDispositivos.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lstDispositivos.Location = New System.Drawing.Point(498, 548)
        Me.lstDispositivos.Name = "lstDispositivos"
        Me.lstDispositivos.Size = New System.Drawing.Size(133, 4)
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
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(319, 156)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        Me.KryptonGroupBox1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnIniciar)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnCaminhoImagem)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnCancelarVisualizacao)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnCapturar)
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
        'btnCaminhoImagem
        '
        Me.btnCaminhoImagem.Location = New System.Drawing.Point(82, 3)
        Me.btnCaminhoImagem.Name = "btnCaminhoImagem"
        Me.btnCaminhoImagem.Size = New System.Drawing.Size(75, 25)
        Me.btnCaminhoImagem.TabIndex = 1
        Me.btnCaminhoImagem.Values.Text = "Imagem"
        '
        'btnCancelarVisualizacao
        '
        Me.btnCancelarVisualizacao.Location = New System.Drawing.Point(82, 29)
        Me.btnCancelarVisualizacao.Name = "btnCancelarVisualizacao"
        Me.btnCancelarVisualizacao.Size = New System.Drawing.Size(75, 25)
        Me.btnCancelarVisualizacao.TabIndex = 3
        Me.btnCancelarVisualizacao.Values.Text = "Cancelar"
        '
        'btnCapturar
        '
        Me.btnCapturar.Location = New System.Drawing.Point(4, 29)
        Me.btnCapturar.Name = "btnCapturar"
        Me.btnCapturar.Size = New System.Drawing.Size(75, 25)
        Me.btnCapturar.TabIndex = 2
        Me.btnCapturar.Values.Text = "Capturar"
        '
        'lblOrgao
        '
        Me.lblOrgao.Location = New System.Drawing.Point(12, 85)
        Me.lblOrgao.Name = "lblOrgao"
        Me.lblOrgao.Size = New System.Drawing.Size(45, 20)
        Me.lblOrgao.TabIndex = 95
        Me.lblOrgao.Values.Text = "Orgão"
        '
        'txtCodigo
        '
        Me.txtCodigo.Enabled = False
        Me.txtCodigo.Location = New System.Drawing.Point(59, 4)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(117, 21)
        Me.txtCodigo.TabIndex = 0
        '
        'lblEmpresaAServico
        '
        Me.lblEmpresaAServico.Location = New System.Drawing.Point(7, 180)
        Me.lblEmpresaAServico.Name = "lblEmpresaAServico"
        Me.lblEmpresaAServico.Size = New System.Drawing.Size(61, 20)
        Me.lblEmpresaAServico.TabIndex = 94
        Me.lblEmpresaAServico.Values.Text = "A Serviço"
        '
        'txtRg
        '
        Me.txtRg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtRg.Location = New System.Drawing.Point(135, 31)
        Me.txtRg.MaxLength = 15
        Me.txtRg.Name = "txtRg"
        Me.txtRg.Size = New System.Drawing.Size(162, 21)
        Me.txtRg.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(322, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(162, 152)
        Me.GroupBox1.TabIndex = 30
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.imgFotoFuncionario)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 5)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(148, 142)
        Me.GroupBox2.TabIndex = 31
        Me.GroupBox2.TabStop = False
        '
        'lblCodigo
        '
        Me.lblCodigo.Location = New System.Drawing.Point(6, 7)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(50, 20)
        Me.lblCodigo.TabIndex = 93
        Me.lblCodigo.Values.Text = "Código"
        '
        'txtEmpresa
        '
        Me.txtEmpresa.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtEmpresa.BackColor = System.Drawing.Color.White
        Me.txtEmpresa.Location = New System.Drawing.Point(70, 152)
        Me.txtEmpresa.MaxLength = 100
        Me.txtEmpresa.Name = "txtEmpresa"
        Me.txtEmpresa.ReadOnly = True
        Me.txtEmpresa.Size = New System.Drawing.Size(214, 21)
        Me.txtEmpresa.TabIndex = 1
        '
        'txtNome
        '
        Me.txtNome.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtNome.Location = New System.Drawing.Point(59, 57)
        Me.txtNome.MaxLength = 100
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(238, 21)
        Me.txtNome.TabIndex = 4
        '
        'lblDocumento
        '
        Me.lblDocumento.Location = New System.Drawing.Point(23, 33)
        Me.lblDocumento.Name = "lblDocumento"
        Me.lblDocumento.Size = New System.Drawing.Size(32, 20)
        Me.lblDocumento.TabIndex = 92
        Me.lblDocumento.Values.Text = "Doc"
        '
        'lblExpedicao
        '
        Me.lblExpedicao.Location = New System.Drawing.Point(161, 86)
        Me.lblExpedicao.Name = "lblExpedicao"
        Me.lblExpedicao.Size = New System.Drawing.Size(66, 20)
        Me.lblExpedicao.TabIndex = 91
        Me.lblExpedicao.Values.Text = "Expedição"
        '
        'txtEmpresaAServico
        '
        Me.txtEmpresaAServico.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtEmpresaAServico.BackColor = System.Drawing.Color.White
        Me.txtEmpresaAServico.Location = New System.Drawing.Point(70, 179)
        Me.txtEmpresaAServico.MaxLength = 100
        Me.txtEmpresaAServico.Name = "txtEmpresaAServico"
        Me.txtEmpresaAServico.ReadOnly = True
        Me.txtEmpresaAServico.Size = New System.Drawing.Size(214, 21)
        Me.txtEmpresaAServico.TabIndex = 3
        '
        'lblNome
        '
        Me.lblNome.Location = New System.Drawing.Point(12, 59)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(44, 20)
        Me.lblNome.TabIndex = 90
        Me.lblNome.Values.Text = "Nome"
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Location = New System.Drawing.Point(11, 154)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.Size = New System.Drawing.Size(57, 20)
        Me.lblEmpresa.TabIndex = 89
        Me.lblEmpresa.Values.Text = "Empresa"
        '
        'cmbTipoDoc
        '
        Me.cmbTipoDoc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDoc.DropDownWidth = 87
        Me.cmbTipoDoc.Items.AddRange(New Object() {"RG", "CPF", "PIS", "CNH", "CTPS", "OUTRO"})
        Me.cmbTipoDoc.Location = New System.Drawing.Point(59, 30)
        Me.cmbTipoDoc.Name = "cmbTipoDoc"
        Me.cmbTipoDoc.Size = New System.Drawing.Size(70, 21)
        Me.cmbTipoDoc.TabIndex = 2
        '
        'txtOrgao
        '
        Me.txtOrgao.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtOrgao.Location = New System.Drawing.Point(59, 83)
        Me.txtOrgao.MaxLength = 15
        Me.txtOrgao.Name = "txtOrgao"
        Me.txtOrgao.Size = New System.Drawing.Size(102, 21)
        Me.txtOrgao.TabIndex = 5
        '
        'txtDataExp
        '
        Me.txtDataExp.Location = New System.Drawing.Point(223, 83)
        Me.txtDataExp.Mask = "99/99/9999"
        Me.txtDataExp.Name = "txtDataExp"
        Me.txtDataExp.Size = New System.Drawing.Size(74, 20)
        Me.txtDataExp.TabIndex = 6
        Me.txtDataExp.Text = "  /  /"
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
        Me.txtcracha.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.ToolStripSeparator2, Me.btnNovo, Me.btnAlterar, Me.btnSalvar, Me.btnCancelar, Me.btnExcluir, Me.ToolStripDropDownButton1})
        Me.txtcracha.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.txtcracha.Location = New System.Drawing.Point(0, 43)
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
        'hdkVisitantes
        '
        Me.hdkVisitantes.AutoSize = False
        Me.hdkVisitantes.Location = New System.Drawing.Point(0, 0)
        Me.hdkVisitantes.Name = "hdkVisitantes"
        Me.hdkVisitantes.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.hdkVisitantes.Size = New System.Drawing.Size(930, 53)
        Me.hdkVisitantes.TabIndex = 3
        Me.hdkVisitantes.Values.Description = ""
        Me.hdkVisitantes.Values.Heading = "Visitantes"
        Me.hdkVisitantes.Values.Image = CType(resources.GetObject("hdkVisitantes.Values.Image"), System.Drawing.Image)
        '
        'TabControl1
        '
        Me.TabControl1.Location = New System.Drawing.Point(428, 52)
        Me.TabControl1.Name = "TabControl1"
        '
        'TabControl1.Panel
        '
        Me.TabControl1.Panel.Controls.Add(Me.btnBuscaEmpresaAServico)
        Me.TabControl1.Panel.Controls.Add(Me.btnBuscaEmpresa)
        Me.TabControl1.Panel.Controls.Add(Me.lblCracha)
        Me.TabControl1.Panel.Controls.Add(Me.txtCracha2)
        Me.TabControl1.Panel.Controls.Add(Me.btnBuscaCracha)
        Me.TabControl1.Panel.Controls.Add(Me.KryptonGroupBox2)
        Me.TabControl1.Panel.Controls.Add(Me.KryptonGroupBox1)
        Me.TabControl1.Panel.Controls.Add(Me.GroupBox1)
        Me.TabControl1.Panel.Controls.Add(Me.lblEmpresa)
        Me.TabControl1.Panel.Controls.Add(Me.lblEmpresaAServico)
        Me.TabControl1.Panel.Controls.Add(Me.txtEmpresaAServico)
        Me.TabControl1.Panel.Controls.Add(Me.txtEmpresa)
        Me.TabControl1.Size = New System.Drawing.Size(491, 237)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.Values.Heading = ""
        '
        'btnBuscaEmpresaAServico
        '
        Me.btnBuscaEmpresaAServico.Location = New System.Drawing.Point(285, 179)
        Me.btnBuscaEmpresaAServico.Name = "btnBuscaEmpresaAServico"
        Me.btnBuscaEmpresaAServico.Size = New System.Drawing.Size(28, 25)
        Me.btnBuscaEmpresaAServico.TabIndex = 4
        Me.btnBuscaEmpresaAServico.Values.Image = Global.WelbeRa.My.Resources.Resources.Procurar_14x14
        Me.btnBuscaEmpresaAServico.Values.Text = ""
        '
        'btnBuscaEmpresa
        '
        Me.btnBuscaEmpresa.Location = New System.Drawing.Point(285, 148)
        Me.btnBuscaEmpresa.Name = "btnBuscaEmpresa"
        Me.btnBuscaEmpresa.Size = New System.Drawing.Size(28, 25)
        Me.btnBuscaEmpresa.TabIndex = 2
        Me.btnBuscaEmpresa.Values.Image = Global.WelbeRa.My.Resources.Resources.Procurar_14x14
        Me.btnBuscaEmpresa.Values.Text = ""
        '
        'lblCracha
        '
        Me.lblCracha.Location = New System.Drawing.Point(11, 8)
        Me.lblCracha.Name = "lblCracha"
        Me.lblCracha.Size = New System.Drawing.Size(48, 20)
        Me.lblCracha.TabIndex = 96
        Me.lblCracha.Values.Text = "Crachá"
        '
        'txtCracha2
        '
        Me.txtCracha2.BackColor = System.Drawing.Color.White
        Me.txtCracha2.Location = New System.Drawing.Point(70, 6)
        Me.txtCracha2.Name = "txtCracha2"
        Me.txtCracha2.ReadOnly = True
        Me.txtCracha2.Size = New System.Drawing.Size(214, 21)
        Me.txtCracha2.TabIndex = 5
        '
        'btnBuscaCracha
        '
        Me.btnBuscaCracha.Location = New System.Drawing.Point(285, 2)
        Me.btnBuscaCracha.Name = "btnBuscaCracha"
        Me.btnBuscaCracha.Size = New System.Drawing.Size(28, 25)
        Me.btnBuscaCracha.TabIndex = 6
        Me.btnBuscaCracha.Values.Image = Global.WelbeRa.My.Resources.Resources.Procurar_14x14
        Me.btnBuscaCracha.Values.Text = ""
        '
        'KryptonGroupBox2
        '
        Me.KryptonGroupBox2.Location = New System.Drawing.Point(6, 31)
        Me.KryptonGroupBox2.Name = "KryptonGroupBox2"
        Me.KryptonGroupBox2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        '
        'KryptonGroupBox2.Panel
        '
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtData)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtNome)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtCodigo)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.lblCodigo)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.lblNome)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.cmbTipoDoc)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtDataExp)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtRg)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.lblOrgao)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.lblDocumento)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtOrgao)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.lblExpedicao)
        Me.KryptonGroupBox2.Size = New System.Drawing.Size(307, 115)
        Me.KryptonGroupBox2.TabIndex = 0
        Me.KryptonGroupBox2.Values.Heading = ""
        '
        'txtData
        '
        Me.txtData.Enabled = False
        Me.txtData.Location = New System.Drawing.Point(182, 4)
        Me.txtData.Mask = "99/99/9999"
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(115, 20)
        Me.txtData.TabIndex = 1
        Me.txtData.Text = "  /  /"
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(52, 52)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        '
        'GroupBox3.Panel
        '
        Me.GroupBox3.Panel.Controls.Add(Me.dgvVisitantesCadastrados)
        Me.GroupBox3.Size = New System.Drawing.Size(378, 237)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.Values.Heading = ""
        '
        'dgvVisitantesCadastrados
        '
        Me.dgvVisitantesCadastrados.AllowUserToAddRows = False
        Me.dgvVisitantesCadastrados.AllowUserToDeleteRows = False
        Me.dgvVisitantesCadastrados.AllowUserToResizeColumns = False
        Me.dgvVisitantesCadastrados.AllowUserToResizeRows = False
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvVisitantesCadastrados.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvVisitantesCadastrados.Location = New System.Drawing.Point(4, 7)
        Me.dgvVisitantesCadastrados.Name = "dgvVisitantesCadastrados"
        Me.dgvVisitantesCadastrados.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.dgvVisitantesCadastrados.ReadOnly = True
        Me.dgvVisitantesCadastrados.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvVisitantesCadastrados.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvVisitantesCadastrados.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvVisitantesCadastrados.Size = New System.Drawing.Size(364, 219)
        Me.dgvVisitantesCadastrados.TabIndex = 0
        '
        'txtescala
        '
        Me.txtescala.FormattingEnabled = True
        Me.txtescala.Location = New System.Drawing.Point(755, 574)
        Me.txtescala.Name = "txtescala"
        Me.txtescala.Size = New System.Drawing.Size(121, 21)
        Me.txtescala.TabIndex = 88
        '
        'txtPesquisa
        '
        Me.txtPesquisa.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.btnPesquisa})
        Me.txtPesquisa.Location = New System.Drawing.Point(623, 17)
        Me.txtPesquisa.Name = "txtPesquisa"
        Me.txtPesquisa.Size = New System.Drawing.Size(227, 22)
        Me.txtPesquisa.StateActive.Content.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPesquisa.TabIndex = 4
        Me.txtPesquisa.Text = " Busca Avançada"
        '
        'btnBarra
        '
        Me.btnBarra.ButtonStyle = CType(10, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.btnBarra.Location = New System.Drawing.Point(856, 16)
        Me.btnBarra.Name = "btnBarra"
        Me.btnBarra.PaletteMode = CType(9, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.btnBarra.Size = New System.Drawing.Size(29, 23)
        Me.btnBarra.TabIndex = 5
        Me.btnBarra.Values.Image = CType(resources.GetObject("btnBarra.Values.Image"), System.Drawing.Image)
        Me.btnBarra.Values.Text = ""
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = CType(10, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.btnFechar.Location = New System.Drawing.Point(884, 16)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = CType(9, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 6
        Me.btnFechar.Values.Image = Global.WelbeRa.My.Resources.Resources.Close
        Me.btnFechar.Values.Text = ""
        '
        'btnPesquisa
        '
        Me.btnPesquisa.Image = CType(resources.GetObject("btnPesquisa.Image"), System.Drawing.Image)
        Me.btnPesquisa.UniqueName = "42C87DB9C8214E94E68E1590F98C3E9C"
        '
        'btnNovo
        '
        Me.btnNovo.BackgroundImage = CType(resources.GetObject("btnNovo.BackgroundImage"), System.Drawing.Image)
        Me.btnNovo.Image = CType(resources.GetObject("btnNovo.Image"), System.Drawing.Image)
        Me.btnNovo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.Size = New System.Drawing.Size(50, 35)
        Me.btnNovo.Text = "Novo"
        Me.btnNovo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnAlterar
        '
        Me.btnAlterar.Image = CType(resources.GetObject("btnAlterar.Image"), System.Drawing.Image)
        Me.btnAlterar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAlterar.Name = "btnAlterar"
        Me.btnAlterar.Size = New System.Drawing.Size(50, 35)
        Me.btnAlterar.Text = "Alterar"
        Me.btnAlterar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnSalvar
        '
        Me.btnSalvar.Image = CType(resources.GetObject("btnSalvar.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(50, 35)
        Me.btnSalvar.Text = "Salvar"
        Me.btnSalvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnCancelar
        '
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(50, 35)
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnExcluir
        '
        Me.btnExcluir.Image = CType(resources.GetObject("btnExcluir.Image"), System.Drawing.Image)
        Me.btnExcluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.Size = New System.Drawing.Size(50, 35)
        Me.btnExcluir.Text = "Excluir"
        Me.btnExcluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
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
        'imgFotoFuncionario
        '
        Me.imgFotoFuncionario.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imgFotoFuncionario.Location = New System.Drawing.Point(6, 12)
        Me.imgFotoFuncionario.Name = "imgFotoFuncionario"
        Me.imgFotoFuncionario.Size = New System.Drawing.Size(136, 127)
        Me.imgFotoFuncionario.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgFotoFuncionario.TabIndex = 0
        Me.imgFotoFuncionario.TabStop = False
        '
        'Cad_Visitantes
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(918, 290)
        Me.Controls.Add(Me.btnBarra)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.txtPesquisa)
        Me.Controls.Add(Me.txtescala)
        Me.Controls.Add(Me.txtfiltro)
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
        Me.Controls.Add(Me.hdkVisitantes)
        Me.Controls.Add(Me.txtcracha)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox3)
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
        CType(Me.cmbTipoDoc, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.dgvVisitantesCadastrados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgFotoFuncionario, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
