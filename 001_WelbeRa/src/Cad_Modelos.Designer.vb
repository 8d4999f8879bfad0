<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cad_Modelos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Cad_Modelos))
        Me.hdkModelos = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.gpbModelosCadastrados = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.dgvModelos = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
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
        Me.gpbCadastro = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.txtIdModelo = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.cmbMarca = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.lblMarca = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtModelo = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblModelo = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.btnBarra = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.txtPesquisa = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.btnPesquisa = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        CType(Me.gpbModelosCadastrados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbModelosCadastrados.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbModelosCadastrados.Panel.SuspendLayout()
        Me.gpbModelosCadastrados.SuspendLayout()
        CType(Me.dgvModelos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.txtcracha.SuspendLayout()
        CType(Me.gpbCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbCadastro.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbCadastro.Panel.SuspendLayout()
        Me.gpbCadastro.SuspendLayout()
        CType(Me.cmbMarca, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'hdkModelos
        '
        Me.hdkModelos.AutoSize = False
        Me.hdkModelos.Location = New System.Drawing.Point(0, 0)
        Me.hdkModelos.Name = "hdkModelos"
        Me.hdkModelos.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.hdkModelos.Size = New System.Drawing.Size(690, 53)
        Me.hdkModelos.TabIndex = 5
        Me.hdkModelos.Values.Description = ""
        Me.hdkModelos.Values.Heading = "Modelos"
        Me.hdkModelos.Values.Image = My.Resources.Resources.car_icon
        '
        'gpbModelosCadastrados
        '
        Me.gpbModelosCadastrados.Location = New System.Drawing.Point(53, 52)
        Me.gpbModelosCadastrados.Name = "gpbModelosCadastrados"
        Me.gpbModelosCadastrados.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        '
        'gpbModelosCadastrados.Panel
        '
        Me.gpbModelosCadastrados.Panel.Controls.Add(Me.dgvModelos)
        Me.gpbModelosCadastrados.Size = New System.Drawing.Size(303, 221)
        Me.gpbModelosCadastrados.TabIndex = 7
        Me.gpbModelosCadastrados.Values.Heading = ""
        '
        'dgvModelos
        '
        Me.dgvModelos.AllowUserToAddRows = False
        Me.dgvModelos.AllowUserToDeleteRows = False
        Me.dgvModelos.AllowUserToResizeColumns = False
        Me.dgvModelos.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvModelos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvModelos.Location = New System.Drawing.Point(4, 7)
        Me.dgvModelos.MultiSelect = False
        Me.dgvModelos.Name = "dgvModelos"
        Me.dgvModelos.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.dgvModelos.ReadOnly = True
        Me.dgvModelos.RowHeadersVisible = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvModelos.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvModelos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvModelos.Size = New System.Drawing.Size(292, 205)
        Me.dgvModelos.TabIndex = 0
        '
        'txtcracha
        '
        Me.txtcracha.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtcracha.AutoSize = False
        Me.txtcracha.Dock = System.Windows.Forms.DockStyle.None
        Me.txtcracha.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtcracha.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.ToolStripSeparator2, Me.btnNovo, Me.btnAlterar, Me.btnSalvar, Me.btnCancelar, Me.btnExcluir, Me.ToolStripDropDownButton1})
        Me.txtcracha.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.txtcracha.Location = New System.Drawing.Point(0, 45)
        Me.txtcracha.Name = "txtcracha"
        Me.txtcracha.Size = New System.Drawing.Size(52, 231)
        Me.txtcracha.TabIndex = 8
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
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(29, 20)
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
        'gpbCadastro
        '
        Me.gpbCadastro.Location = New System.Drawing.Point(357, 52)
        Me.gpbCadastro.Name = "gpbCadastro"
        '
        'gpbCadastro.Panel
        '
        Me.gpbCadastro.Panel.Controls.Add(Me.txtIdModelo)
        Me.gpbCadastro.Panel.Controls.Add(Me.cmbMarca)
        Me.gpbCadastro.Panel.Controls.Add(Me.lblMarca)
        Me.gpbCadastro.Panel.Controls.Add(Me.txtModelo)
        Me.gpbCadastro.Panel.Controls.Add(Me.lblModelo)
        Me.gpbCadastro.Size = New System.Drawing.Size(333, 221)
        Me.gpbCadastro.TabIndex = 9
        Me.gpbCadastro.Values.Heading = ""
        '
        'txtIdModelo
        '
        Me.txtIdModelo.Location = New System.Drawing.Point(54, 7)
        Me.txtIdModelo.Name = "txtIdModelo"
        Me.txtIdModelo.Size = New System.Drawing.Size(100, 20)
        Me.txtIdModelo.TabIndex = 10
        Me.txtIdModelo.Visible = False
        '
        'cmbMarca
        '
        Me.cmbMarca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMarca.DropDownWidth = 263
        Me.cmbMarca.Location = New System.Drawing.Point(54, 84)
        Me.cmbMarca.Name = "cmbMarca"
        Me.cmbMarca.Size = New System.Drawing.Size(263, 21)
        Me.cmbMarca.TabIndex = 9
        '
        'lblMarca
        '
        Me.lblMarca.Location = New System.Drawing.Point(12, 84)
        Me.lblMarca.Name = "lblMarca"
        Me.lblMarca.Size = New System.Drawing.Size(44, 20)
        Me.lblMarca.TabIndex = 8
        Me.lblMarca.Values.Text = "Marca"
        '
        'txtModelo
        '
        Me.txtModelo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtModelo.Location = New System.Drawing.Point(53, 111)
        Me.txtModelo.Name = "txtModelo"
        Me.txtModelo.Size = New System.Drawing.Size(264, 20)
        Me.txtModelo.TabIndex = 1
        '
        'lblModelo
        '
        Me.lblModelo.Location = New System.Drawing.Point(3, 111)
        Me.lblModelo.Name = "lblModelo"
        Me.lblModelo.Size = New System.Drawing.Size(53, 20)
        Me.lblModelo.TabIndex = 3
        Me.lblModelo.Values.Text = "Modelo"
        '
        'btnBarra
        '
        Me.btnBarra.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorStack
        Me.btnBarra.Location = New System.Drawing.Point(620, 15)
        Me.btnBarra.Name = "btnBarra"
        Me.btnBarra.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btnBarra.Size = New System.Drawing.Size(29, 23)
        Me.btnBarra.TabIndex = 12
        Me.btnBarra.Values.Image = CType(resources.GetObject("btnBarra.Values.Image"), System.Drawing.Image)
        Me.btnBarra.Values.Text = ""
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorStack
        Me.btnFechar.Location = New System.Drawing.Point(648, 15)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 13
        Me.btnFechar.Values.Image = My.Resources.Resources.Close
        Me.btnFechar.Values.Text = ""
        '
        'txtPesquisa
        '
        Me.txtPesquisa.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.btnPesquisa})
        Me.txtPesquisa.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPesquisa.Location = New System.Drawing.Point(387, 16)
        Me.txtPesquisa.Name = "txtPesquisa"
        Me.txtPesquisa.Size = New System.Drawing.Size(227, 22)
        Me.txtPesquisa.StateActive.Content.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPesquisa.TabIndex = 11
        Me.txtPesquisa.Text = "BUSCA AVANÇADA"
        '
        'btnPesquisa
        '
        Me.btnPesquisa.Image = CType(resources.GetObject("btnPesquisa.Image"), System.Drawing.Image)
        Me.btnPesquisa.UniqueName = "42C87DB9C8214E94E68E1590F98C3E9C"
        '
        'Cad_Modelos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(692, 274)
        Me.Controls.Add(Me.btnBarra)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.txtPesquisa)
        Me.Controls.Add(Me.hdkModelos)
        Me.Controls.Add(Me.gpbCadastro)
        Me.Controls.Add(Me.txtcracha)
        Me.Controls.Add(Me.gpbModelosCadastrados)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.Name = "Cad_Modelos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cad_Modelos"
        CType(Me.gpbModelosCadastrados.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbModelosCadastrados.Panel.ResumeLayout(False)
        CType(Me.gpbModelosCadastrados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbModelosCadastrados.ResumeLayout(False)
        CType(Me.dgvModelos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.txtcracha.ResumeLayout(False)
        Me.txtcracha.PerformLayout()
        CType(Me.gpbCadastro.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbCadastro.Panel.ResumeLayout(False)
        Me.gpbCadastro.Panel.PerformLayout()
        CType(Me.gpbCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbCadastro.ResumeLayout(False)
        CType(Me.cmbMarca, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents hdkModelos As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents gpbModelosCadastrados As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents dgvModelos As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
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
    Friend WithEvents gpbCadastro As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblModelo As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtModelo As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents btnBarra As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtPesquisa As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents btnPesquisa As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents lblMarca As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cmbMarca As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents txtIdModelo As ComponentFactory.Krypton.Toolkit.KryptonTextBox
End Class
