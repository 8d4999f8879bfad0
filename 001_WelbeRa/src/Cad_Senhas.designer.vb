<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cad_Senhas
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Cad_Senhas))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnNovo = New System.Windows.Forms.ToolStripButton
        Me.btnAlterar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnSalvar = New System.Windows.Forms.ToolStripButton
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.btnExcluir = New System.Windows.Forms.ToolStripButton
        Me.txtCpf = New System.Windows.Forms.MaskedTextBox
        Me.txtcodigo = New System.Windows.Forms.TextBox
        Me.txtConfirmaSenha = New System.Windows.Forms.TextBox
        Me.txtSenha = New System.Windows.Forms.TextBox
        Me.txtLogin = New System.Windows.Forms.TextBox
        Me.txtNome = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.gpbCadSenha = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.lblCodigo = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.btn_Acessos = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.lblConfirmaSenha = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblLogin = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblSenha = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblCpf = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblNome = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonGroupBox2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.dgvSenhasCadastradas = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView
        Me.hdkSenhas = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.btnBarra = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip1.SuspendLayout()
        CType(Me.gpbCadSenha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbCadSenha.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbCadSenha.Panel.SuspendLayout()
        Me.gpbCadSenha.SuspendLayout()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox2.Panel.SuspendLayout()
        Me.KryptonGroupBox2.SuspendLayout()
        CType(Me.dgvSenhasCadastradas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNovo, Me.btnAlterar, Me.ToolStripSeparator1, Me.btnSalvar, Me.btnCancelar, Me.ToolStripDropDownButton1, Me.btnExcluir})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(1, 53)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(56, 208)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnNovo
        '
        Me.btnNovo.BackgroundImage = CType(resources.GetObject("btnNovo.BackgroundImage"), System.Drawing.Image)
        Me.btnNovo.Image = CType(resources.GetObject("btnNovo.Image"), System.Drawing.Image)
        Me.btnNovo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.Size = New System.Drawing.Size(54, 33)
        Me.btnNovo.Text = "Novo"
        Me.btnNovo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnAlterar
        '
        Me.btnAlterar.Image = CType(resources.GetObject("btnAlterar.Image"), System.Drawing.Image)
        Me.btnAlterar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAlterar.Name = "btnAlterar"
        Me.btnAlterar.Size = New System.Drawing.Size(54, 33)
        Me.btnAlterar.Text = "Alterar"
        Me.btnAlterar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(54, 6)
        '
        'btnSalvar
        '
        Me.btnSalvar.Image = CType(resources.GetObject("btnSalvar.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(54, 33)
        Me.btnSalvar.Text = "Salvar"
        Me.btnSalvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnCancelar
        '
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(54, 33)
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
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(54, 20)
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
        Me.btnExcluir.Size = New System.Drawing.Size(54, 33)
        Me.btnExcluir.Text = "Excluir"
        Me.btnExcluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'txtCpf
        '
        Me.txtCpf.Location = New System.Drawing.Point(49, 58)
        Me.txtCpf.Mask = "000-000-000-00"
        Me.txtCpf.Name = "txtCpf"
        Me.txtCpf.Size = New System.Drawing.Size(99, 21)
        Me.txtCpf.TabIndex = 1
        '
        'txtcodigo
        '
        Me.txtcodigo.Enabled = False
        Me.txtcodigo.Location = New System.Drawing.Point(49, 5)
        Me.txtcodigo.Name = "txtcodigo"
        Me.txtcodigo.Size = New System.Drawing.Size(75, 21)
        Me.txtcodigo.TabIndex = 1
        '
        'txtConfirmaSenha
        '
        Me.txtConfirmaSenha.Location = New System.Drawing.Point(211, 110)
        Me.txtConfirmaSenha.MaxLength = 8
        Me.txtConfirmaSenha.Name = "txtConfirmaSenha"
        Me.txtConfirmaSenha.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtConfirmaSenha.Size = New System.Drawing.Size(99, 21)
        Me.txtConfirmaSenha.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtConfirmaSenha, "Maximo 8 digitos")
        '
        'txtSenha
        '
        Me.txtSenha.Location = New System.Drawing.Point(49, 110)
        Me.txtSenha.MaxLength = 8
        Me.txtSenha.Name = "txtSenha"
        Me.txtSenha.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSenha.Size = New System.Drawing.Size(99, 21)
        Me.txtSenha.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtSenha, "Maximo 8 digitos")
        '
        'txtLogin
        '
        Me.txtLogin.Location = New System.Drawing.Point(49, 84)
        Me.txtLogin.MaxLength = 15
        Me.txtLogin.Name = "txtLogin"
        Me.txtLogin.Size = New System.Drawing.Size(99, 21)
        Me.txtLogin.TabIndex = 2
        '
        'txtNome
        '
        Me.txtNome.Location = New System.Drawing.Point(49, 32)
        Me.txtNome.MaxLength = 20
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(247, 21)
        Me.txtNome.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(21, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Login"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(62, 97)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(99, 20)
        Me.TextBox4.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(21, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "CPF"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(62, 71)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(168, 20)
        Me.TextBox5.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(21, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Nome"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(62, 45)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(168, 20)
        Me.TextBox6.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(21, 127)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Senha"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(62, 124)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(99, 20)
        Me.TextBox8.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(21, 100)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(33, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Login"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(62, 97)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(99, 20)
        Me.TextBox9.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(21, 74)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(27, 13)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "CPF"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(62, 71)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(168, 20)
        Me.TextBox10.TabIndex = 2
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(21, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 13)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Nome"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(62, 45)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(168, 20)
        Me.TextBox11.TabIndex = 0
        '
        'gpbCadSenha
        '
        Me.gpbCadSenha.Location = New System.Drawing.Point(345, 53)
        Me.gpbCadSenha.Name = "gpbCadSenha"
        '
        'gpbCadSenha.Panel
        '
        Me.gpbCadSenha.Panel.Controls.Add(Me.lblCodigo)
        Me.gpbCadSenha.Panel.Controls.Add(Me.btn_Acessos)
        Me.gpbCadSenha.Panel.Controls.Add(Me.lblConfirmaSenha)
        Me.gpbCadSenha.Panel.Controls.Add(Me.lblLogin)
        Me.gpbCadSenha.Panel.Controls.Add(Me.lblSenha)
        Me.gpbCadSenha.Panel.Controls.Add(Me.lblCpf)
        Me.gpbCadSenha.Panel.Controls.Add(Me.lblNome)
        Me.gpbCadSenha.Panel.Controls.Add(Me.txtCpf)
        Me.gpbCadSenha.Panel.Controls.Add(Me.txtNome)
        Me.gpbCadSenha.Panel.Controls.Add(Me.txtcodigo)
        Me.gpbCadSenha.Panel.Controls.Add(Me.txtConfirmaSenha)
        Me.gpbCadSenha.Panel.Controls.Add(Me.txtLogin)
        Me.gpbCadSenha.Panel.Controls.Add(Me.txtSenha)
        Me.gpbCadSenha.Size = New System.Drawing.Size(320, 186)
        Me.gpbCadSenha.TabIndex = 0
        Me.gpbCadSenha.Values.Heading = ""
        '
        'lblCodigo
        '
        Me.lblCodigo.Location = New System.Drawing.Point(14, 7)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(33, 19)
        Me.lblCodigo.TabIndex = 16
        Me.lblCodigo.Values.Text = "Cod."
        '
        'btn_Acessos
        '
        Me.btn_Acessos.Location = New System.Drawing.Point(49, 144)
        Me.btn_Acessos.Name = "btn_Acessos"
        Me.btn_Acessos.Size = New System.Drawing.Size(75, 28)
        Me.btn_Acessos.TabIndex = 15
        Me.btn_Acessos.Values.Text = "Acessos"
        '
        'lblConfirmaSenha
        '
        Me.lblConfirmaSenha.Location = New System.Drawing.Point(150, 111)
        Me.lblConfirmaSenha.Name = "lblConfirmaSenha"
        Me.lblConfirmaSenha.Size = New System.Drawing.Size(60, 19)
        Me.lblConfirmaSenha.TabIndex = 14
        Me.lblConfirmaSenha.Values.Text = "Confirmar"
        '
        'lblLogin
        '
        Me.lblLogin.Location = New System.Drawing.Point(9, 86)
        Me.lblLogin.Name = "lblLogin"
        Me.lblLogin.Size = New System.Drawing.Size(38, 19)
        Me.lblLogin.TabIndex = 13
        Me.lblLogin.Values.Text = "Login"
        '
        'lblSenha
        '
        Me.lblSenha.Location = New System.Drawing.Point(6, 111)
        Me.lblSenha.Name = "lblSenha"
        Me.lblSenha.Size = New System.Drawing.Size(41, 19)
        Me.lblSenha.TabIndex = 12
        Me.lblSenha.Values.Text = "Senha"
        '
        'lblCpf
        '
        Me.lblCpf.Location = New System.Drawing.Point(18, 59)
        Me.lblCpf.Name = "lblCpf"
        Me.lblCpf.Size = New System.Drawing.Size(29, 19)
        Me.lblCpf.TabIndex = 11
        Me.lblCpf.Values.Text = "CPF"
        '
        'lblNome
        '
        Me.lblNome.Location = New System.Drawing.Point(6, 33)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(41, 19)
        Me.lblNome.TabIndex = 10
        Me.lblNome.Values.Text = "Nome"
        '
        'KryptonGroupBox2
        '
        Me.KryptonGroupBox2.Location = New System.Drawing.Point(60, 51)
        Me.KryptonGroupBox2.Name = "KryptonGroupBox2"
        Me.KryptonGroupBox2.PaletteMode = CType(3, ComponentFactory.Krypton.Toolkit.PaletteMode)
        '
        'KryptonGroupBox2.Panel
        '
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.dgvSenhasCadastradas)
        Me.KryptonGroupBox2.Size = New System.Drawing.Size(287, 188)
        Me.KryptonGroupBox2.TabIndex = 2
        Me.KryptonGroupBox2.Values.Heading = ""
        '
        'dgvSenhasCadastradas
        '
        Me.dgvSenhasCadastradas.AllowUserToAddRows = False
        Me.dgvSenhasCadastradas.AllowUserToDeleteRows = False
        Me.dgvSenhasCadastradas.AllowUserToResizeColumns = False
        Me.dgvSenhasCadastradas.AllowUserToResizeRows = False
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvSenhasCadastradas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvSenhasCadastradas.Location = New System.Drawing.Point(4, 3)
        Me.dgvSenhasCadastradas.Name = "dgvSenhasCadastradas"
        Me.dgvSenhasCadastradas.PaletteMode = CType(3, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.dgvSenhasCadastradas.ReadOnly = True
        Me.dgvSenhasCadastradas.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvSenhasCadastradas.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvSenhasCadastradas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSenhasCadastradas.Size = New System.Drawing.Size(274, 176)
        Me.dgvSenhasCadastradas.TabIndex = 0
        '
        'hdkSenhas
        '
        Me.hdkSenhas.AutoSize = False
        Me.hdkSenhas.Location = New System.Drawing.Point(-1, 1)
        Me.hdkSenhas.Name = "hdkSenhas"
        Me.hdkSenhas.PaletteMode = CType(8, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.hdkSenhas.Size = New System.Drawing.Size(663, 53)
        Me.hdkSenhas.TabIndex = 3
        Me.hdkSenhas.Values.Description = ""
        Me.hdkSenhas.Values.Heading = "Senhas"
        Me.hdkSenhas.Values.Image = CType(resources.GetObject("hdkSenhas.Values.Image"), System.Drawing.Image)
        '
        'btnBarra
        '
        Me.btnBarra.ButtonStyle = CType(10, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.btnBarra.Location = New System.Drawing.Point(597, 16)
        Me.btnBarra.Name = "btnBarra"
        Me.btnBarra.PaletteMode = CType(9, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.btnBarra.Size = New System.Drawing.Size(29, 23)
        Me.btnBarra.TabIndex = 4
        Me.btnBarra.Values.Image = CType(resources.GetObject("btnBarra.Values.Image"), System.Drawing.Image)
        Me.btnBarra.Values.Text = ""
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = CType(10, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.btnFechar.Location = New System.Drawing.Point(625, 16)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = CType(9, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 5
        Me.btnFechar.Values.Image = My.Resources.Resources.Close
        Me.btnFechar.Values.Text = ""
        '
        'Cad_Senhas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(661, 241)
        Me.Controls.Add(Me.btnBarra)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.hdkSenhas)
        Me.Controls.Add(Me.KryptonGroupBox2)
        Me.Controls.Add(Me.gpbCadSenha)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.Name = "Cad_Senhas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Senhas"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.gpbCadSenha.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbCadSenha.Panel.ResumeLayout(False)
        Me.gpbCadSenha.Panel.PerformLayout()
        CType(Me.gpbCadSenha, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbCadSenha.ResumeLayout(False)
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.ResumeLayout(False)
        CType(Me.dgvSenhasCadastradas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnNovo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSalvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtConfirmaSenha As System.Windows.Forms.TextBox
    Friend WithEvents txtSenha As System.Windows.Forms.TextBox
    Friend WithEvents txtLogin As System.Windows.Forms.TextBox
    Friend WithEvents txtNome As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents txtcodigo As System.Windows.Forms.TextBox
    Friend WithEvents txtCpf As System.Windows.Forms.MaskedTextBox
    Friend WithEvents gpbCadSenha As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblCpf As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblNome As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblConfirmaSenha As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblLogin As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblSenha As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonGroupBox2 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents dgvSenhasCadastradas As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents btnExcluir As System.Windows.Forms.ToolStripButton
    Friend WithEvents hdkSenhas As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents btnBarra As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btn_Acessos As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnAlterar As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblCodigo As ComponentFactory.Krypton.Toolkit.KryptonLabel
End Class
