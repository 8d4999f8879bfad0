<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cad_Empresasvisitantes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Cad_Empresasvisitantes))
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupCadastro = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.KryptonGroupBox2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.lblCodigo = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.cmbUf = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.lblEndereco = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtFax = New System.Windows.Forms.MaskedTextBox
        Me.lblCnpj = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtSetor = New System.Windows.Forms.TextBox
        Me.lblCep = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtTelefone2 = New System.Windows.Forms.MaskedTextBox
        Me.lblRazaoSocial = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblSetor = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblCidade = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtTelefone1 = New System.Windows.Forms.MaskedTextBox
        Me.txtRazaoSocial = New System.Windows.Forms.TextBox
        Me.txtCodigo = New System.Windows.Forms.TextBox
        Me.lblTelefone1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtEndereco = New System.Windows.Forms.TextBox
        Me.txtCep = New System.Windows.Forms.MaskedTextBox
        Me.lblFax = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblTelefone2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtComplemento = New System.Windows.Forms.TextBox
        Me.txtCnpj = New System.Windows.Forms.MaskedTextBox
        Me.lblContato = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblUf = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtCidade = New System.Windows.Forms.TextBox
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.lblEmail = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblComplemento = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtContato = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.KryptonGroupBox3 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtObservacao = New System.Windows.Forms.TextBox
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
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
        Me.hdkEmpresasVisitantes = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.Grouppesquisa = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.dgvEmpresasVisitantesCadastradas = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView
        Me.txtPesquisa = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.btn_pesquisa = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny
        Me.btnBarra = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.GroupCadastro.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox2.Panel.SuspendLayout()
        Me.KryptonGroupBox2.SuspendLayout()
        CType(Me.cmbUf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.KryptonGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox3.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox3.Panel.SuspendLayout()
        Me.KryptonGroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        CType(Me.Grouppesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grouppesquisa.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Grouppesquisa.Panel.SuspendLayout()
        Me.Grouppesquisa.SuspendLayout()
        CType(Me.dgvEmpresasVisitantesCadastradas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.ShortcutKeyDisplayString = "F1"
        Me.ToolStripMenuItem3.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItem3.Text = "KSOPAKS"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItem4.Text = "HAHAHHA"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.ShortcutKeyDisplayString = "F3"
        Me.ToolStripMenuItem2.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItem2.Text = "HAHA"
        '
        'GroupCadastro
        '
        Me.GroupCadastro.Controls.Add(Me.TabPage1)
        Me.GroupCadastro.Controls.Add(Me.TabPage2)
        Me.GroupCadastro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupCadastro.Location = New System.Drawing.Point(337, 18)
        Me.GroupCadastro.Name = "GroupCadastro"
        Me.GroupCadastro.SelectedIndex = 0
        Me.GroupCadastro.Size = New System.Drawing.Size(461, 305)
        Me.GroupCadastro.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.KryptonGroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(453, 279)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Empresa"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'KryptonGroupBox2
        '
        Me.KryptonGroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.KryptonGroupBox2.Name = "KryptonGroupBox2"
        '
        'KryptonGroupBox2.Panel
        '
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.lblCodigo)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.cmbUf)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.lblEndereco)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtFax)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.lblCnpj)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtSetor)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.lblCep)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtTelefone2)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.lblRazaoSocial)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.lblSetor)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.lblCidade)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtTelefone1)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtRazaoSocial)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtCodigo)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.lblTelefone1)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtEndereco)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtCep)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.lblFax)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.lblTelefone2)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtComplemento)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtCnpj)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.lblContato)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.lblUf)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtCidade)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtEmail)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.lblEmail)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.lblComplemento)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtContato)
        Me.KryptonGroupBox2.Size = New System.Drawing.Size(453, 278)
        Me.KryptonGroupBox2.TabIndex = 0
        Me.KryptonGroupBox2.Values.Heading = ""
        '
        'lblCodigo
        '
        Me.lblCodigo.Location = New System.Drawing.Point(39, 11)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(47, 19)
        Me.lblCodigo.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodigo.TabIndex = 87
        Me.lblCodigo.Values.Text = "Código"
        '
        'cmbUf
        '
        Me.cmbUf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUf.DropDownWidth = 57
        Me.cmbUf.Items.AddRange(New Object() {"AC", "AL", "AP", "AM", "BA", "CE", "DF", "ES", "GO", "MA", "MT", "MS", "MG", "PA", "PB", "PR", "PE", "PI", "RJ", "RN", "RS", "RO", "RR", "SC", "SP", "SE", "TO"})
        Me.cmbUf.Location = New System.Drawing.Point(378, 138)
        Me.cmbUf.Name = "cmbUf"
        Me.cmbUf.Size = New System.Drawing.Size(57, 22)
        Me.cmbUf.TabIndex = 7
        '
        'lblEndereco
        '
        Me.lblEndereco.Location = New System.Drawing.Point(29, 89)
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.Size = New System.Drawing.Size(57, 19)
        Me.lblEndereco.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndereco.TabIndex = 87
        Me.lblEndereco.Values.Text = "Endereço"
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(90, 191)
        Me.txtFax.Mask = "(00)0000-0000"
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(120, 21)
        Me.txtFax.TabIndex = 10
        '
        'lblCnpj
        '
        Me.lblCnpj.Location = New System.Drawing.Point(50, 63)
        Me.lblCnpj.Name = "lblCnpj"
        Me.lblCnpj.Size = New System.Drawing.Size(36, 19)
        Me.lblCnpj.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCnpj.TabIndex = 2
        Me.lblCnpj.Values.Text = "CNPJ"
        '
        'txtSetor
        '
        Me.txtSetor.Location = New System.Drawing.Point(315, 214)
        Me.txtSetor.MaxLength = 30
        Me.txtSetor.Name = "txtSetor"
        Me.txtSetor.Size = New System.Drawing.Size(120, 21)
        Me.txtSetor.TabIndex = 12
        '
        'lblCep
        '
        Me.lblCep.Location = New System.Drawing.Point(57, 116)
        Me.lblCep.Name = "lblCep"
        Me.lblCep.Size = New System.Drawing.Size(29, 19)
        Me.lblCep.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCep.TabIndex = 87
        Me.lblCep.Values.Text = "CEP"
        '
        'txtTelefone2
        '
        Me.txtTelefone2.Location = New System.Drawing.Point(308, 164)
        Me.txtTelefone2.Mask = "(00)0000-0000"
        Me.txtTelefone2.Name = "txtTelefone2"
        Me.txtTelefone2.Size = New System.Drawing.Size(127, 21)
        Me.txtTelefone2.TabIndex = 9
        '
        'lblRazaoSocial
        '
        Me.lblRazaoSocial.Location = New System.Drawing.Point(14, 37)
        Me.lblRazaoSocial.Name = "lblRazaoSocial"
        Me.lblRazaoSocial.Size = New System.Drawing.Size(72, 19)
        Me.lblRazaoSocial.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRazaoSocial.TabIndex = 0
        Me.lblRazaoSocial.Values.Text = "Razão Social"
        '
        'lblSetor
        '
        Me.lblSetor.Location = New System.Drawing.Point(278, 217)
        Me.lblSetor.Name = "lblSetor"
        Me.lblSetor.Size = New System.Drawing.Size(37, 19)
        Me.lblSetor.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetor.TabIndex = 95
        Me.lblSetor.Values.Text = "Setor"
        '
        'lblCidade
        '
        Me.lblCidade.Location = New System.Drawing.Point(41, 141)
        Me.lblCidade.Name = "lblCidade"
        Me.lblCidade.Size = New System.Drawing.Size(45, 19)
        Me.lblCidade.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCidade.TabIndex = 93
        Me.lblCidade.Values.Text = "Cidade"
        '
        'txtTelefone1
        '
        Me.txtTelefone1.Location = New System.Drawing.Point(90, 164)
        Me.txtTelefone1.Mask = "(00)0000-0000"
        Me.txtTelefone1.Name = "txtTelefone1"
        Me.txtTelefone1.Size = New System.Drawing.Size(120, 21)
        Me.txtTelefone1.TabIndex = 8
        '
        'txtRazaoSocial
        '
        Me.txtRazaoSocial.Location = New System.Drawing.Point(90, 34)
        Me.txtRazaoSocial.MaxLength = 100
        Me.txtRazaoSocial.Name = "txtRazaoSocial"
        Me.txtRazaoSocial.Size = New System.Drawing.Size(345, 21)
        Me.txtRazaoSocial.TabIndex = 1
        '
        'txtCodigo
        '
        Me.txtCodigo.Enabled = False
        Me.txtCodigo.Location = New System.Drawing.Point(90, 8)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(66, 21)
        Me.txtCodigo.TabIndex = 0
        '
        'lblTelefone1
        '
        Me.lblTelefone1.Location = New System.Drawing.Point(24, 166)
        Me.lblTelefone1.Name = "lblTelefone1"
        Me.lblTelefone1.Size = New System.Drawing.Size(62, 19)
        Me.lblTelefone1.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone1.TabIndex = 92
        Me.lblTelefone1.Values.Text = "Telefone 1"
        '
        'txtEndereco
        '
        Me.txtEndereco.Location = New System.Drawing.Point(90, 86)
        Me.txtEndereco.MaxLength = 100
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.Size = New System.Drawing.Size(345, 21)
        Me.txtEndereco.TabIndex = 3
        '
        'txtCep
        '
        Me.txtCep.Location = New System.Drawing.Point(90, 112)
        Me.txtCep.Mask = "00000-000"
        Me.txtCep.Name = "txtCep"
        Me.txtCep.Size = New System.Drawing.Size(66, 21)
        Me.txtCep.TabIndex = 4
        '
        'lblFax
        '
        Me.lblFax.Location = New System.Drawing.Point(59, 194)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(27, 19)
        Me.lblFax.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFax.TabIndex = 91
        Me.lblFax.Values.Text = "Fax"
        '
        'lblTelefone2
        '
        Me.lblTelefone2.Location = New System.Drawing.Point(241, 166)
        Me.lblTelefone2.Name = "lblTelefone2"
        Me.lblTelefone2.Size = New System.Drawing.Size(62, 19)
        Me.lblTelefone2.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelefone2.TabIndex = 89
        Me.lblTelefone2.Values.Text = "Telefone 2"
        '
        'txtComplemento
        '
        Me.txtComplemento.Location = New System.Drawing.Point(297, 112)
        Me.txtComplemento.MaxLength = 40
        Me.txtComplemento.Name = "txtComplemento"
        Me.txtComplemento.Size = New System.Drawing.Size(138, 21)
        Me.txtComplemento.TabIndex = 5
        '
        'txtCnpj
        '
        Me.txtCnpj.Location = New System.Drawing.Point(90, 60)
        Me.txtCnpj.Mask = "99,999,999/9999-99"
        Me.txtCnpj.Name = "txtCnpj"
        Me.txtCnpj.Size = New System.Drawing.Size(129, 21)
        Me.txtCnpj.TabIndex = 2
        '
        'lblContato
        '
        Me.lblContato.Location = New System.Drawing.Point(36, 219)
        Me.lblContato.Name = "lblContato"
        Me.lblContato.Size = New System.Drawing.Size(50, 19)
        Me.lblContato.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContato.TabIndex = 90
        Me.lblContato.Values.Text = "Contato"
        '
        'lblUf
        '
        Me.lblUf.Location = New System.Drawing.Point(349, 141)
        Me.lblUf.Name = "lblUf"
        Me.lblUf.Size = New System.Drawing.Size(23, 19)
        Me.lblUf.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUf.TabIndex = 90
        Me.lblUf.Values.Text = "UF"
        '
        'txtCidade
        '
        Me.txtCidade.Location = New System.Drawing.Point(90, 138)
        Me.txtCidade.MaxLength = 30
        Me.txtCidade.Name = "txtCidade"
        Me.txtCidade.Size = New System.Drawing.Size(223, 21)
        Me.txtCidade.TabIndex = 6
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(90, 242)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(345, 21)
        Me.txtEmail.TabIndex = 13
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(49, 245)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(37, 19)
        Me.lblEmail.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.TabIndex = 89
        Me.lblEmail.Values.Text = "Email"
        '
        'lblComplemento
        '
        Me.lblComplemento.Location = New System.Drawing.Point(248, 114)
        Me.lblComplemento.Name = "lblComplemento"
        Me.lblComplemento.Size = New System.Drawing.Size(43, 19)
        Me.lblComplemento.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComplemento.TabIndex = 88
        Me.lblComplemento.Values.Text = "Compl"
        '
        'txtContato
        '
        Me.txtContato.Location = New System.Drawing.Point(90, 216)
        Me.txtContato.MaxLength = 30
        Me.txtContato.Name = "txtContato"
        Me.txtContato.Size = New System.Drawing.Size(182, 21)
        Me.txtContato.TabIndex = 11
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.KryptonGroupBox3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(453, 279)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Observações"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'KryptonGroupBox3
        '
        Me.KryptonGroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.KryptonGroupBox3.Name = "KryptonGroupBox3"
        '
        'KryptonGroupBox3.Panel
        '
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.GroupBox1)
        Me.KryptonGroupBox3.Size = New System.Drawing.Size(453, 278)
        Me.KryptonGroupBox3.TabIndex = 1
        Me.KryptonGroupBox3.Values.Heading = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.txtObservacao)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(428, 268)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'txtObservacao
        '
        Me.txtObservacao.Location = New System.Drawing.Point(12, 18)
        Me.txtObservacao.MaxLength = 200
        Me.txtObservacao.Multiline = True
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Size = New System.Drawing.Size(404, 244)
        Me.txtObservacao.TabIndex = 0
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.CheckOnClick = True
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(172, 22)
        Me.ToolStripMenuItem1.Text = "Teste"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.ToolStripSeparator2, Me.btnNovo, Me.btnAlterar, Me.btnSalvar, Me.btnCancelar, Me.ToolStripDropDownButton1, Me.btnExcluir})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 51)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(51, 342)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(49, 6)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(49, 6)
        '
        'btnNovo
        '
        Me.btnNovo.BackgroundImage = CType(resources.GetObject("btnNovo.BackgroundImage"), System.Drawing.Image)
        Me.btnNovo.Image = CType(resources.GetObject("btnNovo.Image"), System.Drawing.Image)
        Me.btnNovo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.Size = New System.Drawing.Size(49, 33)
        Me.btnNovo.Text = "Novo"
        Me.btnNovo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnAlterar
        '
        Me.btnAlterar.Image = CType(resources.GetObject("btnAlterar.Image"), System.Drawing.Image)
        Me.btnAlterar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAlterar.Name = "btnAlterar"
        Me.btnAlterar.Size = New System.Drawing.Size(49, 33)
        Me.btnAlterar.Text = "Alterar"
        Me.btnAlterar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnSalvar
        '
        Me.btnSalvar.Image = CType(resources.GetObject("btnSalvar.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(49, 33)
        Me.btnSalvar.Text = "Salvar"
        Me.btnSalvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnCancelar
        '
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(49, 33)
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
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(49, 20)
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
        Me.btnExcluir.Size = New System.Drawing.Size(49, 33)
        Me.btnExcluir.Text = "Excluir"
        Me.btnExcluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'hdkEmpresasVisitantes
        '
        Me.hdkEmpresasVisitantes.AutoSize = False
        Me.hdkEmpresasVisitantes.Location = New System.Drawing.Point(0, 0)
        Me.hdkEmpresasVisitantes.Name = "hdkEmpresasVisitantes"
        Me.hdkEmpresasVisitantes.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        Me.hdkEmpresasVisitantes.Size = New System.Drawing.Size(857, 52)
        Me.hdkEmpresasVisitantes.TabIndex = 2
        Me.hdkEmpresasVisitantes.Values.Description = ""
        Me.hdkEmpresasVisitantes.Values.Heading = "Empresa Visitantes"
        Me.hdkEmpresasVisitantes.Values.Image = CType(resources.GetObject("hdkEmpresasVisitantes.Values.Image"), System.Drawing.Image)
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(52, 51)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.Grouppesquisa)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.GroupCadastro)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(805, 342)
        Me.KryptonGroupBox1.TabIndex = 1
        Me.KryptonGroupBox1.Values.Heading = ""
        '
        'Grouppesquisa
        '
        Me.Grouppesquisa.Location = New System.Drawing.Point(5, 18)
        Me.Grouppesquisa.Name = "Grouppesquisa"
        Me.Grouppesquisa.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalOffice2003
        '
        'Grouppesquisa.Panel
        '
        Me.Grouppesquisa.Panel.Controls.Add(Me.dgvEmpresasVisitantesCadastradas)
        Me.Grouppesquisa.Size = New System.Drawing.Size(326, 305)
        Me.Grouppesquisa.TabIndex = 1
        Me.Grouppesquisa.Values.Heading = ""
        '
        'dgvEmpresasVisitantesCadastradas
        '
        Me.dgvEmpresasVisitantesCadastradas.AllowUserToAddRows = False
        Me.dgvEmpresasVisitantesCadastradas.AllowUserToDeleteRows = False
        Me.dgvEmpresasVisitantesCadastradas.AllowUserToResizeColumns = False
        Me.dgvEmpresasVisitantesCadastradas.AllowUserToResizeRows = False
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvEmpresasVisitantesCadastradas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle33
        Me.dgvEmpresasVisitantesCadastradas.Location = New System.Drawing.Point(5, 5)
        Me.dgvEmpresasVisitantesCadastradas.Name = "dgvEmpresasVisitantesCadastradas"
        Me.dgvEmpresasVisitantesCadastradas.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalOffice2003
        Me.dgvEmpresasVisitantesCadastradas.ReadOnly = True
        Me.dgvEmpresasVisitantesCadastradas.RowHeadersVisible = False
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvEmpresasVisitantesCadastradas.RowsDefaultCellStyle = DataGridViewCellStyle34
        Me.dgvEmpresasVisitantesCadastradas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvEmpresasVisitantesCadastradas.Size = New System.Drawing.Size(313, 290)
        Me.dgvEmpresasVisitantesCadastradas.StateCommon.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
        Me.dgvEmpresasVisitantesCadastradas.StateCommon.DataCell.Content.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvEmpresasVisitantesCadastradas.TabIndex = 0
        '
        'txtPesquisa
        '
        Me.txtPesquisa.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.btn_pesquisa})
        Me.txtPesquisa.Location = New System.Drawing.Point(562, 12)
        Me.txtPesquisa.Name = "txtPesquisa"
        Me.txtPesquisa.Size = New System.Drawing.Size(227, 21)
        Me.txtPesquisa.StateActive.Content.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPesquisa.TabIndex = 3
        Me.txtPesquisa.Text = " Busca Avançada"
        '
        'btn_pesquisa
        '
        Me.btn_pesquisa.UniqueName = "42C87DB9C8214E94E68E1590F98C3E9C"
        '
        'btnBarra
        '
        Me.btnBarra.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorOverflow
        Me.btnBarra.Location = New System.Drawing.Point(795, 11)
        Me.btnBarra.Name = "btnBarra"
        Me.btnBarra.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.btnBarra.Size = New System.Drawing.Size(29, 23)
        Me.btnBarra.TabIndex = 4
        Me.btnBarra.Values.Image = My.Resources.Resources.navigate_down_icon
        Me.btnBarra.Values.Text = ""
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorOverflow
        Me.btnFechar.Location = New System.Drawing.Point(823, 11)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 5
        Me.btnFechar.Values.Image = My.Resources.Resources.Close
        Me.btnFechar.Values.Text = ""
        '
        'Cad_Empresasvisitantes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(857, 392)
        Me.Controls.Add(Me.btnBarra)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.txtPesquisa)
        Me.Controls.Add(Me.KryptonGroupBox1)
        Me.Controls.Add(Me.hdkEmpresasVisitantes)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Cad_Empresasvisitantes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Empresas"
        Me.GroupCadastro.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.Panel.ResumeLayout(False)
        Me.KryptonGroupBox2.Panel.PerformLayout()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.ResumeLayout(False)
        CType(Me.cmbUf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.KryptonGroupBox3.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox3.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        CType(Me.Grouppesquisa.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Grouppesquisa.Panel.ResumeLayout(False)
        CType(Me.Grouppesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Grouppesquisa.ResumeLayout(False)
        CType(Me.dgvEmpresasVisitantesCadastradas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupCadastro As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents txtFax As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtTelefone2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtTelefone1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtCep As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtCnpj As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtContato As System.Windows.Forms.TextBox
    Friend WithEvents txtCidade As System.Windows.Forms.TextBox
    Friend WithEvents txtComplemento As System.Windows.Forms.TextBox
    Friend WithEvents txtEndereco As System.Windows.Forms.TextBox
    Friend WithEvents txtRazaoSocial As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnAlterar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSalvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnNovo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnExcluir As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtObservacao As System.Windows.Forms.TextBox
    Friend WithEvents hdkEmpresasVisitantes As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents lblCnpj As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblRazaoSocial As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblTelefone2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblUf As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblComplemento As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblEmail As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblContato As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblFax As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblTelefone1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblCidade As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblCep As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblEndereco As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblCodigo As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtSetor As System.Windows.Forms.TextBox
    Friend WithEvents lblSetor As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cmbUf As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents Grouppesquisa As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents dgvEmpresasVisitantesCadastradas As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents KryptonGroupBox2 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonGroupBox3 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents txtPesquisa As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents btn_pesquisa As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents btnBarra As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
