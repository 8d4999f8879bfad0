<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rota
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_rota))
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.btnBarra = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.txtPesquisa = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.hdkRotas = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.GroupCadastro = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.cmbEquipamentoOrdem = New System.Windows.Forms.ComboBox
        Me.txtEquipamentos = New System.Windows.Forms.ListBox
        Me.txtOrdem = New System.Windows.Forms.ListBox
        Me.lblEquipamentoOrdem = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.btnRemEquipamento = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnAddEquipamento = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.txtDescricaoOrdem = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.lblDescricaoOrdem = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.btnRemOrdem = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnAddOrdem = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.lblEquipamentos = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblOrdem = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtDescricao = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.lblDescricao = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtCodigo = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.lblCodigo = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtcracha = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.GroupGrid = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.dgvRotasCadastradas = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView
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
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.GroupCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupCadastro.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupCadastro.Panel.SuspendLayout()
        Me.GroupCadastro.SuspendLayout()
        Me.txtcracha.SuspendLayout()
        CType(Me.GroupGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupGrid.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupGrid.Panel.SuspendLayout()
        Me.GroupGrid.SuspendLayout()
        CType(Me.dgvRotasCadastradas, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.btnBarra.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Custom1
        Me.btnBarra.Location = New System.Drawing.Point(741, 13)
        Me.btnBarra.Name = "btnBarra"
        Me.btnBarra.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btnBarra.Size = New System.Drawing.Size(29, 23)
        Me.btnBarra.TabIndex = 5
        Me.btnBarra.Values.Image = My.Resources.Resources.navigate_down_icon
        Me.btnBarra.Values.Text = ""
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Custom1
        Me.btnFechar.Location = New System.Drawing.Point(769, 13)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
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
        'hdkRotas
        '
        Me.hdkRotas.AutoSize = False
        Me.hdkRotas.Location = New System.Drawing.Point(1, 1)
        Me.hdkRotas.Name = "hdkRotas"
        Me.hdkRotas.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.hdkRotas.Size = New System.Drawing.Size(812, 52)
        Me.hdkRotas.TabIndex = 3
        Me.hdkRotas.Values.Description = ""
        Me.hdkRotas.Values.Heading = "Rotas"
        Me.hdkRotas.Values.Image = My.Resources.Resources.ExportarBilhetes_48x48
        '
        'GroupCadastro
        '
        Me.GroupCadastro.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ItalicControl
        Me.GroupCadastro.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupPanel
        Me.GroupCadastro.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupPanel
        Me.GroupCadastro.Location = New System.Drawing.Point(375, 55)
        Me.GroupCadastro.Name = "GroupCadastro"
        Me.GroupCadastro.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        '
        'GroupCadastro.Panel
        '
        Me.GroupCadastro.Panel.Controls.Add(Me.cmbEquipamentoOrdem)
        Me.GroupCadastro.Panel.Controls.Add(Me.txtEquipamentos)
        Me.GroupCadastro.Panel.Controls.Add(Me.txtOrdem)
        Me.GroupCadastro.Panel.Controls.Add(Me.lblEquipamentoOrdem)
        Me.GroupCadastro.Panel.Controls.Add(Me.btnRemEquipamento)
        Me.GroupCadastro.Panel.Controls.Add(Me.btnAddEquipamento)
        Me.GroupCadastro.Panel.Controls.Add(Me.txtDescricaoOrdem)
        Me.GroupCadastro.Panel.Controls.Add(Me.lblDescricaoOrdem)
        Me.GroupCadastro.Panel.Controls.Add(Me.btnRemOrdem)
        Me.GroupCadastro.Panel.Controls.Add(Me.btnAddOrdem)
        Me.GroupCadastro.Panel.Controls.Add(Me.lblEquipamentos)
        Me.GroupCadastro.Panel.Controls.Add(Me.lblOrdem)
        Me.GroupCadastro.Panel.Controls.Add(Me.txtDescricao)
        Me.GroupCadastro.Panel.Controls.Add(Me.lblDescricao)
        Me.GroupCadastro.Panel.Controls.Add(Me.txtCodigo)
        Me.GroupCadastro.Panel.Controls.Add(Me.lblCodigo)
        Me.GroupCadastro.Size = New System.Drawing.Size(429, 345)
        Me.GroupCadastro.TabIndex = 0
        Me.GroupCadastro.Values.Heading = ""
        '
        'cmbEquipamentoOrdem
        '
        Me.cmbEquipamentoOrdem.DropDownHeight = 200
        Me.cmbEquipamentoOrdem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEquipamentoOrdem.DropDownWidth = 200
        Me.cmbEquipamentoOrdem.FormattingEnabled = True
        Me.cmbEquipamentoOrdem.IntegralHeight = False
        Me.cmbEquipamentoOrdem.Location = New System.Drawing.Point(225, 257)
        Me.cmbEquipamentoOrdem.Name = "cmbEquipamentoOrdem"
        Me.cmbEquipamentoOrdem.Size = New System.Drawing.Size(196, 21)
        Me.cmbEquipamentoOrdem.TabIndex = 7
        '
        'txtEquipamentos
        '
        Me.txtEquipamentos.FormattingEnabled = True
        Me.txtEquipamentos.Location = New System.Drawing.Point(6, 236)
        Me.txtEquipamentos.Name = "txtEquipamentos"
        Me.txtEquipamentos.Size = New System.Drawing.Size(216, 95)
        Me.txtEquipamentos.TabIndex = 6
        '
        'txtOrdem
        '
        Me.txtOrdem.FormattingEnabled = True
        Me.txtOrdem.Location = New System.Drawing.Point(6, 87)
        Me.txtOrdem.Name = "txtOrdem"
        Me.txtOrdem.Size = New System.Drawing.Size(216, 95)
        Me.txtOrdem.TabIndex = 2
        '
        'lblEquipamentoOrdem
        '
        Me.lblEquipamentoOrdem.Location = New System.Drawing.Point(225, 236)
        Me.lblEquipamentoOrdem.Name = "lblEquipamentoOrdem"
        Me.lblEquipamentoOrdem.Size = New System.Drawing.Size(83, 20)
        Me.lblEquipamentoOrdem.TabIndex = 94
        Me.lblEquipamentoOrdem.Values.Text = "Equipamento"
        '
        'btnRemEquipamento
        '
        Me.btnRemEquipamento.Location = New System.Drawing.Point(330, 283)
        Me.btnRemEquipamento.Name = "btnRemEquipamento"
        Me.btnRemEquipamento.Size = New System.Drawing.Size(90, 25)
        Me.btnRemEquipamento.TabIndex = 9
        Me.btnRemEquipamento.Values.Text = "Remover"
        '
        'btnAddEquipamento
        '
        Me.btnAddEquipamento.Location = New System.Drawing.Point(225, 283)
        Me.btnAddEquipamento.Name = "btnAddEquipamento"
        Me.btnAddEquipamento.Size = New System.Drawing.Size(90, 25)
        Me.btnAddEquipamento.TabIndex = 8
        Me.btnAddEquipamento.Values.Text = "Adicionar"
        '
        'txtDescricaoOrdem
        '
        Me.txtDescricaoOrdem.Location = New System.Drawing.Point(225, 106)
        Me.txtDescricaoOrdem.MaxLength = 30
        Me.txtDescricaoOrdem.Name = "txtDescricaoOrdem"
        Me.txtDescricaoOrdem.Size = New System.Drawing.Size(195, 20)
        Me.txtDescricaoOrdem.TabIndex = 3
        '
        'lblDescricaoOrdem
        '
        Me.lblDescricaoOrdem.Location = New System.Drawing.Point(225, 86)
        Me.lblDescricaoOrdem.Name = "lblDescricaoOrdem"
        Me.lblDescricaoOrdem.Size = New System.Drawing.Size(63, 20)
        Me.lblDescricaoOrdem.TabIndex = 90
        Me.lblDescricaoOrdem.Values.Text = "Descrição"
        '
        'btnRemOrdem
        '
        Me.btnRemOrdem.Location = New System.Drawing.Point(330, 133)
        Me.btnRemOrdem.Name = "btnRemOrdem"
        Me.btnRemOrdem.Size = New System.Drawing.Size(90, 25)
        Me.btnRemOrdem.TabIndex = 5
        Me.btnRemOrdem.Values.Text = "Remover"
        '
        'btnAddOrdem
        '
        Me.btnAddOrdem.Location = New System.Drawing.Point(225, 133)
        Me.btnAddOrdem.Name = "btnAddOrdem"
        Me.btnAddOrdem.Size = New System.Drawing.Size(90, 25)
        Me.btnAddOrdem.TabIndex = 4
        Me.btnAddOrdem.Values.Text = "Adicionar"
        '
        'lblEquipamentos
        '
        Me.lblEquipamentos.Location = New System.Drawing.Point(3, 217)
        Me.lblEquipamentos.Name = "lblEquipamentos"
        Me.lblEquipamentos.Size = New System.Drawing.Size(88, 20)
        Me.lblEquipamentos.TabIndex = 85
        Me.lblEquipamentos.Values.Text = "Equipamentos"
        '
        'lblOrdem
        '
        Me.lblOrdem.Location = New System.Drawing.Point(3, 69)
        Me.lblOrdem.Name = "lblOrdem"
        Me.lblOrdem.Size = New System.Drawing.Size(48, 20)
        Me.lblOrdem.TabIndex = 84
        Me.lblOrdem.Values.Text = "Ordem"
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
        'GroupGrid
        '
        Me.GroupGrid.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ItalicControl
        Me.GroupGrid.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupPanel
        Me.GroupGrid.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupPanel
        Me.GroupGrid.Location = New System.Drawing.Point(61, 55)
        Me.GroupGrid.Name = "GroupGrid"
        Me.GroupGrid.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        '
        'GroupGrid.Panel
        '
        Me.GroupGrid.Panel.Controls.Add(Me.dgvRotasCadastradas)
        Me.GroupGrid.Size = New System.Drawing.Size(308, 345)
        Me.GroupGrid.TabIndex = 2
        Me.GroupGrid.Values.Heading = ""
        '
        'dgvRotasCadastradas
        '
        Me.dgvRotasCadastradas.AllowUserToAddRows = False
        Me.dgvRotasCadastradas.AllowUserToDeleteRows = False
        Me.dgvRotasCadastradas.AllowUserToResizeColumns = False
        Me.dgvRotasCadastradas.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvRotasCadastradas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvRotasCadastradas.Location = New System.Drawing.Point(3, 4)
        Me.dgvRotasCadastradas.Name = "dgvRotasCadastradas"
        Me.dgvRotasCadastradas.ReadOnly = True
        Me.dgvRotasCadastradas.RowHeadersVisible = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvRotasCadastradas.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvRotasCadastradas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRotasCadastradas.Size = New System.Drawing.Size(296, 330)
        Me.dgvRotasCadastradas.TabIndex = 0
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
        'frm_rota
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(810, 402)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.Name = "frm_rota"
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
        Me.txtcracha.ResumeLayout(False)
        Me.txtcracha.PerformLayout()
        CType(Me.GroupGrid.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupGrid.Panel.ResumeLayout(False)
        CType(Me.GroupGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupGrid.ResumeLayout(False)
        CType(Me.dgvRotasCadastradas, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents txtDescricaoOrdem As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblDescricaoOrdem As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents btnRemOrdem As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnAddOrdem As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblEquipamentos As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblOrdem As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtDescricao As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblDescricao As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtCodigo As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents cmbEquipamentoOrdem As System.Windows.Forms.ComboBox
    Friend WithEvents txtEquipamentos As System.Windows.Forms.ListBox
    Friend WithEvents txtOrdem As System.Windows.Forms.ListBox
    Friend WithEvents lblEquipamentoOrdem As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents btnRemEquipamento As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnAddEquipamento As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents dgvRotasCadastradas As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents btnBarra As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
