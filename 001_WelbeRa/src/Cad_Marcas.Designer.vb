<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cad_Marcas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Cad_Marcas))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.hdkMarcas = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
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
        Me.gpbMarcasCadastradas = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.dgvMarcas = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.gpbCadastro = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.txtIdMarca = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.rdbCaminhao = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rdbMoto = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.rdbCarro = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.lblMarca = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtMarca = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.btnBarra = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.txtPesquisa = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.btnPesquisa = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.txtcracha.SuspendLayout()
        CType(Me.gpbMarcasCadastradas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbMarcasCadastradas.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbMarcasCadastradas.Panel.SuspendLayout()
        Me.gpbMarcasCadastradas.SuspendLayout()
        CType(Me.dgvMarcas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbCadastro.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbCadastro.Panel.SuspendLayout()
        Me.gpbCadastro.SuspendLayout()
        Me.SuspendLayout()
        '
        'hdkMarcas
        '
        Me.hdkMarcas.AutoSize = False
        Me.hdkMarcas.Location = New System.Drawing.Point(0, 0)
        Me.hdkMarcas.Name = "hdkMarcas"
        Me.hdkMarcas.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.hdkMarcas.Size = New System.Drawing.Size(690, 53)
        Me.hdkMarcas.TabIndex = 4
        Me.hdkMarcas.Values.Description = ""
        Me.hdkMarcas.Values.Heading = "Marcas"
        Me.hdkMarcas.Values.Image = My.Resources.car_icon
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
        'gpbMarcasCadastradas
        '
        Me.gpbMarcasCadastradas.Location = New System.Drawing.Point(53, 52)
        Me.gpbMarcasCadastradas.Name = "gpbMarcasCadastradas"
        Me.gpbMarcasCadastradas.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        '
        'gpbMarcasCadastradas.Panel
        '
        Me.gpbMarcasCadastradas.Panel.Controls.Add(Me.dgvMarcas)
        Me.gpbMarcasCadastradas.Size = New System.Drawing.Size(303, 221)
        Me.gpbMarcasCadastradas.TabIndex = 2
        Me.gpbMarcasCadastradas.Values.Heading = ""
        '
        'dgvMarcas
        '
        Me.dgvMarcas.AllowUserToAddRows = False
        Me.dgvMarcas.AllowUserToDeleteRows = False
        Me.dgvMarcas.AllowUserToResizeColumns = False
        Me.dgvMarcas.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvMarcas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvMarcas.Location = New System.Drawing.Point(4, 7)
        Me.dgvMarcas.MultiSelect = False
        Me.dgvMarcas.Name = "dgvMarcas"
        Me.dgvMarcas.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.dgvMarcas.ReadOnly = True
        Me.dgvMarcas.RowHeadersVisible = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvMarcas.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvMarcas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvMarcas.Size = New System.Drawing.Size(292, 205)
        Me.dgvMarcas.TabIndex = 0
        '
        'gpbCadastro
        '
        Me.gpbCadastro.Location = New System.Drawing.Point(357, 52)
        Me.gpbCadastro.Name = "gpbCadastro"
        '
        'gpbCadastro.Panel
        '
        Me.gpbCadastro.Panel.Controls.Add(Me.txtIdMarca)
        Me.gpbCadastro.Panel.Controls.Add(Me.rdbCaminhao)
        Me.gpbCadastro.Panel.Controls.Add(Me.rdbMoto)
        Me.gpbCadastro.Panel.Controls.Add(Me.rdbCarro)
        Me.gpbCadastro.Panel.Controls.Add(Me.lblMarca)
        Me.gpbCadastro.Panel.Controls.Add(Me.txtMarca)
        Me.gpbCadastro.Size = New System.Drawing.Size(333, 221)
        Me.gpbCadastro.TabIndex = 0
        Me.gpbCadastro.Values.Heading = ""
        '
        'txtIdMarca
        '
        Me.txtIdMarca.Location = New System.Drawing.Point(53, 7)
        Me.txtIdMarca.Name = "txtIdMarca"
        Me.txtIdMarca.Size = New System.Drawing.Size(100, 20)
        Me.txtIdMarca.TabIndex = 4
        Me.txtIdMarca.Visible = False
        '
        'rdbCaminhao
        '
        Me.rdbCaminhao.Location = New System.Drawing.Point(53, 142)
        Me.rdbCaminhao.Name = "rdbCaminhao"
        Me.rdbCaminhao.Size = New System.Drawing.Size(99, 20)
        Me.rdbCaminhao.TabIndex = 3
        Me.rdbCaminhao.Values.Text = " 3 - Caminhão"
        '
        'rdbMoto
        '
        Me.rdbMoto.Location = New System.Drawing.Point(53, 116)
        Me.rdbMoto.Name = "rdbMoto"
        Me.rdbMoto.Size = New System.Drawing.Size(74, 20)
        Me.rdbMoto.TabIndex = 2
        Me.rdbMoto.Values.Text = " 2 - Moto"
        '
        'rdbCarro
        '
        Me.rdbCarro.Checked = True
        Me.rdbCarro.Location = New System.Drawing.Point(53, 90)
        Me.rdbCarro.Name = "rdbCarro"
        Me.rdbCarro.Size = New System.Drawing.Size(193, 20)
        Me.rdbCarro.TabIndex = 1
        Me.rdbCarro.Values.Text = " 1 - Carro ou Utilitário Pequeno"
        '
        'lblMarca
        '
        Me.lblMarca.Location = New System.Drawing.Point(3, 53)
        Me.lblMarca.Name = "lblMarca"
        Me.lblMarca.Size = New System.Drawing.Size(44, 20)
        Me.lblMarca.TabIndex = 3
        Me.lblMarca.Values.Text = "Marca"
        '
        'txtMarca
        '
        Me.txtMarca.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMarca.Location = New System.Drawing.Point(53, 53)
        Me.txtMarca.Name = "txtMarca"
        Me.txtMarca.Size = New System.Drawing.Size(264, 20)
        Me.txtMarca.TabIndex = 0
        '
        'btnBarra
        '
        Me.btnBarra.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorMini
        Me.btnBarra.Location = New System.Drawing.Point(620, 15)
        Me.btnBarra.Name = "btnBarra"
        Me.btnBarra.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btnBarra.Size = New System.Drawing.Size(29, 23)
        Me.btnBarra.TabIndex = 4
        Me.btnBarra.Values.Image = CType(resources.GetObject("btnBarra.Values.Image"), System.Drawing.Image)
        Me.btnBarra.Values.Text = ""
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorMini
        Me.btnFechar.Location = New System.Drawing.Point(648, 15)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 5
        Me.btnFechar.Values.Image = My.Resources.Close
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
        Me.txtPesquisa.TabIndex = 3
        Me.txtPesquisa.Text = "BUSCA AVANÇADA"
        '
        'btnPesquisa
        '
        Me.btnPesquisa.Image = CType(resources.GetObject("btnPesquisa.Image"), System.Drawing.Image)
        Me.btnPesquisa.UniqueName = "42C87DB9C8214E94E68E1590F98C3E9C"
        '
        'Cad_Marcas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(690, 274)
        Me.Controls.Add(Me.btnBarra)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.txtPesquisa)
        Me.Controls.Add(Me.hdkMarcas)
        Me.Controls.Add(Me.gpbCadastro)
        Me.Controls.Add(Me.gpbMarcasCadastradas)
        Me.Controls.Add(Me.txtcracha)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.Name = "Cad_Marcas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cad_Marcas"
        Me.txtcracha.ResumeLayout(False)
        Me.txtcracha.PerformLayout()
        CType(Me.gpbMarcasCadastradas.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbMarcasCadastradas.Panel.ResumeLayout(False)
        CType(Me.gpbMarcasCadastradas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbMarcasCadastradas.ResumeLayout(False)
        CType(Me.dgvMarcas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbCadastro.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbCadastro.Panel.ResumeLayout(False)
        Me.gpbCadastro.Panel.PerformLayout()
        CType(Me.gpbCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbCadastro.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents hdkMarcas As ComponentFactory.Krypton.Toolkit.KryptonHeader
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
    Friend WithEvents gpbMarcasCadastradas As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents dgvMarcas As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents gpbCadastro As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblMarca As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtMarca As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents btnBarra As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtPesquisa As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents btnPesquisa As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents rdbCaminhao As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rdbMoto As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rdbCarro As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents txtIdMarca As ComponentFactory.Krypton.Toolkit.KryptonTextBox
End Class
