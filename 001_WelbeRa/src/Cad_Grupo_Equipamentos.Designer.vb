<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cad_Grupo_Equipamentos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Cad_Grupo_Equipamentos))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton
        Me.btnSalvar = New System.Windows.Forms.ToolStripButton
        Me.btnAlterar = New System.Windows.Forms.ToolStripButton
        Me.btnNovo = New System.Windows.Forms.ToolStripButton
        Me.txtfiltro = New System.Windows.Forms.ComboBox
        Me.btnExcluir = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.hdkGrupoEquipamentos = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.TabControl1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.txtDescricao = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txtCodigo = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.lblDescricao = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblCodigo = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.checkantipassback = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.GroupBox3 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.dgvGruposCadastrados = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView
        Me.txtPesquisa = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.btnPesquisa = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny
        Me.btnBarra = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.ToolStrip1.SuspendLayout()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.Panel.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        CType(Me.GroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox3.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.Panel.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgvGruposCadastrados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancelar
        '
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(50, 33)
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnSalvar
        '
        Me.btnSalvar.Image = CType(resources.GetObject("btnSalvar.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(50, 33)
        Me.btnSalvar.Text = "Salvar"
        Me.btnSalvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnAlterar
        '
        Me.btnAlterar.Image = CType(resources.GetObject("btnAlterar.Image"), System.Drawing.Image)
        Me.btnAlterar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAlterar.Name = "btnAlterar"
        Me.btnAlterar.Size = New System.Drawing.Size(50, 33)
        Me.btnAlterar.Text = "Alterar"
        Me.btnAlterar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnNovo
        '
        Me.btnNovo.BackgroundImage = CType(resources.GetObject("btnNovo.BackgroundImage"), System.Drawing.Image)
        Me.btnNovo.Image = CType(resources.GetObject("btnNovo.Image"), System.Drawing.Image)
        Me.btnNovo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.Size = New System.Drawing.Size(50, 33)
        Me.btnNovo.Text = "Novo"
        Me.btnNovo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'txtfiltro
        '
        Me.txtfiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtfiltro.FormattingEnabled = True
        Me.txtfiltro.Items.AddRange(New Object() {"Descrição", "Código"})
        Me.txtfiltro.Location = New System.Drawing.Point(245, 0)
        Me.txtfiltro.Name = "txtfiltro"
        Me.txtfiltro.Size = New System.Drawing.Size(79, 21)
        Me.txtfiltro.TabIndex = 50
        Me.txtfiltro.Visible = False
        '
        'btnExcluir
        '
        Me.btnExcluir.Image = CType(resources.GetObject("btnExcluir.Image"), System.Drawing.Image)
        Me.btnExcluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.Size = New System.Drawing.Size(50, 33)
        Me.btnExcluir.Text = "Excluir"
        Me.btnExcluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.ToolStripSeparator2, Me.btnNovo, Me.btnAlterar, Me.btnSalvar, Me.btnCancelar, Me.btnExcluir})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 40)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(52, 230)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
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
        'hdkGrupoEquipamentos
        '
        Me.hdkGrupoEquipamentos.AutoSize = False
        Me.hdkGrupoEquipamentos.Location = New System.Drawing.Point(-1, 0)
        Me.hdkGrupoEquipamentos.Name = "hdkGrupoEquipamentos"
        Me.hdkGrupoEquipamentos.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        Me.hdkGrupoEquipamentos.Size = New System.Drawing.Size(708, 52)
        Me.hdkGrupoEquipamentos.TabIndex = 3
        Me.hdkGrupoEquipamentos.Values.Description = ""
        Me.hdkGrupoEquipamentos.Values.Heading = "Grupo Equipamentos"
        Me.hdkGrupoEquipamentos.Values.Image = CType(resources.GetObject("hdkGrupoEquipamentos.Values.Image"), System.Drawing.Image)
        '
        'TabControl1
        '
        Me.TabControl1.Location = New System.Drawing.Point(400, 60)
        Me.TabControl1.Name = "TabControl1"
        '
        'TabControl1.Panel
        '
        Me.TabControl1.Panel.Controls.Add(Me.KryptonGroupBox1)
        Me.TabControl1.Size = New System.Drawing.Size(276, 177)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.Values.Heading = ""
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(4, 38)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtDescricao)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtCodigo)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.lblDescricao)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.lblCodigo)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.checkantipassback)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(265, 95)
        Me.KryptonGroupBox1.TabIndex = 0
        Me.KryptonGroupBox1.Values.Heading = ""
        '
        'txtDescricao
        '
        Me.txtDescricao.Location = New System.Drawing.Point(65, 34)
        Me.txtDescricao.MaxLength = 35
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Size = New System.Drawing.Size(173, 22)
        Me.txtDescricao.TabIndex = 1
        '
        'txtCodigo
        '
        Me.txtCodigo.Location = New System.Drawing.Point(65, 9)
        Me.txtCodigo.MaxLength = 4
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(70, 22)
        Me.txtCodigo.TabIndex = 0
        '
        'lblDescricao
        '
        Me.lblDescricao.Location = New System.Drawing.Point(4, 37)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(58, 19)
        Me.lblDescricao.TabIndex = 6
        Me.lblDescricao.Values.Text = "Descrição"
        '
        'lblCodigo
        '
        Me.lblCodigo.Location = New System.Drawing.Point(15, 12)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(47, 19)
        Me.lblCodigo.TabIndex = 5
        Me.lblCodigo.Values.Text = "Código"
        '
        'checkantipassback
        '
        Me.checkantipassback.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkantipassback.Location = New System.Drawing.Point(65, 62)
        Me.checkantipassback.Name = "checkantipassback"
        Me.checkantipassback.Size = New System.Drawing.Size(99, 19)
        Me.checkantipassback.TabIndex = 2
        Me.checkantipassback.Text = "Anti-Reentrada"
        Me.checkantipassback.Values.Text = "Anti-Reentrada"
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(54, 60)
        Me.GroupBox3.Name = "GroupBox3"
        '
        'GroupBox3.Panel
        '
        Me.GroupBox3.Panel.Controls.Add(Me.dgvGruposCadastrados)
        Me.GroupBox3.Size = New System.Drawing.Size(345, 177)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.Values.Heading = ""
        '
        'dgvGruposCadastrados
        '
        Me.dgvGruposCadastrados.AllowUserToAddRows = False
        Me.dgvGruposCadastrados.AllowUserToDeleteRows = False
        Me.dgvGruposCadastrados.AllowUserToResizeColumns = False
        Me.dgvGruposCadastrados.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvGruposCadastrados.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvGruposCadastrados.Location = New System.Drawing.Point(6, 6)
        Me.dgvGruposCadastrados.Name = "dgvGruposCadastrados"
        Me.dgvGruposCadastrados.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.dgvGruposCadastrados.ReadOnly = True
        Me.dgvGruposCadastrados.RowHeadersVisible = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvGruposCadastrados.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvGruposCadastrados.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvGruposCadastrados.Size = New System.Drawing.Size(328, 161)
        Me.dgvGruposCadastrados.TabIndex = 0
        '
        'txtPesquisa
        '
        Me.txtPesquisa.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.btnPesquisa})
        Me.txtPesquisa.Location = New System.Drawing.Point(384, 15)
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
        'btnBarra
        '
        Me.btnBarra.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorStack
        Me.btnBarra.Location = New System.Drawing.Point(619, 15)
        Me.btnBarra.Name = "btnBarra"
        Me.btnBarra.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010White
        Me.btnBarra.Size = New System.Drawing.Size(29, 23)
        Me.btnBarra.TabIndex = 5
        Me.btnBarra.Values.Image = My.Resources.Resources.navigate_down_icon
        Me.btnBarra.Values.Text = ""
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorStack
        Me.btnFechar.Location = New System.Drawing.Point(647, 15)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010White
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 6
        Me.btnFechar.Values.Image = My.Resources.Resources.Close
        Me.btnFechar.Values.Text = ""
        '
        'Cad_Grupo_Equipamentos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(679, 243)
        Me.Controls.Add(Me.btnBarra)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.txtPesquisa)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.txtfiltro)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.hdkGrupoEquipamentos)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Cad_Grupo_Equipamentos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Grupo Equipamentos"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.TabControl1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.Panel.ResumeLayout(False)
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        Me.KryptonGroupBox1.Panel.PerformLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        CType(Me.GroupBox3.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.Panel.ResumeLayout(False)
        CType(Me.GroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.dgvGruposCadastrados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSalvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAlterar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnNovo As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtfiltro As System.Windows.Forms.ComboBox
    Friend WithEvents btnExcluir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents hdkGrupoEquipamentos As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents TabControl1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblDescricao As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblCodigo As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents checkantipassback As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents GroupBox3 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents dgvGruposCadastrados As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents txtPesquisa As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents btnPesquisa As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents txtDescricao As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtCodigo As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents btnBarra As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
