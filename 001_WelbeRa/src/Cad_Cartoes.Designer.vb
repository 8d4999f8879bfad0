<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cad_Cartoes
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Cad_Cartoes))
        Me.lblInicio = New System.Windows.Forms.Label()
        Me.dgvCartoesCadastrados = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.txtcontador2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.txtPesquisa = New System.Windows.Forms.TextBox()
        Me.txtCodigodeBarras = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtInicio = New System.Windows.Forms.TextBox()
        Me.cmbTipoCrachaSeq = New System.Windows.Forms.ComboBox()
        Me.cmbTipoCrachaCad = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.lblTipoCrachaSeq = New System.Windows.Forms.Label()
        Me.hdkCartoes = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.txtFim = New System.Windows.Forms.TextBox()
        Me.lblCodCracha = New System.Windows.Forms.Label()
        Me.txtcontador1 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnNovo = New System.Windows.Forms.ToolStripButton()
        Me.btnAlterar = New System.Windows.Forms.ToolStripButton()
        Me.btnSalvar = New System.Windows.Forms.ToolStripButton()
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnExcluir = New System.Windows.Forms.ToolStripButton()
        Me.lblFim = New System.Windows.Forms.Label()
        Me.lblTipoCrachaCad = New System.Windows.Forms.Label()
        Me.lblEmUs = New System.Windows.Forms.Label()
        Me.txtCodigoParaBaixa = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtcodigo = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.btnDarBaixa = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.groupbaixa = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonGroupBox3 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.chkUtilizaLeitorBaixa = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.chkUtilizaLeitor = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.lblEmUso = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNumReferenciaCracha = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.KryptonGroupBox2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.btnAdicionar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.btnBarra = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnPesquisa = New System.Windows.Forms.PictureBox()
        CType(Me.dgvCartoesCadastrados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.Panel.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.cmbTipoCrachaCad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.groupbaixa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.groupbaixa.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupbaixa.Panel.SuspendLayout()
        Me.groupbaixa.SuspendLayout()
        CType(Me.KryptonGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox3.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox3.Panel.SuspendLayout()
        Me.KryptonGroupBox3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox2.Panel.SuspendLayout()
        Me.KryptonGroupBox2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.btnPesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblInicio
        '
        Me.lblInicio.AutoSize = True
        Me.lblInicio.BackColor = System.Drawing.Color.Transparent
        Me.lblInicio.Location = New System.Drawing.Point(45, 11)
        Me.lblInicio.Name = "lblInicio"
        Me.lblInicio.Size = New System.Drawing.Size(32, 13)
        Me.lblInicio.TabIndex = 91
        Me.lblInicio.Text = "Início"
        '
        'dgvCartoesCadastrados
        '
        Me.dgvCartoesCadastrados.AllowUserToAddRows = False
        Me.dgvCartoesCadastrados.AllowUserToDeleteRows = False
        Me.dgvCartoesCadastrados.AllowUserToResizeColumns = False
        Me.dgvCartoesCadastrados.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvCartoesCadastrados.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvCartoesCadastrados.Location = New System.Drawing.Point(4, 4)
        Me.dgvCartoesCadastrados.Name = "dgvCartoesCadastrados"
        Me.dgvCartoesCadastrados.ReadOnly = True
        Me.dgvCartoesCadastrados.RowHeadersVisible = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvCartoesCadastrados.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvCartoesCadastrados.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCartoesCadastrados.Size = New System.Drawing.Size(332, 171)
        Me.dgvCartoesCadastrados.TabIndex = 0
        '
        'txtcontador2
        '
        Me.txtcontador2.AutoSize = True
        Me.txtcontador2.ForeColor = System.Drawing.Color.Silver
        Me.txtcontador2.Location = New System.Drawing.Point(214, 56)
        Me.txtcontador2.Name = "txtcontador2"
        Me.txtcontador2.Size = New System.Drawing.Size(0, 13)
        Me.txtcontador2.TabIndex = 102
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(56, 56)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        '
        'GroupBox2.Panel
        '
        Me.GroupBox2.Panel.Controls.Add(Me.dgvCartoesCadastrados)
        Me.GroupBox2.Size = New System.Drawing.Size(347, 185)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.Values.Heading = ""
        '
        'txtPesquisa
        '
        Me.txtPesquisa.Location = New System.Drawing.Point(433, 17)
        Me.txtPesquisa.Name = "txtPesquisa"
        Me.txtPesquisa.Size = New System.Drawing.Size(231, 20)
        Me.txtPesquisa.TabIndex = 4
        '
        'txtCodigodeBarras
        '
        Me.txtCodigodeBarras.Location = New System.Drawing.Point(97, 38)
        Me.txtCodigodeBarras.MaxLength = 20
        Me.txtCodigodeBarras.Name = "txtCodigodeBarras"
        Me.txtCodigodeBarras.Size = New System.Drawing.Size(100, 20)
        Me.txtCodigodeBarras.TabIndex = 0
        '
        'txtInicio
        '
        Me.txtInicio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInicio.Location = New System.Drawing.Point(92, 8)
        Me.txtInicio.MaxLength = 15
        Me.txtInicio.Name = "txtInicio"
        Me.txtInicio.Size = New System.Drawing.Size(114, 21)
        Me.txtInicio.TabIndex = 0
        '
        'cmbTipoCrachaSeq
        '
        Me.cmbTipoCrachaSeq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoCrachaSeq.FormattingEnabled = True
        Me.cmbTipoCrachaSeq.Items.AddRange(New Object() {"Aluno", "Associado", "Brigad/Empilh", "Brigadista", "Cartão do Caixa", "Contratado", "Controlador", "Diversos", "Empilhadeira", "Empilhador", "Empresarial", "Funcionário", "Mestre", "Outros", "Portaria A", "Portaria B", "Portaria C", "Portaria D", "Portaria E", "Portaria F", "Portaria G", "Prest de Serviços", "Provisório", "Refeitório A", "Refeitório B", "Refeitório C", "Refeitório D", "Refeitório E", "Restaurante A", "Restaurante B", "Restaurante C", "Restaurante D", "Restaurante E", "Supervisor", "Temporário", "Terceirizado", "Terceiros", "Treinamento", "Variavel", "Visitante"})
        Me.cmbTipoCrachaSeq.Location = New System.Drawing.Point(92, 58)
        Me.cmbTipoCrachaSeq.Name = "cmbTipoCrachaSeq"
        Me.cmbTipoCrachaSeq.Size = New System.Drawing.Size(193, 21)
        Me.cmbTipoCrachaSeq.TabIndex = 2
        '
        'cmbTipoCrachaCad
        '
        Me.cmbTipoCrachaCad.DropDownWidth = 190
        Me.cmbTipoCrachaCad.Items.AddRange(New Object() {"Aluno", "Associado", "Brigad/Empilh", "Brigadista", "Cartão do Caixa", "Contratado", "Controlador", "Diversos", "Empilhadeira", "Empilhador", "Empresarial", "Funcionário", "Mestre", "Outros", "Portaria A", "Portaria B", "Portaria C", "Portaria D", "Portaria E", "Portaria F", "Portaria G", "Prest de Serviços", "Provisório", "Refeitório A", "Refeitório B", "Refeitório C", "Refeitório D", "Refeitório E", "Restaurante A", "Restaurante B", "Restaurante C", "Restaurante D", "Restaurante E", "Supervisor", "Temporário", "Terceirizado", "Terceiros", "Treinamento", "Variavel", "Visitante"})
        Me.cmbTipoCrachaCad.Location = New System.Drawing.Point(97, 90)
        Me.cmbTipoCrachaCad.Name = "cmbTipoCrachaCad"
        Me.cmbTipoCrachaCad.Size = New System.Drawing.Size(190, 21)
        Me.cmbTipoCrachaCad.TabIndex = 2
        '
        'lblTipoCrachaSeq
        '
        Me.lblTipoCrachaSeq.AutoSize = True
        Me.lblTipoCrachaSeq.BackColor = System.Drawing.Color.Transparent
        Me.lblTipoCrachaSeq.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoCrachaSeq.Location = New System.Drawing.Point(15, 62)
        Me.lblTipoCrachaSeq.Name = "lblTipoCrachaSeq"
        Me.lblTipoCrachaSeq.Size = New System.Drawing.Size(64, 13)
        Me.lblTipoCrachaSeq.TabIndex = 95
        Me.lblTipoCrachaSeq.Text = "Tipo Cracha"
        '
        'hdkCartoes
        '
        Me.hdkCartoes.AutoSize = False
        Me.hdkCartoes.Location = New System.Drawing.Point(0, 0)
        Me.hdkCartoes.Name = "hdkCartoes"
        Me.hdkCartoes.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.hdkCartoes.Size = New System.Drawing.Size(755, 52)
        Me.hdkCartoes.TabIndex = 3
        Me.hdkCartoes.Values.Description = ""
        Me.hdkCartoes.Values.Heading = "Cartões"
        Me.hdkCartoes.Values.Image = CType(resources.GetObject("hdkCartoes.Values.Image"), System.Drawing.Image)
        '
        'txtFim
        '
        Me.txtFim.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFim.Location = New System.Drawing.Point(92, 33)
        Me.txtFim.MaxLength = 15
        Me.txtFim.Name = "txtFim"
        Me.txtFim.Size = New System.Drawing.Size(114, 21)
        Me.txtFim.TabIndex = 1
        '
        'lblCodCracha
        '
        Me.lblCodCracha.AutoSize = True
        Me.lblCodCracha.BackColor = System.Drawing.Color.Transparent
        Me.lblCodCracha.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodCracha.Location = New System.Drawing.Point(35, 71)
        Me.lblCodCracha.Name = "lblCodCracha"
        Me.lblCodCracha.Size = New System.Drawing.Size(56, 13)
        Me.lblCodCracha.TabIndex = 92
        Me.lblCodCracha.Text = "Crachá Nº"
        '
        'txtcontador1
        '
        Me.txtcontador1.AutoSize = True
        Me.txtcontador1.ForeColor = System.Drawing.Color.Silver
        Me.txtcontador1.Location = New System.Drawing.Point(214, 31)
        Me.txtcontador1.Name = "txtcontador1"
        Me.txtcontador1.Size = New System.Drawing.Size(0, 13)
        Me.txtcontador1.TabIndex = 101
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.ToolStripSeparator2, Me.btnNovo, Me.btnAlterar, Me.btnSalvar, Me.btnCancelar, Me.ToolStripDropDownButton1, Me.btnExcluir})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(1, 39)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(53, 244)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(51, 6)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(51, 6)
        '
        'btnNovo
        '
        Me.btnNovo.BackgroundImage = CType(resources.GetObject("btnNovo.BackgroundImage"), System.Drawing.Image)
        Me.btnNovo.Image = CType(resources.GetObject("btnNovo.Image"), System.Drawing.Image)
        Me.btnNovo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.Size = New System.Drawing.Size(51, 35)
        Me.btnNovo.Text = "Novo"
        Me.btnNovo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnAlterar
        '
        Me.btnAlterar.Image = CType(resources.GetObject("btnAlterar.Image"), System.Drawing.Image)
        Me.btnAlterar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAlterar.Name = "btnAlterar"
        Me.btnAlterar.Size = New System.Drawing.Size(51, 35)
        Me.btnAlterar.Text = "Alterar"
        Me.btnAlterar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnSalvar
        '
        Me.btnSalvar.Image = CType(resources.GetObject("btnSalvar.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(51, 35)
        Me.btnSalvar.Text = "Salvar"
        Me.btnSalvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnCancelar
        '
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(51, 35)
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(51, 20)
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
        'btnExcluir
        '
        Me.btnExcluir.Image = CType(resources.GetObject("btnExcluir.Image"), System.Drawing.Image)
        Me.btnExcluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.Size = New System.Drawing.Size(45, 35)
        Me.btnExcluir.Text = "Excluir"
        Me.btnExcluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'lblFim
        '
        Me.lblFim.AutoSize = True
        Me.lblFim.BackColor = System.Drawing.Color.Transparent
        Me.lblFim.Location = New System.Drawing.Point(56, 33)
        Me.lblFim.Name = "lblFim"
        Me.lblFim.Size = New System.Drawing.Size(23, 13)
        Me.lblFim.TabIndex = 93
        Me.lblFim.Text = "Fim"
        '
        'lblTipoCrachaCad
        '
        Me.lblTipoCrachaCad.AutoSize = True
        Me.lblTipoCrachaCad.BackColor = System.Drawing.Color.Transparent
        Me.lblTipoCrachaCad.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoCrachaCad.Location = New System.Drawing.Point(27, 95)
        Me.lblTipoCrachaCad.Name = "lblTipoCrachaCad"
        Me.lblTipoCrachaCad.Size = New System.Drawing.Size(64, 13)
        Me.lblTipoCrachaCad.TabIndex = 89
        Me.lblTipoCrachaCad.Text = "Tipo Cracha"
        '
        'lblEmUs
        '
        Me.lblEmUs.AutoSize = True
        Me.lblEmUs.BackColor = System.Drawing.Color.Transparent
        Me.lblEmUs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmUs.Location = New System.Drawing.Point(50, 121)
        Me.lblEmUs.Name = "lblEmUs"
        Me.lblEmUs.Size = New System.Drawing.Size(41, 13)
        Me.lblEmUs.TabIndex = 94
        Me.lblEmUs.Text = "Em uso"
        '
        'txtCodigoParaBaixa
        '
        Me.txtCodigoParaBaixa.Location = New System.Drawing.Point(14, 29)
        Me.txtCodigoParaBaixa.MaxLength = 20
        Me.txtCodigoParaBaixa.Name = "txtCodigoParaBaixa"
        Me.txtCodigoParaBaixa.Size = New System.Drawing.Size(169, 20)
        Me.txtCodigoParaBaixa.TabIndex = 0
        '
        'txtcodigo
        '
        Me.txtcodigo.Location = New System.Drawing.Point(1018, 12)
        Me.txtcodigo.Name = "txtcodigo"
        Me.txtcodigo.Size = New System.Drawing.Size(100, 20)
        Me.txtcodigo.TabIndex = 107
        '
        'btnDarBaixa
        '
        Me.btnDarBaixa.Location = New System.Drawing.Point(14, 52)
        Me.btnDarBaixa.Name = "btnDarBaixa"
        Me.btnDarBaixa.Size = New System.Drawing.Size(90, 25)
        Me.btnDarBaixa.TabIndex = 1
        Me.btnDarBaixa.Values.Text = "Dar baixa"
        '
        'groupbaixa
        '
        Me.groupbaixa.Location = New System.Drawing.Point(0, 0)
        Me.groupbaixa.Name = "groupbaixa"
        '
        'groupbaixa.Panel
        '
        Me.groupbaixa.Panel.Controls.Add(Me.KryptonGroupBox3)
        Me.groupbaixa.Size = New System.Drawing.Size(304, 158)
        Me.groupbaixa.TabIndex = 109
        Me.groupbaixa.Values.Heading = ""
        '
        'KryptonGroupBox3
        '
        Me.KryptonGroupBox3.Location = New System.Drawing.Point(50, 33)
        Me.KryptonGroupBox3.Name = "KryptonGroupBox3"
        '
        'KryptonGroupBox3.Panel
        '
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.chkUtilizaLeitorBaixa)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.txtCodigoParaBaixa)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.btnDarBaixa)
        Me.KryptonGroupBox3.Size = New System.Drawing.Size(201, 87)
        Me.KryptonGroupBox3.TabIndex = 109
        Me.KryptonGroupBox3.Values.Heading = ""
        '
        'chkUtilizaLeitorBaixa
        '
        Me.chkUtilizaLeitorBaixa.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkUtilizaLeitorBaixa.Location = New System.Drawing.Point(14, 5)
        Me.chkUtilizaLeitorBaixa.Name = "chkUtilizaLeitorBaixa"
        Me.chkUtilizaLeitorBaixa.Size = New System.Drawing.Size(173, 20)
        Me.chkUtilizaLeitorBaixa.TabIndex = 99
        Me.chkUtilizaLeitorBaixa.Text = "Utiliza Leitor de Cartão USB"
        Me.chkUtilizaLeitorBaixa.Values.Text = "Utiliza Leitor de Cartão USB"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(413, 56)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(312, 183)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.KryptonGroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(304, 157)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Cadastro"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.chkUtilizaLeitor)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.lblEmUso)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.Label1)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtNumReferenciaCracha)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtCodigodeBarras)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.lblEmUs)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.cmbTipoCrachaCad)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.lblTipoCrachaCad)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.lblCodCracha)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(304, 154)
        Me.KryptonGroupBox1.TabIndex = 0
        Me.KryptonGroupBox1.Values.Heading = ""
        '
        'chkUtilizaLeitor
        '
        Me.chkUtilizaLeitor.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkUtilizaLeitor.Location = New System.Drawing.Point(97, 12)
        Me.chkUtilizaLeitor.Name = "chkUtilizaLeitor"
        Me.chkUtilizaLeitor.Size = New System.Drawing.Size(173, 20)
        Me.chkUtilizaLeitor.TabIndex = 98
        Me.chkUtilizaLeitor.Text = "Utiliza Leitor de Cartão USB"
        Me.chkUtilizaLeitor.Values.Text = "Utiliza Leitor de Cartão USB"
        '
        'lblEmUso
        '
        Me.lblEmUso.Location = New System.Drawing.Point(97, 117)
        Me.lblEmUso.Name = "lblEmUso"
        Me.lblEmUso.Size = New System.Drawing.Size(6, 2)
        Me.lblEmUso.TabIndex = 97
        Me.lblEmUso.Values.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(29, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 96
        Me.Label1.Text = "Código (ID)"
        '
        'txtNumReferenciaCracha
        '
        Me.txtNumReferenciaCracha.Location = New System.Drawing.Point(97, 64)
        Me.txtNumReferenciaCracha.MaxLength = 20
        Me.txtNumReferenciaCracha.Name = "txtNumReferenciaCracha"
        Me.txtNumReferenciaCracha.Size = New System.Drawing.Size(100, 20)
        Me.txtNumReferenciaCracha.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.KryptonGroupBox2)
        Me.TabPage2.Controls.Add(Me.txtcontador1)
        Me.TabPage2.Controls.Add(Me.txtcontador2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(304, 157)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Sequencial"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'KryptonGroupBox2
        '
        Me.KryptonGroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.KryptonGroupBox2.Name = "KryptonGroupBox2"
        '
        'KryptonGroupBox2.Panel
        '
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.ProgressBar1)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.btnAdicionar)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtInicio)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.lblFim)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.cmbTipoCrachaSeq)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.lblTipoCrachaSeq)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.lblInicio)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtFim)
        Me.KryptonGroupBox2.Size = New System.Drawing.Size(304, 157)
        Me.KryptonGroupBox2.TabIndex = 103
        Me.KryptonGroupBox2.Values.Heading = ""
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.DimGray
        Me.ProgressBar1.ForeColor = System.Drawing.Color.White
        Me.ProgressBar1.Location = New System.Drawing.Point(26, 119)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(248, 23)
        Me.ProgressBar1.TabIndex = 102
        Me.ProgressBar1.Visible = False
        '
        'btnAdicionar
        '
        Me.btnAdicionar.Location = New System.Drawing.Point(104, 85)
        Me.btnAdicionar.Name = "btnAdicionar"
        Me.btnAdicionar.Size = New System.Drawing.Size(90, 25)
        Me.btnAdicionar.TabIndex = 3
        Me.btnAdicionar.Values.Text = "Adicionar"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.groupbaixa)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(304, 157)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Dar Baixa"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'btnBarra
        '
        Me.btnBarra.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorMini
        Me.btnBarra.Location = New System.Drawing.Point(669, 15)
        Me.btnBarra.Name = "btnBarra"
        Me.btnBarra.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btnBarra.Size = New System.Drawing.Size(29, 23)
        Me.btnBarra.TabIndex = 5
        Me.btnBarra.Values.Image = My.Resources.Resources.navigate_down_icon
        Me.btnBarra.Values.Text = ""
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorMini
        Me.btnFechar.Location = New System.Drawing.Point(697, 15)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 6
        Me.btnFechar.Values.Image = My.Resources.Resources.Close
        Me.btnFechar.Values.Text = ""
        '
        'btnPesquisa
        '
        Me.btnPesquisa.BackColor = System.Drawing.Color.White
        Me.btnPesquisa.Image = CType(resources.GetObject("btnPesquisa.Image"), System.Drawing.Image)
        Me.btnPesquisa.Location = New System.Drawing.Point(648, 20)
        Me.btnPesquisa.Name = "btnPesquisa"
        Me.btnPesquisa.Size = New System.Drawing.Size(16, 16)
        Me.btnPesquisa.TabIndex = 79
        Me.btnPesquisa.TabStop = False
        '
        'Cad_Cartoes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 246)
        Me.Controls.Add(Me.btnPesquisa)
        Me.Controls.Add(Me.btnBarra)
        Me.Controls.Add(Me.txtPesquisa)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.txtcodigo)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.hdkCartoes)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.Name = "Cad_Cartoes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Cartoes"
        CType(Me.dgvCartoesCadastrados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBox2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.Panel.ResumeLayout(False)
        CType(Me.GroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.cmbTipoCrachaCad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.groupbaixa.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupbaixa.Panel.ResumeLayout(False)
        CType(Me.groupbaixa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupbaixa.ResumeLayout(False)
        CType(Me.KryptonGroupBox3.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox3.Panel.ResumeLayout(False)
        Me.KryptonGroupBox3.Panel.PerformLayout()
        CType(Me.KryptonGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox3.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        Me.KryptonGroupBox1.Panel.PerformLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.Panel.ResumeLayout(False)
        Me.KryptonGroupBox2.Panel.PerformLayout()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.btnPesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblInicio As System.Windows.Forms.Label
    Friend WithEvents dgvCartoesCadastrados As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents txtcontador2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents btnPesquisa As System.Windows.Forms.PictureBox
    Friend WithEvents txtPesquisa As System.Windows.Forms.TextBox
    Friend WithEvents txtCodigodeBarras As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtInicio As System.Windows.Forms.TextBox
    Friend WithEvents cmbTipoCrachaSeq As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTipoCrachaCad As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lblTipoCrachaSeq As System.Windows.Forms.Label
    Friend WithEvents hdkCartoes As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents txtFim As System.Windows.Forms.TextBox
    Friend WithEvents lblCodCracha As System.Windows.Forms.Label
    Friend WithEvents txtcontador1 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnNovo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAlterar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSalvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnExcluir As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblFim As System.Windows.Forms.Label
    Friend WithEvents lblTipoCrachaCad As System.Windows.Forms.Label
    Friend WithEvents lblEmUs As System.Windows.Forms.Label
    Friend WithEvents txtCodigoParaBaixa As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtcodigo As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents btnDarBaixa As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents groupbaixa As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonGroupBox3 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonGroupBox2 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents btnAdicionar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnBarra As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNumReferenciaCracha As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblEmUso As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents chkUtilizaLeitor As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents chkUtilizaLeitorBaixa As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
End Class
