<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cad_Setor1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Cad_Setor1))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.txtfiltro = New System.Windows.Forms.ComboBox
        Me.txtpesquisa = New System.Windows.Forms.TextBox
        Me.hdkSetores = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnNovo = New System.Windows.Forms.ToolStripButton
        Me.btnAlterar = New System.Windows.Forms.ToolStripButton
        Me.btnSalvar = New System.Windows.Forms.ToolStripButton
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.btnExcluir = New System.Windows.Forms.ToolStripButton
        Me.TabControl1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.lblDescricaoSetor = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtDescricaoSetor = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.lblCodigoSetor = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtCodigoSetor = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.DataGridView1 = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView
        Me.GroupBox3 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.dgvSetoresCadastrados = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView
        Me.txtPesquisaSetor = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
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
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox3.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.Panel.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgvSetoresCadastrados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtfiltro
        '
        Me.txtfiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtfiltro.FormattingEnabled = True
        Me.txtfiltro.Items.AddRange(New Object() {"Descrição", "Código"})
        Me.txtfiltro.Location = New System.Drawing.Point(3, 4)
        Me.txtfiltro.Name = "txtfiltro"
        Me.txtfiltro.Size = New System.Drawing.Size(79, 21)
        Me.txtfiltro.TabIndex = 50
        '
        'txtpesquisa
        '
        Me.txtpesquisa.Location = New System.Drawing.Point(88, 4)
        Me.txtpesquisa.Name = "txtpesquisa"
        Me.txtpesquisa.Size = New System.Drawing.Size(243, 20)
        Me.txtpesquisa.TabIndex = 1
        '
        'hdkSetores
        '
        Me.hdkSetores.AutoSize = False
        Me.hdkSetores.Location = New System.Drawing.Point(0, -1)
        Me.hdkSetores.Name = "hdkSetores"
        Me.hdkSetores.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.hdkSetores.Size = New System.Drawing.Size(694, 52)
        Me.hdkSetores.TabIndex = 3
        Me.hdkSetores.Values.Description = ""
        Me.hdkSetores.Values.Heading = "Setores"
        Me.hdkSetores.Values.Image = My.Resources.Resources.Setores_48x481
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(59, 6)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(59, 6)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.ToolStripSeparator2, Me.btnNovo, Me.btnAlterar, Me.btnSalvar, Me.btnCancelar, Me.ToolStripDropDownButton1, Me.btnExcluir})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 39)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(61, 282)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnNovo
        '
        Me.btnNovo.BackgroundImage = CType(resources.GetObject("btnNovo.BackgroundImage"), System.Drawing.Image)
        Me.btnNovo.Image = CType(resources.GetObject("btnNovo.Image"), System.Drawing.Image)
        Me.btnNovo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.Size = New System.Drawing.Size(59, 33)
        Me.btnNovo.Text = "Novo"
        Me.btnNovo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnAlterar
        '
        Me.btnAlterar.Image = CType(resources.GetObject("btnAlterar.Image"), System.Drawing.Image)
        Me.btnAlterar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAlterar.Name = "btnAlterar"
        Me.btnAlterar.Size = New System.Drawing.Size(59, 33)
        Me.btnAlterar.Text = "Alterar"
        Me.btnAlterar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnSalvar
        '
        Me.btnSalvar.Image = CType(resources.GetObject("btnSalvar.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(59, 33)
        Me.btnSalvar.Text = "Salvar"
        Me.btnSalvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnCancelar
        '
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(59, 33)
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
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(59, 20)
        Me.ToolStripDropDownButton1.Text = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Visible = False
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.CheckOnClick = True
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(174, 22)
        Me.ToolStripMenuItem5.Text = "Teste"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.ShortcutKeyDisplayString = "F3"
        Me.ToolStripMenuItem6.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(174, 22)
        Me.ToolStripMenuItem6.Text = "HAHA"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.ShortcutKeyDisplayString = "F1"
        Me.ToolStripMenuItem7.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(174, 22)
        Me.ToolStripMenuItem7.Text = "KSOPAKS"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(174, 22)
        Me.ToolStripMenuItem8.Text = "HAHAHHA"
        '
        'btnExcluir
        '
        Me.btnExcluir.Image = CType(resources.GetObject("btnExcluir.Image"), System.Drawing.Image)
        Me.btnExcluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.Size = New System.Drawing.Size(59, 33)
        Me.btnExcluir.Text = "Excluir"
        Me.btnExcluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TabControl1
        '
        Me.TabControl1.Location = New System.Drawing.Point(407, 55)
        Me.TabControl1.Name = "TabControl1"
        '
        'TabControl1.Panel
        '
        Me.TabControl1.Panel.Controls.Add(Me.KryptonGroupBox1)
        Me.TabControl1.Size = New System.Drawing.Size(287, 182)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.Values.Heading = ""
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(6, 45)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.lblDescricaoSetor)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtDescricaoSetor)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.lblCodigoSetor)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtCodigoSetor)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(271, 87)
        Me.KryptonGroupBox1.TabIndex = 0
        Me.KryptonGroupBox1.Values.Heading = ""
        '
        'lblDescricaoSetor
        '
        Me.lblDescricaoSetor.Location = New System.Drawing.Point(15, 45)
        Me.lblDescricaoSetor.Name = "lblDescricaoSetor"
        Me.lblDescricaoSetor.Size = New System.Drawing.Size(58, 19)
        Me.lblDescricaoSetor.TabIndex = 5
        Me.lblDescricaoSetor.Values.Text = "Descrição"
        '
        'txtDescricaoSetor
        '
        Me.txtDescricaoSetor.Location = New System.Drawing.Point(79, 41)
        Me.txtDescricaoSetor.Name = "txtDescricaoSetor"
        Me.txtDescricaoSetor.Size = New System.Drawing.Size(173, 22)
        Me.txtDescricaoSetor.TabIndex = 1
        '
        'lblCodigoSetor
        '
        Me.lblCodigoSetor.Location = New System.Drawing.Point(26, 19)
        Me.lblCodigoSetor.Name = "lblCodigoSetor"
        Me.lblCodigoSetor.Size = New System.Drawing.Size(47, 19)
        Me.lblCodigoSetor.TabIndex = 4
        Me.lblCodigoSetor.Values.Text = "Código"
        '
        'txtCodigoSetor
        '
        Me.txtCodigoSetor.Location = New System.Drawing.Point(79, 16)
        Me.txtCodigoSetor.Name = "txtCodigoSetor"
        Me.txtCodigoSetor.Size = New System.Drawing.Size(70, 22)
        Me.txtCodigoSetor.TabIndex = 0
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.Location = New System.Drawing.Point(3, 30)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(328, 132)
        Me.DataGridView1.TabIndex = 106
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(62, 55)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        '
        'GroupBox3.Panel
        '
        Me.GroupBox3.Panel.Controls.Add(Me.dgvSetoresCadastrados)
        Me.GroupBox3.Size = New System.Drawing.Size(347, 182)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.Values.Heading = ""
        '
        'dgvSetoresCadastrados
        '
        Me.dgvSetoresCadastrados.AllowUserToAddRows = False
        Me.dgvSetoresCadastrados.AllowUserToDeleteRows = False
        Me.dgvSetoresCadastrados.AllowUserToResizeColumns = False
        Me.dgvSetoresCadastrados.AllowUserToResizeRows = False
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvSetoresCadastrados.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvSetoresCadastrados.Location = New System.Drawing.Point(4, 11)
        Me.dgvSetoresCadastrados.Name = "dgvSetoresCadastrados"
        Me.dgvSetoresCadastrados.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.dgvSetoresCadastrados.ReadOnly = True
        Me.dgvSetoresCadastrados.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvSetoresCadastrados.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvSetoresCadastrados.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSetoresCadastrados.Size = New System.Drawing.Size(335, 155)
        Me.dgvSetoresCadastrados.TabIndex = 0
        '
        'txtPesquisaSetor
        '
        Me.txtPesquisaSetor.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.btnPesquisa})
        Me.txtPesquisaSetor.Location = New System.Drawing.Point(397, 12)
        Me.txtPesquisaSetor.Name = "txtPesquisaSetor"
        Me.txtPesquisaSetor.Size = New System.Drawing.Size(227, 22)
        Me.txtPesquisaSetor.StateActive.Content.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPesquisaSetor.TabIndex = 4
        Me.txtPesquisaSetor.Text = " Busca Avançada"
        '
        'btnPesquisa
        '
        Me.btnPesquisa.Image = CType(resources.GetObject("btnPesquisa.Image"), System.Drawing.Image)
        Me.btnPesquisa.UniqueName = "42C87DB9C8214E94E68E1590F98C3E9C"
        '
        'btnBarra
        '
        Me.btnBarra.ButtonStyle = CType(10, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.btnBarra.Location = New System.Drawing.Point(627, 12)
        Me.btnBarra.Name = "btnBarra"
        Me.btnBarra.PaletteMode = CType(9, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.btnBarra.Size = New System.Drawing.Size(29, 23)
        Me.btnBarra.TabIndex = 5
        Me.btnBarra.Values.Image = My.Resources.Resources.navigate_down_icon
        Me.btnBarra.Values.Text = ""
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = CType(10, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.btnFechar.Location = New System.Drawing.Point(655, 12)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = CType(9, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 6
        Me.btnFechar.Values.Image = My.Resources.Resources.Close
        Me.btnFechar.Values.Text = ""
        '
        'Cad_Setor1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(695, 240)
        Me.Controls.Add(Me.btnBarra)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.txtPesquisaSetor)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.hdkSetores)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Cad_Setor1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Setores"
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
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBox3.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.Panel.ResumeLayout(False)
        CType(Me.GroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.dgvSetoresCadastrados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtpesquisa As System.Windows.Forms.TextBox
    Friend WithEvents txtfiltro As System.Windows.Forms.ComboBox
    Friend WithEvents hdkSetores As ComponentFactory.Krypton.Toolkit.KryptonHeader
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
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TabControl1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblDescricaoSetor As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents DataGridView1 As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents GroupBox3 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents dgvSetoresCadastrados As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents txtPesquisaSetor As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents btnPesquisa As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents txtDescricaoSetor As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtCodigoSetor As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblCodigoSetor As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents btnBarra As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
