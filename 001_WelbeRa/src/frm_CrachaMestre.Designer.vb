<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_CrachaMestre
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_CrachaMestre))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnBarra = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.txtPesquisa = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.btnPesquisa = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.hdkRotas = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.GroupCadastro = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbEquipamento = New System.Windows.Forms.ComboBox()
        Me.lbEquipamentos = New ComponentFactory.Krypton.Toolkit.KryptonListBox()
        Me.btnRemOrdem = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnAddOrdem = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.rbLiberado = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rbLerProxLeitura = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rbLiberaProx = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.cmbCartao = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.btnCadCartao = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnPesquisaCrachas = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.txtDescricao = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblDescricao = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtCodigo = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblCodigo = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtcracha = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnNovo = New System.Windows.Forms.ToolStripButton()
        Me.btnAlterar = New System.Windows.Forms.ToolStripButton()
        Me.btnSalvar = New System.Windows.Forms.ToolStripButton()
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton()
        Me.btnExcluir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupGrid = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.dgvCrachaMestre = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.GroupCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupCadastro.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupCadastro.Panel.SuspendLayout()
        Me.GroupCadastro.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.cmbCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.txtcracha.SuspendLayout()
        CType(Me.GroupGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupGrid.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupGrid.Panel.SuspendLayout()
        Me.GroupGrid.SuspendLayout()
        CType(Me.dgvCrachaMestre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.btnBarra)
        Me.KryptonPanel1.Controls.Add(Me.btnFechar)
        Me.KryptonPanel1.Controls.Add(Me.txtPesquisa)
        Me.KryptonPanel1.Controls.Add(Me.hdkRotas)
        Me.KryptonPanel1.Controls.Add(Me.GroupCadastro)
        Me.KryptonPanel1.Controls.Add(Me.txtcracha)
        Me.KryptonPanel1.Controls.Add(Me.GroupGrid)
        Me.KryptonPanel1.Location = New System.Drawing.Point(-1, -1)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(813, 406)
        Me.KryptonPanel1.TabIndex = 0
        '
        'btnBarra
        '
        Me.btnBarra.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorStack
        Me.btnBarra.Location = New System.Drawing.Point(741, 13)
        Me.btnBarra.Name = "btnBarra"
        Me.btnBarra.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.btnBarra.Size = New System.Drawing.Size(29, 23)
        Me.btnBarra.TabIndex = 5
        Me.btnBarra.Values.Image = My.Resources.Resources.navigate_down_icon
        Me.btnBarra.Values.Text = ""
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorStack
        Me.btnFechar.Location = New System.Drawing.Point(769, 13)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 6
        Me.btnFechar.Values.Image = My.Resources.Resources.Close
        Me.btnFechar.Values.Text = ""
        '
        'txtPesquisa
        '
        Me.txtPesquisa.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.btnPesquisa})
        Me.txtPesquisa.Location = New System.Drawing.Point(508, 13)
        Me.txtPesquisa.Name = "txtPesquisa"
        Me.txtPesquisa.Size = New System.Drawing.Size(227, 22)
        Me.txtPesquisa.StateActive.Content.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPesquisa.TabIndex = 4
        Me.txtPesquisa.Text = " Busca Avançada"
        '
        'btnPesquisa
        '
        Me.btnPesquisa.Image = CType(resources.GetObject("btnPesquisa.Image"), System.Drawing.Image)
        Me.btnPesquisa.UniqueName = "42C87DB9C8214E94E68E1590F98C3E9C"
        '
        'hdkRotas
        '
        Me.hdkRotas.AutoSize = False
        Me.hdkRotas.Location = New System.Drawing.Point(1, 1)
        Me.hdkRotas.Name = "hdkRotas"
        Me.hdkRotas.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        Me.hdkRotas.Size = New System.Drawing.Size(812, 52)
        Me.hdkRotas.TabIndex = 3
        Me.hdkRotas.Values.Description = ""
        Me.hdkRotas.Values.Heading = "Crachá Mestre"
        Me.hdkRotas.Values.Image = My.Resources.Resources.Cartoes_48x48
        '
        'GroupCadastro
        '
        Me.GroupCadastro.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ItalicControl
        Me.GroupCadastro.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.HeaderSecondary
        Me.GroupCadastro.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.HeaderPrimary
        Me.GroupCadastro.Location = New System.Drawing.Point(375, 55)
        Me.GroupCadastro.Name = "GroupCadastro"
        Me.GroupCadastro.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        '
        'GroupCadastro.Panel
        '
        Me.GroupCadastro.Panel.Controls.Add(Me.GroupBox1)
        Me.GroupCadastro.Panel.Controls.Add(Me.KryptonLabel1)
        Me.GroupCadastro.Panel.Controls.Add(Me.cmbCartao)
        Me.GroupCadastro.Panel.Controls.Add(Me.btnCadCartao)
        Me.GroupCadastro.Panel.Controls.Add(Me.btnPesquisaCrachas)
        Me.GroupCadastro.Panel.Controls.Add(Me.txtDescricao)
        Me.GroupCadastro.Panel.Controls.Add(Me.lblDescricao)
        Me.GroupCadastro.Panel.Controls.Add(Me.txtCodigo)
        Me.GroupCadastro.Panel.Controls.Add(Me.lblCodigo)
        Me.GroupCadastro.Size = New System.Drawing.Size(429, 345)
        Me.GroupCadastro.TabIndex = 0
        Me.GroupCadastro.Values.Heading = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbEquipamento)
        Me.GroupBox1.Controls.Add(Me.lbEquipamentos)
        Me.GroupBox1.Controls.Add(Me.btnRemOrdem)
        Me.GroupBox1.Controls.Add(Me.btnAddOrdem)
        Me.GroupBox1.Controls.Add(Me.rbLiberado)
        Me.GroupBox1.Controls.Add(Me.rbLerProxLeitura)
        Me.GroupBox1.Controls.Add(Me.rbLiberaProx)
        Me.GroupBox1.Controls.Add(Me.KryptonLabel2)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 100)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(394, 223)
        Me.GroupBox1.TabIndex = 90
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Opções"
        '
        'cmbEquipamento
        '
        Me.cmbEquipamento.DropDownHeight = 200
        Me.cmbEquipamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEquipamento.DropDownWidth = 200
        Me.cmbEquipamento.FormattingEnabled = True
        Me.cmbEquipamento.IntegralHeight = False
        Me.cmbEquipamento.Location = New System.Drawing.Point(12, 104)
        Me.cmbEquipamento.Name = "cmbEquipamento"
        Me.cmbEquipamento.Size = New System.Drawing.Size(184, 21)
        Me.cmbEquipamento.TabIndex = 95
        '
        'lbEquipamentos
        '
        Me.lbEquipamentos.Location = New System.Drawing.Point(14, 131)
        Me.lbEquipamentos.Name = "lbEquipamentos"
        Me.lbEquipamentos.Size = New System.Drawing.Size(373, 79)
        Me.lbEquipamentos.TabIndex = 94
        '
        'btnRemOrdem
        '
        Me.btnRemOrdem.Location = New System.Drawing.Point(298, 100)
        Me.btnRemOrdem.Name = "btnRemOrdem"
        Me.btnRemOrdem.Size = New System.Drawing.Size(90, 25)
        Me.btnRemOrdem.TabIndex = 91
        Me.btnRemOrdem.Values.Text = "Remover"
        '
        'btnAddOrdem
        '
        Me.btnAddOrdem.Location = New System.Drawing.Point(202, 100)
        Me.btnAddOrdem.Name = "btnAddOrdem"
        Me.btnAddOrdem.Size = New System.Drawing.Size(90, 25)
        Me.btnAddOrdem.TabIndex = 90
        Me.btnAddOrdem.Values.Text = "Adicionar"
        '
        'rbLiberado
        '
        Me.rbLiberado.Checked = True
        Me.rbLiberado.Location = New System.Drawing.Point(18, 21)
        Me.rbLiberado.Name = "rbLiberado"
        Me.rbLiberado.Size = New System.Drawing.Size(111, 20)
        Me.rbLiberado.TabIndex = 87
        Me.rbLiberado.Values.Text = "Acesso Liberado"
        '
        'rbLerProxLeitura
        '
        Me.rbLerProxLeitura.Location = New System.Drawing.Point(18, 61)
        Me.rbLerProxLeitura.Name = "rbLerProxLeitura"
        Me.rbLerProxLeitura.Size = New System.Drawing.Size(150, 20)
        Me.rbLerProxLeitura.TabIndex = 89
        Me.rbLerProxLeitura.Values.Text = "Liberar Próximo Acesso"
        '
        'rbLiberaProx
        '
        Me.rbLiberaProx.Location = New System.Drawing.Point(18, 41)
        Me.rbLiberaProx.Name = "rbLiberaProx"
        Me.rbLiberaProx.Size = New System.Drawing.Size(175, 20)
        Me.rbLiberaProx.TabIndex = 88
        Me.rbLiberaProx.Values.Text = "Ler Número Próxima Leitura"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Location = New System.Drawing.Point(6, 85)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(145, 20)
        Me.KryptonLabel2.TabIndex = 93
        Me.KryptonLabel2.Values.Text = "Equipamentos Liberados"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(19, 63)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(46, 20)
        Me.KryptonLabel1.TabIndex = 86
        Me.KryptonLabel1.Values.Text = "Cartão"
        '
        'cmbCartao
        '
        Me.cmbCartao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCartao.DropDownWidth = 155
        Me.cmbCartao.Location = New System.Drawing.Point(68, 63)
        Me.cmbCartao.Name = "cmbCartao"
        Me.cmbCartao.Size = New System.Drawing.Size(155, 21)
        Me.cmbCartao.Sorted = True
        Me.cmbCartao.TabIndex = 83
        '
        'btnCadCartao
        '
        Me.btnCadCartao.AutoSize = True
        Me.btnCadCartao.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnCadCartao.Location = New System.Drawing.Point(258, 60)
        Me.btnCadCartao.Name = "btnCadCartao"
        Me.btnCadCartao.Size = New System.Drawing.Size(23, 23)
        Me.btnCadCartao.TabIndex = 85
        Me.btnCadCartao.Values.Image = CType(resources.GetObject("btnCadCartao.Values.Image"), System.Drawing.Image)
        Me.btnCadCartao.Values.Text = ""
        '
        'btnPesquisaCrachas
        '
        Me.btnPesquisaCrachas.AutoSize = True
        Me.btnPesquisaCrachas.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnPesquisaCrachas.Location = New System.Drawing.Point(230, 60)
        Me.btnPesquisaCrachas.Name = "btnPesquisaCrachas"
        Me.btnPesquisaCrachas.Size = New System.Drawing.Size(23, 23)
        Me.btnPesquisaCrachas.TabIndex = 84
        Me.btnPesquisaCrachas.Values.Image = CType(resources.GetObject("btnPesquisaCrachas.Values.Image"), System.Drawing.Image)
        Me.btnPesquisaCrachas.Values.Text = ""
        '
        'txtDescricao
        '
        Me.txtDescricao.Location = New System.Drawing.Point(68, 37)
        Me.txtDescricao.MaxLength = 30
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Size = New System.Drawing.Size(349, 20)
        Me.txtDescricao.TabIndex = 1
        '
        'lblDescricao
        '
        Me.lblDescricao.Location = New System.Drawing.Point(4, 40)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(63, 20)
        Me.lblDescricao.TabIndex = 82
        Me.lblDescricao.Values.Text = "Descrição"
        '
        'txtCodigo
        '
        Me.txtCodigo.Enabled = False
        Me.txtCodigo.Location = New System.Drawing.Point(68, 12)
        Me.txtCodigo.MaxLength = 4
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(100, 20)
        Me.txtCodigo.TabIndex = 0
        '
        'lblCodigo
        '
        Me.lblCodigo.Location = New System.Drawing.Point(15, 15)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(50, 20)
        Me.lblCodigo.TabIndex = 80
        Me.lblCodigo.Values.Text = "Código"
        '
        'txtcracha
        '
        Me.txtcracha.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtcracha.AutoSize = False
        Me.txtcracha.Dock = System.Windows.Forms.DockStyle.None
        Me.txtcracha.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtcracha.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.ToolStripSeparator2, Me.btnNovo, Me.btnAlterar, Me.btnSalvar, Me.btnCancelar, Me.btnExcluir, Me.ToolStripDropDownButton1})
        Me.txtcracha.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.txtcracha.Location = New System.Drawing.Point(1, 45)
        Me.txtcracha.Name = "txtcracha"
        Me.txtcracha.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtcracha.Size = New System.Drawing.Size(57, 364)
        Me.txtcracha.TabIndex = 1
        Me.txtcracha.Text = "Equipamentos"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(55, 6)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(55, 6)
        '
        'btnNovo
        '
        Me.btnNovo.BackgroundImage = CType(resources.GetObject("btnNovo.BackgroundImage"), System.Drawing.Image)
        Me.btnNovo.Image = CType(resources.GetObject("btnNovo.Image"), System.Drawing.Image)
        Me.btnNovo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.Size = New System.Drawing.Size(55, 35)
        Me.btnNovo.Text = "Novo"
        Me.btnNovo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnAlterar
        '
        Me.btnAlterar.Image = CType(resources.GetObject("btnAlterar.Image"), System.Drawing.Image)
        Me.btnAlterar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAlterar.Name = "btnAlterar"
        Me.btnAlterar.Size = New System.Drawing.Size(55, 35)
        Me.btnAlterar.Text = "Alterar"
        Me.btnAlterar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnSalvar
        '
        Me.btnSalvar.Image = CType(resources.GetObject("btnSalvar.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(55, 35)
        Me.btnSalvar.Text = "Salvar"
        Me.btnSalvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnCancelar
        '
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(55, 35)
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnExcluir
        '
        Me.btnExcluir.Image = CType(resources.GetObject("btnExcluir.Image"), System.Drawing.Image)
        Me.btnExcluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.Size = New System.Drawing.Size(55, 35)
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
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(55, 20)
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
        'GroupGrid
        '
        Me.GroupGrid.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ItalicControl
        Me.GroupGrid.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.HeaderSecondary
        Me.GroupGrid.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.HeaderPrimary
        Me.GroupGrid.Location = New System.Drawing.Point(61, 55)
        Me.GroupGrid.Name = "GroupGrid"
        Me.GroupGrid.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        '
        'GroupGrid.Panel
        '
        Me.GroupGrid.Panel.Controls.Add(Me.dgvCrachaMestre)
        Me.GroupGrid.Size = New System.Drawing.Size(308, 345)
        Me.GroupGrid.TabIndex = 2
        Me.GroupGrid.Values.Heading = ""
        '
        'dgvCrachaMestre
        '
        Me.dgvCrachaMestre.AllowUserToAddRows = False
        Me.dgvCrachaMestre.AllowUserToDeleteRows = False
        Me.dgvCrachaMestre.AllowUserToResizeColumns = False
        Me.dgvCrachaMestre.AllowUserToResizeRows = False
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvCrachaMestre.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvCrachaMestre.Location = New System.Drawing.Point(3, 4)
        Me.dgvCrachaMestre.Name = "dgvCrachaMestre"
        Me.dgvCrachaMestre.ReadOnly = True
        Me.dgvCrachaMestre.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvCrachaMestre.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvCrachaMestre.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCrachaMestre.Size = New System.Drawing.Size(296, 330)
        Me.dgvCrachaMestre.TabIndex = 0
        '
        'frm_CrachaMestre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(810, 402)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.Name = "frm_CrachaMestre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Rotas"
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonPanel1.PerformLayout()
        CType(Me.GroupCadastro.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupCadastro.Panel.ResumeLayout(False)
        Me.GroupCadastro.Panel.PerformLayout()
        CType(Me.GroupCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupCadastro.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.cmbCartao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.txtcracha.ResumeLayout(False)
        Me.txtcracha.PerformLayout()
        CType(Me.GroupGrid.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupGrid.Panel.ResumeLayout(False)
        CType(Me.GroupGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupGrid.ResumeLayout(False)
        CType(Me.dgvCrachaMestre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents GroupGrid As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents GroupCadastro As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents txtcracha As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnNovo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAlterar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSalvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnExcluir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtPesquisa As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents btnPesquisa As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents hdkRotas As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents lblCodigo As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtDescricao As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblDescricao As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtCodigo As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents dgvCrachaMestre As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents btnBarra As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cmbCartao As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents btnCadCartao As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnPesquisaCrachas As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents rbLerProxLeitura As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rbLiberaProx As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rbLiberado As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnRemOrdem As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnAddOrdem As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lbEquipamentos As ComponentFactory.Krypton.Toolkit.KryptonListBox
    Friend WithEvents cmbEquipamento As System.Windows.Forms.ComboBox

End Class
