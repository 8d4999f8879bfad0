<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cad_Feriados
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Cad_Feriados))
    Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
    Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
    Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
    Me.btnNovo = New System.Windows.Forms.ToolStripButton()
    Me.btnAlterar = New System.Windows.Forms.ToolStripButton()
    Me.btnSalvar = New System.Windows.Forms.ToolStripButton()
    Me.btnCancelar = New System.Windows.Forms.ToolStripButton()
    Me.btnExcluir = New System.Windows.Forms.ToolStripButton()
    Me.btnFeriados = New System.Windows.Forms.ToolStripButton()
    Me.txtAno2 = New System.Windows.Forms.ComboBox()
    Me.txtfiltro = New System.Windows.Forms.ComboBox()
    Me.txtcodigo = New System.Windows.Forms.TextBox()
    Me.txtDescricao = New System.Windows.Forms.TextBox()
    Me.txtData = New System.Windows.Forms.DateTimePicker()
    Me.hdkFeriados = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
    Me.TabControl2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
    Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
    Me.lblDescricao = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
    Me.lblDia = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
    Me.lblAno = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
    Me.Grouppesquisa = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
    Me.dgvFeriadosCadastrados = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
    Me.txtPesquisa = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
    Me.btnPesquisa = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
    Me.btnBarra = New ComponentFactory.Krypton.Toolkit.KryptonButton()
    Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
    Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
    Me.ToolStrip1.SuspendLayout()
    CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.TabControl2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TabControl2.Panel.SuspendLayout()
    Me.TabControl2.SuspendLayout()
    CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.KryptonGroupBox1.Panel.SuspendLayout()
    Me.KryptonGroupBox1.SuspendLayout()
    CType(Me.Grouppesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Grouppesquisa.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Grouppesquisa.Panel.SuspendLayout()
    Me.Grouppesquisa.SuspendLayout()
    CType(Me.dgvFeriadosCadastrados, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.KryptonPanel1.SuspendLayout()
    Me.SuspendLayout()
    '
    'ToolStrip1
    '
    Me.ToolStrip1.Anchor = System.Windows.Forms.AnchorStyles.Left
    Me.ToolStrip1.AutoSize = False
    Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
    Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
    Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.ToolStripSeparator2, Me.btnNovo, Me.btnAlterar, Me.btnSalvar, Me.btnCancelar, Me.btnExcluir, Me.btnFeriados})
    Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
    Me.ToolStrip1.Location = New System.Drawing.Point(0, 37)
    Me.ToolStrip1.Name = "ToolStrip1"
    Me.ToolStrip1.Size = New System.Drawing.Size(53, 255)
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
    Me.btnNovo.Size = New System.Drawing.Size(51, 33)
    Me.btnNovo.Text = "Novo"
    Me.btnNovo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    '
    'btnAlterar
    '
    Me.btnAlterar.Image = CType(resources.GetObject("btnAlterar.Image"), System.Drawing.Image)
    Me.btnAlterar.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnAlterar.Name = "btnAlterar"
    Me.btnAlterar.Size = New System.Drawing.Size(51, 33)
    Me.btnAlterar.Text = "Alterar"
    Me.btnAlterar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    '
    'btnSalvar
    '
    Me.btnSalvar.Image = CType(resources.GetObject("btnSalvar.Image"), System.Drawing.Image)
    Me.btnSalvar.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnSalvar.Name = "btnSalvar"
    Me.btnSalvar.Size = New System.Drawing.Size(51, 33)
    Me.btnSalvar.Text = "Salvar"
    Me.btnSalvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    '
    'btnCancelar
    '
    Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
    Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnCancelar.Name = "btnCancelar"
    Me.btnCancelar.Size = New System.Drawing.Size(51, 33)
    Me.btnCancelar.Text = "Cancelar"
    Me.btnCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    '
    'btnExcluir
    '
    Me.btnExcluir.Image = CType(resources.GetObject("btnExcluir.Image"), System.Drawing.Image)
    Me.btnExcluir.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnExcluir.Name = "btnExcluir"
    Me.btnExcluir.Size = New System.Drawing.Size(51, 33)
    Me.btnExcluir.Text = "Excluir"
    Me.btnExcluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    '
    'btnFeriados
    '
    Me.btnFeriados.BackgroundImage = CType(resources.GetObject("btnFeriados.BackgroundImage"), System.Drawing.Image)
    Me.btnFeriados.Image = CType(resources.GetObject("btnFeriados.Image"), System.Drawing.Image)
    Me.btnFeriados.ImageTransparentColor = System.Drawing.Color.Magenta
    Me.btnFeriados.Name = "btnFeriados"
    Me.btnFeriados.Size = New System.Drawing.Size(51, 33)
    Me.btnFeriados.Text = "Feriados"
    Me.btnFeriados.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
    '
    'txtAno2
    '
    Me.txtAno2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.txtAno2.FormattingEnabled = True
    Me.txtAno2.Items.AddRange(New Object() {"2004", "2005", "2006", "2007", "2008", "2009", "2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018"})
    Me.txtAno2.Location = New System.Drawing.Point(179, 2)
    Me.txtAno2.Name = "txtAno2"
    Me.txtAno2.Size = New System.Drawing.Size(86, 21)
    Me.txtAno2.TabIndex = 0
    '
    'txtfiltro
    '
    Me.txtfiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    Me.txtfiltro.FormattingEnabled = True
    Me.txtfiltro.Items.AddRange(New Object() {"Descrição", "Data"})
    Me.txtfiltro.Location = New System.Drawing.Point(138, 12)
    Me.txtfiltro.Name = "txtfiltro"
    Me.txtfiltro.Size = New System.Drawing.Size(79, 21)
    Me.txtfiltro.TabIndex = 48
    Me.txtfiltro.Visible = False
    '
    'txtcodigo
    '
    Me.txtcodigo.Location = New System.Drawing.Point(76, 552)
    Me.txtcodigo.Name = "txtcodigo"
    Me.txtcodigo.Size = New System.Drawing.Size(277, 21)
    Me.txtcodigo.TabIndex = 4
    Me.txtcodigo.Visible = False
    '
    'txtDescricao
    '
    Me.txtDescricao.Location = New System.Drawing.Point(73, 37)
    Me.txtDescricao.MaxLength = 40
    Me.txtDescricao.Name = "txtDescricao"
    Me.txtDescricao.Size = New System.Drawing.Size(170, 21)
    Me.txtDescricao.TabIndex = 1
    '
    'txtData
    '
    Me.txtData.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
    Me.txtData.Location = New System.Drawing.Point(73, 11)
    Me.txtData.Name = "txtData"
    Me.txtData.Size = New System.Drawing.Size(97, 21)
    Me.txtData.TabIndex = 0
    '
    'hdkFeriados
    '
    Me.hdkFeriados.AutoSize = False
    Me.hdkFeriados.Location = New System.Drawing.Point(0, -4)
    Me.hdkFeriados.Name = "hdkFeriados"
    Me.hdkFeriados.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
    Me.hdkFeriados.Size = New System.Drawing.Size(658, 54)
    Me.hdkFeriados.TabIndex = 4
    Me.hdkFeriados.Values.Description = ""
    Me.hdkFeriados.Values.Heading = "Feriados"
    Me.hdkFeriados.Values.Image = My.Resources.Resources.Feriados_48x48
    '
    'TabControl2
    '
    Me.TabControl2.Location = New System.Drawing.Point(377, 80)
    Me.TabControl2.Name = "TabControl2"
    '
    'TabControl2.Panel
    '
    Me.TabControl2.Panel.Controls.Add(Me.KryptonGroupBox1)
    Me.TabControl2.Size = New System.Drawing.Size(272, 186)
    Me.TabControl2.TabIndex = 1
    Me.TabControl2.Values.Heading = ""
    '
    'KryptonGroupBox1
    '
    Me.KryptonGroupBox1.Location = New System.Drawing.Point(6, 58)
    Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
    '
    'KryptonGroupBox1.Panel
    '
    Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtData)
    Me.KryptonGroupBox1.Panel.Controls.Add(Me.lblDescricao)
    Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtDescricao)
    Me.KryptonGroupBox1.Panel.Controls.Add(Me.lblDia)
    Me.KryptonGroupBox1.Size = New System.Drawing.Size(257, 75)
    Me.KryptonGroupBox1.TabIndex = 0
    Me.KryptonGroupBox1.Values.Heading = ""
    '
    'lblDescricao
    '
    Me.lblDescricao.Location = New System.Drawing.Point(9, 38)
    Me.lblDescricao.Name = "lblDescricao"
    Me.lblDescricao.Size = New System.Drawing.Size(58, 19)
    Me.lblDescricao.TabIndex = 3
    Me.lblDescricao.Values.Text = "Descrição"
    '
    'lblDia
    '
    Me.lblDia.Location = New System.Drawing.Point(40, 13)
    Me.lblDia.Name = "lblDia"
    Me.lblDia.Size = New System.Drawing.Size(27, 19)
    Me.lblDia.TabIndex = 2
    Me.lblDia.Values.Text = "Dia"
    '
    'lblAno
    '
    Me.lblAno.Location = New System.Drawing.Point(142, 4)
    Me.lblAno.Name = "lblAno"
    Me.lblAno.Size = New System.Drawing.Size(31, 19)
    Me.lblAno.TabIndex = 4
    Me.lblAno.Values.Text = "Ano"
    '
    'Grouppesquisa
    '
    Me.Grouppesquisa.Location = New System.Drawing.Point(56, 52)
    Me.Grouppesquisa.Name = "Grouppesquisa"
    Me.Grouppesquisa.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
    '
    'Grouppesquisa.Panel
    '
    Me.Grouppesquisa.Panel.Controls.Add(Me.dgvFeriadosCadastrados)
    Me.Grouppesquisa.Size = New System.Drawing.Size(318, 215)
    Me.Grouppesquisa.TabIndex = 3
    Me.Grouppesquisa.Values.Heading = ""
    '
    'dgvFeriadosCadastrados
    '
    Me.dgvFeriadosCadastrados.AllowUserToAddRows = False
    Me.dgvFeriadosCadastrados.AllowUserToDeleteRows = False
    Me.dgvFeriadosCadastrados.AllowUserToResizeColumns = False
    Me.dgvFeriadosCadastrados.AllowUserToResizeRows = False
    DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.dgvFeriadosCadastrados.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
    Me.dgvFeriadosCadastrados.Location = New System.Drawing.Point(3, 5)
    Me.dgvFeriadosCadastrados.Name = "dgvFeriadosCadastrados"
    Me.dgvFeriadosCadastrados.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
    Me.dgvFeriadosCadastrados.ReadOnly = True
    Me.dgvFeriadosCadastrados.RowHeadersVisible = False
    DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.dgvFeriadosCadastrados.RowsDefaultCellStyle = DataGridViewCellStyle2
    Me.dgvFeriadosCadastrados.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.dgvFeriadosCadastrados.Size = New System.Drawing.Size(308, 212)
    Me.dgvFeriadosCadastrados.TabIndex = 0
    '
    'txtPesquisa
    '
    Me.txtPesquisa.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.btnPesquisa})
    Me.txtPesquisa.Location = New System.Drawing.Point(354, 12)
    Me.txtPesquisa.Name = "txtPesquisa"
    Me.txtPesquisa.Size = New System.Drawing.Size(227, 22)
    Me.txtPesquisa.StateActive.Content.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.txtPesquisa.TabIndex = 5
    Me.txtPesquisa.Text = " Busca Avançada"
    '
    'btnPesquisa
    '
    Me.btnPesquisa.Image = CType(resources.GetObject("btnPesquisa.Image"), System.Drawing.Image)
    Me.btnPesquisa.UniqueName = "42C87DB9C8214E94E68E1590F98C3E9C"
    '
    'btnBarra
    '
    Me.btnBarra.ButtonStyle = CType(10, ComponentFactory.Krypton.Toolkit.ButtonStyle)
    Me.btnBarra.Location = New System.Drawing.Point(587, 12)
    Me.btnBarra.Name = "btnBarra"
    Me.btnBarra.PaletteMode = CType(9, ComponentFactory.Krypton.Toolkit.PaletteMode)
    Me.btnBarra.Size = New System.Drawing.Size(29, 23)
    Me.btnBarra.TabIndex = 6
    Me.btnBarra.Values.Image = My.Resources.Resources.navigate_down_icon
    Me.btnBarra.Values.Text = ""
    '
    'btnFechar
    '
    Me.btnFechar.ButtonStyle = CType(10, ComponentFactory.Krypton.Toolkit.ButtonStyle)
    Me.btnFechar.Location = New System.Drawing.Point(615, 12)
    Me.btnFechar.Name = "btnFechar"
    Me.btnFechar.PaletteMode = CType(9, ComponentFactory.Krypton.Toolkit.PaletteMode)
    Me.btnFechar.Size = New System.Drawing.Size(29, 23)
    Me.btnFechar.TabIndex = 7
    Me.btnFechar.Values.Image = My.Resources.Resources.Close
    Me.btnFechar.Values.Text = ""
    '
    'KryptonPanel1
    '
    Me.KryptonPanel1.Controls.Add(Me.lblAno)
    Me.KryptonPanel1.Controls.Add(Me.txtAno2)
    Me.KryptonPanel1.Location = New System.Drawing.Point(377, 54)
    Me.KryptonPanel1.Name = "KryptonPanel1"
    Me.KryptonPanel1.Size = New System.Drawing.Size(272, 26)
    Me.KryptonPanel1.TabIndex = 0
    '
    'Cad_Feriados
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.SystemColors.Control
    Me.ClientSize = New System.Drawing.Size(653, 272)
    Me.Controls.Add(Me.btnBarra)
    Me.Controls.Add(Me.btnFechar)
    Me.Controls.Add(Me.txtPesquisa)
    Me.Controls.Add(Me.txtfiltro)
    Me.Controls.Add(Me.Grouppesquisa)
    Me.Controls.Add(Me.TabControl2)
    Me.Controls.Add(Me.hdkFeriados)
    Me.Controls.Add(Me.txtcodigo)
    Me.Controls.Add(Me.ToolStrip1)
    Me.Controls.Add(Me.KryptonPanel1)
    Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.Name = "Cad_Feriados"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Cadastro de Feriados"
    Me.ToolStrip1.ResumeLayout(False)
    Me.ToolStrip1.PerformLayout()
    CType(Me.TabControl2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
    Me.TabControl2.Panel.ResumeLayout(False)
    CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.TabControl2.ResumeLayout(False)
    CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
    Me.KryptonGroupBox1.Panel.ResumeLayout(False)
    Me.KryptonGroupBox1.Panel.PerformLayout()
    CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.KryptonGroupBox1.ResumeLayout(False)
    CType(Me.Grouppesquisa.Panel, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Grouppesquisa.Panel.ResumeLayout(False)
    CType(Me.Grouppesquisa, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Grouppesquisa.ResumeLayout(False)
    CType(Me.dgvFeriadosCadastrados, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.KryptonPanel1.ResumeLayout(False)
    Me.KryptonPanel1.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
  Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents btnNovo As System.Windows.Forms.ToolStripButton
  Friend WithEvents btnSalvar As System.Windows.Forms.ToolStripButton
  Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
  Friend WithEvents btnExcluir As System.Windows.Forms.ToolStripButton
  Friend WithEvents txtcodigo As System.Windows.Forms.TextBox
  Friend WithEvents btnAlterar As System.Windows.Forms.ToolStripButton
  Friend WithEvents btnFeriados As System.Windows.Forms.ToolStripButton
  Friend WithEvents txtAno2 As System.Windows.Forms.ComboBox
  Friend WithEvents txtfiltro As System.Windows.Forms.ComboBox
  Friend WithEvents txtDescricao As System.Windows.Forms.TextBox
  Friend WithEvents txtData As System.Windows.Forms.DateTimePicker
  Friend WithEvents hdkFeriados As ComponentFactory.Krypton.Toolkit.KryptonHeader
  Friend WithEvents TabControl2 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
  Friend WithEvents lblDescricao As ComponentFactory.Krypton.Toolkit.KryptonLabel
  Friend WithEvents lblDia As ComponentFactory.Krypton.Toolkit.KryptonLabel
  Friend WithEvents lblAno As ComponentFactory.Krypton.Toolkit.KryptonLabel
  Friend WithEvents Grouppesquisa As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
  Friend WithEvents dgvFeriadosCadastrados As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
  Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
  Friend WithEvents txtPesquisa As ComponentFactory.Krypton.Toolkit.KryptonTextBox
  Friend WithEvents btnPesquisa As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
  Friend WithEvents btnBarra As ComponentFactory.Krypton.Toolkit.KryptonButton
  Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
  Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
End Class
