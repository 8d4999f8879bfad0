<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cad_Empresasvisitantes
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Cad_Empresasvisitantes))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupCadastro = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.KryptonGroupBox2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonLabel14 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtuf = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtfax = New System.Windows.Forms.MaskedTextBox()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtsetor = New System.Windows.Forms.TextBox()
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txttelefone2 = New System.Windows.Forms.MaskedTextBox()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel11 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txttelefone = New System.Windows.Forms.MaskedTextBox()
        Me.txtrazaosocial = New System.Windows.Forms.TextBox()
        Me.txtcodigo = New System.Windows.Forms.TextBox()
        Me.KryptonLabel10 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtendereco = New System.Windows.Forms.TextBox()
        Me.txtcep = New System.Windows.Forms.MaskedTextBox()
        Me.KryptonLabel9 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel12 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtcomplemento = New System.Windows.Forms.TextBox()
        Me.txtcnpj = New System.Windows.Forms.MaskedTextBox()
        Me.KryptonLabel8 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel13 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtcidade = New System.Windows.Forms.TextBox()
        Me.txtemail = New System.Windows.Forms.TextBox()
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtcontato = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.KryptonGroupBox3 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtobservacao = New System.Windows.Forms.TextBox()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnnovo = New System.Windows.Forms.ToolStripButton()
        Me.btn_alterar = New System.Windows.Forms.ToolStripButton()
        Me.btn_salvar = New System.Windows.Forms.ToolStripButton()
        Me.btn_cancelar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btn_excluir = New System.Windows.Forms.ToolStripButton()
        Me.lbl_Funcionarios = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.Grouppesquisa = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.DataGridView1 = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.txtpesquisa = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.btn_pesquisa = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.KryptonButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btn_close = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.GroupCadastro.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox2.Panel.SuspendLayout()
        Me.KryptonGroupBox2.SuspendLayout()
        CType(Me.txtuf, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel14)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtuf)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel4)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtfax)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel3)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtsetor)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel5)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txttelefone2)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel1)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel2)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel11)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txttelefone)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtrazaosocial)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtcodigo)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel10)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtendereco)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtcep)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel9)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel12)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtcomplemento)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtcnpj)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel8)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel13)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtcidade)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtemail)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel7)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonLabel6)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtcontato)
        Me.KryptonGroupBox2.Size = New System.Drawing.Size(453, 278)
        Me.KryptonGroupBox2.TabIndex = 0
        Me.KryptonGroupBox2.Values.Heading = ""
        '
        'KryptonLabel14
        '
        Me.KryptonLabel14.Location = New System.Drawing.Point(39, 11)
        Me.KryptonLabel14.Name = "KryptonLabel14"
        Me.KryptonLabel14.Size = New System.Drawing.Size(50, 20)
        Me.KryptonLabel14.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel14.TabIndex = 0
        Me.KryptonLabel14.Values.Text = "Código"
        '
        'txtuf
        '
        Me.txtuf.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtuf.DropDownWidth = 57
        Me.txtuf.Items.AddRange(New Object() {"AC", "AL", "AP", "AM", "BA", "CE", "DF", "ES", "GO", "MA", "MT", "MS", "MG", "PA", "PB", "PR", "PE", "PI", "RJ", "RN", "RS", "RO", "RR", "SC", "SP", "SE", "TO"})
        Me.txtuf.Location = New System.Drawing.Point(378, 138)
        Me.txtuf.Name = "txtuf"
        Me.txtuf.Size = New System.Drawing.Size(57, 21)
        Me.txtuf.TabIndex = 7
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.Location = New System.Drawing.Point(29, 89)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(61, 20)
        Me.KryptonLabel4.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel4.TabIndex = 87
        Me.KryptonLabel4.Values.Text = "Endereço"
        '
        'txtfax
        '
        Me.txtfax.Location = New System.Drawing.Point(90, 191)
        Me.txtfax.Mask = "(00)0000-0000"
        Me.txtfax.Name = "txtfax"
        Me.txtfax.Size = New System.Drawing.Size(145, 21)
        Me.txtfax.TabIndex = 10
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Location = New System.Drawing.Point(50, 63)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(39, 20)
        Me.KryptonLabel3.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel3.TabIndex = 2
        Me.KryptonLabel3.Values.Text = "CNPJ"
        '
        'txtsetor
        '
        Me.txtsetor.Location = New System.Drawing.Point(315, 214)
        Me.txtsetor.MaxLength = 30
        Me.txtsetor.Name = "txtsetor"
        Me.txtsetor.Size = New System.Drawing.Size(120, 21)
        Me.txtsetor.TabIndex = 12
        '
        'KryptonLabel5
        '
        Me.KryptonLabel5.Location = New System.Drawing.Point(57, 116)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Size = New System.Drawing.Size(31, 20)
        Me.KryptonLabel5.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel5.TabIndex = 87
        Me.KryptonLabel5.Values.Text = "CEP"
        '
        'txttelefone2
        '
        Me.txttelefone2.Location = New System.Drawing.Point(308, 164)
        Me.txttelefone2.Mask = "(00)0000-0000"
        Me.txttelefone2.Name = "txttelefone2"
        Me.txttelefone2.Size = New System.Drawing.Size(127, 21)
        Me.txttelefone2.TabIndex = 9
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(14, 37)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(78, 20)
        Me.KryptonLabel1.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel1.TabIndex = 0
        Me.KryptonLabel1.Values.Text = "Razão Social"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Location = New System.Drawing.Point(278, 217)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(39, 20)
        Me.KryptonLabel2.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel2.TabIndex = 95
        Me.KryptonLabel2.Values.Text = "Setor"
        '
        'KryptonLabel11
        '
        Me.KryptonLabel11.Location = New System.Drawing.Point(41, 141)
        Me.KryptonLabel11.Name = "KryptonLabel11"
        Me.KryptonLabel11.Size = New System.Drawing.Size(48, 20)
        Me.KryptonLabel11.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel11.TabIndex = 93
        Me.KryptonLabel11.Values.Text = "Cidade"
        '
        'txttelefone
        '
        Me.txttelefone.Location = New System.Drawing.Point(90, 164)
        Me.txttelefone.Mask = "(00)0000-0000"
        Me.txttelefone.Name = "txttelefone"
        Me.txttelefone.Size = New System.Drawing.Size(145, 21)
        Me.txttelefone.TabIndex = 8
        '
        'txtrazaosocial
        '
        Me.txtrazaosocial.Location = New System.Drawing.Point(90, 34)
        Me.txtrazaosocial.MaxLength = 100
        Me.txtrazaosocial.Name = "txtrazaosocial"
        Me.txtrazaosocial.Size = New System.Drawing.Size(345, 21)
        Me.txtrazaosocial.TabIndex = 1
        '
        'txtcodigo
        '
        Me.txtcodigo.Enabled = False
        Me.txtcodigo.Location = New System.Drawing.Point(90, 8)
        Me.txtcodigo.Name = "txtcodigo"
        Me.txtcodigo.Size = New System.Drawing.Size(66, 21)
        Me.txtcodigo.TabIndex = 0
        '
        'KryptonLabel10
        '
        Me.KryptonLabel10.Location = New System.Drawing.Point(33, 167)
        Me.KryptonLabel10.Name = "KryptonLabel10"
        Me.KryptonLabel10.Size = New System.Drawing.Size(57, 20)
        Me.KryptonLabel10.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel10.TabIndex = 92
        Me.KryptonLabel10.Values.Text = "Telefone"
        '
        'txtendereco
        '
        Me.txtendereco.Location = New System.Drawing.Point(90, 86)
        Me.txtendereco.MaxLength = 100
        Me.txtendereco.Name = "txtendereco"
        Me.txtendereco.Size = New System.Drawing.Size(345, 21)
        Me.txtendereco.TabIndex = 3
        '
        'txtcep
        '
        Me.txtcep.Location = New System.Drawing.Point(90, 112)
        Me.txtcep.Mask = "00000-000"
        Me.txtcep.Name = "txtcep"
        Me.txtcep.Size = New System.Drawing.Size(145, 21)
        Me.txtcep.TabIndex = 4
        '
        'KryptonLabel9
        '
        Me.KryptonLabel9.Location = New System.Drawing.Point(59, 194)
        Me.KryptonLabel9.Name = "KryptonLabel9"
        Me.KryptonLabel9.Size = New System.Drawing.Size(28, 20)
        Me.KryptonLabel9.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel9.TabIndex = 91
        Me.KryptonLabel9.Values.Text = "Fax"
        '
        'KryptonLabel12
        '
        Me.KryptonLabel12.Location = New System.Drawing.Point(250, 167)
        Me.KryptonLabel12.Name = "KryptonLabel12"
        Me.KryptonLabel12.Size = New System.Drawing.Size(64, 20)
        Me.KryptonLabel12.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel12.TabIndex = 89
        Me.KryptonLabel12.Values.Text = "Telefone2"
        '
        'txtcomplemento
        '
        Me.txtcomplemento.Location = New System.Drawing.Point(297, 112)
        Me.txtcomplemento.MaxLength = 40
        Me.txtcomplemento.Name = "txtcomplemento"
        Me.txtcomplemento.Size = New System.Drawing.Size(138, 21)
        Me.txtcomplemento.TabIndex = 5
        '
        'txtcnpj
        '
        Me.txtcnpj.Location = New System.Drawing.Point(90, 60)
        Me.txtcnpj.Mask = "99,999,999/9999-99"
        Me.txtcnpj.Name = "txtcnpj"
        Me.txtcnpj.Size = New System.Drawing.Size(129, 21)
        Me.txtcnpj.TabIndex = 2
        '
        'KryptonLabel8
        '
        Me.KryptonLabel8.Location = New System.Drawing.Point(36, 219)
        Me.KryptonLabel8.Name = "KryptonLabel8"
        Me.KryptonLabel8.Size = New System.Drawing.Size(54, 20)
        Me.KryptonLabel8.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel8.TabIndex = 90
        Me.KryptonLabel8.Values.Text = "Contato"
        '
        'KryptonLabel13
        '
        Me.KryptonLabel13.Location = New System.Drawing.Point(349, 141)
        Me.KryptonLabel13.Name = "KryptonLabel13"
        Me.KryptonLabel13.Size = New System.Drawing.Size(25, 20)
        Me.KryptonLabel13.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel13.TabIndex = 90
        Me.KryptonLabel13.Values.Text = "UF"
        '
        'txtcidade
        '
        Me.txtcidade.Location = New System.Drawing.Point(90, 138)
        Me.txtcidade.MaxLength = 30
        Me.txtcidade.Name = "txtcidade"
        Me.txtcidade.Size = New System.Drawing.Size(223, 21)
        Me.txtcidade.TabIndex = 6
        '
        'txtemail
        '
        Me.txtemail.Location = New System.Drawing.Point(90, 242)
        Me.txtemail.MaxLength = 100
        Me.txtemail.Name = "txtemail"
        Me.txtemail.Size = New System.Drawing.Size(345, 21)
        Me.txtemail.TabIndex = 13
        '
        'KryptonLabel7
        '
        Me.KryptonLabel7.Location = New System.Drawing.Point(49, 245)
        Me.KryptonLabel7.Name = "KryptonLabel7"
        Me.KryptonLabel7.Size = New System.Drawing.Size(40, 20)
        Me.KryptonLabel7.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel7.TabIndex = 89
        Me.KryptonLabel7.Values.Text = "Email"
        '
        'KryptonLabel6
        '
        Me.KryptonLabel6.Location = New System.Drawing.Point(248, 114)
        Me.KryptonLabel6.Name = "KryptonLabel6"
        Me.KryptonLabel6.Size = New System.Drawing.Size(46, 20)
        Me.KryptonLabel6.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel6.TabIndex = 88
        Me.KryptonLabel6.Values.Text = "Compl"
        '
        'txtcontato
        '
        Me.txtcontato.Location = New System.Drawing.Point(90, 216)
        Me.txtcontato.MaxLength = 30
        Me.txtcontato.Name = "txtcontato"
        Me.txtcontato.Size = New System.Drawing.Size(182, 21)
        Me.txtcontato.TabIndex = 11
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
        Me.GroupBox1.Controls.Add(Me.txtobservacao)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(428, 268)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'txtobservacao
        '
        Me.txtobservacao.Location = New System.Drawing.Point(12, 18)
        Me.txtobservacao.MaxLength = 200
        Me.txtobservacao.Multiline = True
        Me.txtobservacao.Name = "txtobservacao"
        Me.txtobservacao.Size = New System.Drawing.Size(404, 244)
        Me.txtobservacao.TabIndex = 0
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
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.ToolStripSeparator2, Me.btnnovo, Me.btn_alterar, Me.btn_salvar, Me.btn_cancelar, Me.ToolStripDropDownButton1, Me.btn_excluir})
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
        'btnnovo
        '
        Me.btnnovo.BackgroundImage = CType(resources.GetObject("btnnovo.BackgroundImage"), System.Drawing.Image)
        Me.btnnovo.Image = CType(resources.GetObject("btnnovo.Image"), System.Drawing.Image)
        Me.btnnovo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnnovo.Name = "btnnovo"
        Me.btnnovo.Size = New System.Drawing.Size(49, 35)
        Me.btnnovo.Text = "Novo"
        Me.btnnovo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btn_alterar
        '
        Me.btn_alterar.Image = CType(resources.GetObject("btn_alterar.Image"), System.Drawing.Image)
        Me.btn_alterar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_alterar.Name = "btn_alterar"
        Me.btn_alterar.Size = New System.Drawing.Size(49, 35)
        Me.btn_alterar.Text = "Alterar"
        Me.btn_alterar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btn_salvar
        '
        Me.btn_salvar.Image = CType(resources.GetObject("btn_salvar.Image"), System.Drawing.Image)
        Me.btn_salvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_salvar.Name = "btn_salvar"
        Me.btn_salvar.Size = New System.Drawing.Size(49, 35)
        Me.btn_salvar.Text = "Salvar"
        Me.btn_salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btn_cancelar
        '
        Me.btn_cancelar.Image = CType(resources.GetObject("btn_cancelar.Image"), System.Drawing.Image)
        Me.btn_cancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_cancelar.Name = "btn_cancelar"
        Me.btn_cancelar.Size = New System.Drawing.Size(49, 35)
        Me.btn_cancelar.Text = "Cancelar"
        Me.btn_cancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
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
        'btn_excluir
        '
        Me.btn_excluir.Image = CType(resources.GetObject("btn_excluir.Image"), System.Drawing.Image)
        Me.btn_excluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btn_excluir.Name = "btn_excluir"
        Me.btn_excluir.Size = New System.Drawing.Size(49, 35)
        Me.btn_excluir.Text = "Excluir"
        Me.btn_excluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'lbl_Funcionarios
        '
        Me.lbl_Funcionarios.AutoSize = False
        Me.lbl_Funcionarios.Location = New System.Drawing.Point(0, 0)
        Me.lbl_Funcionarios.Name = "lbl_Funcionarios"
        Me.lbl_Funcionarios.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.lbl_Funcionarios.Size = New System.Drawing.Size(857, 52)
        Me.lbl_Funcionarios.TabIndex = 86
        Me.lbl_Funcionarios.Values.Description = ""
        Me.lbl_Funcionarios.Values.Heading = "Empresa Visitantes"
        Me.lbl_Funcionarios.Values.Image = Global.My.Resources.Resources.EmpresasVisitantes_48x48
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
        Me.KryptonGroupBox1.TabIndex = 87
        Me.KryptonGroupBox1.Values.Heading = ""
        '
        'Grouppesquisa
        '
        Me.Grouppesquisa.Location = New System.Drawing.Point(5, 18)
        Me.Grouppesquisa.Name = "Grouppesquisa"
        Me.Grouppesquisa.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        '
        'Grouppesquisa.Panel
        '
        Me.Grouppesquisa.Panel.Controls.Add(Me.DataGridView1)
        Me.Grouppesquisa.Size = New System.Drawing.Size(326, 305)
        Me.Grouppesquisa.TabIndex = 1
        Me.Grouppesquisa.Values.Heading = ""
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.Location = New System.Drawing.Point(5, 5)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(313, 290)
        Me.DataGridView1.StateCommon.BackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridBackgroundSheet
        Me.DataGridView1.StateCommon.DataCell.Content.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.TabIndex = 107
        '
        'txtpesquisa
        '
        Me.txtpesquisa.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.btn_pesquisa})
        Me.txtpesquisa.Location = New System.Drawing.Point(562, 12)
        Me.txtpesquisa.Name = "txtpesquisa"
        Me.txtpesquisa.Size = New System.Drawing.Size(227, 22)
        Me.txtpesquisa.StateActive.Content.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpesquisa.TabIndex = 1
        Me.txtpesquisa.Text = " Busca Avançada"
        '
        'btn_pesquisa
        '
        Me.btn_pesquisa.Image = Global.My.Resources.Resources.Procurar_14x14
        Me.btn_pesquisa.UniqueName = "42C87DB9C8214E94E68E1590F98C3E9C"
        '
        'KryptonButton4
        '
        Me.KryptonButton4.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorOverflow
        Me.KryptonButton4.Location = New System.Drawing.Point(795, 11)
        Me.KryptonButton4.Name = "KryptonButton4"
        Me.KryptonButton4.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.KryptonButton4.Size = New System.Drawing.Size(29, 23)
        Me.KryptonButton4.TabIndex = 125
        Me.KryptonButton4.Values.Image = Global.My.Resources.Resources.navigate_down_icon
        Me.KryptonButton4.Values.Text = ""
        '
        'btn_close
        '
        Me.btn_close.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorOverflow
        Me.btn_close.Location = New System.Drawing.Point(823, 11)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btn_close.Size = New System.Drawing.Size(29, 23)
        Me.btn_close.TabIndex = 126
        Me.btn_close.Values.Image = Global.My.Resources.Resources.Close
        Me.btn_close.Values.Text = ""
        '
        'Cad_Empresasvisitantes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(857, 392)
        Me.Controls.Add(Me.KryptonButton4)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.txtpesquisa)
        Me.Controls.Add(Me.KryptonGroupBox1)
        Me.Controls.Add(Me.lbl_Funcionarios)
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
        CType(Me.txtuf, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupCadastro As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents txtfax As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txttelefone2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txttelefone As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtcep As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtcnpj As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtemail As System.Windows.Forms.TextBox
    Friend WithEvents txtcontato As System.Windows.Forms.TextBox
    Friend WithEvents txtcidade As System.Windows.Forms.TextBox
    Friend WithEvents txtcomplemento As System.Windows.Forms.TextBox
    Friend WithEvents txtendereco As System.Windows.Forms.TextBox
    Friend WithEvents txtrazaosocial As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtcodigo As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btn_alterar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn_salvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn_cancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnnovo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn_excluir As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtobservacao As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Funcionarios As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel12 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel13 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel6 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel7 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel8 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel9 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel10 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel11 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel14 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtsetor As System.Windows.Forms.TextBox
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtuf As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents Grouppesquisa As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents DataGridView1 As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents KryptonGroupBox2 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonGroupBox3 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents txtpesquisa As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents btn_pesquisa As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents KryptonButton4 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btn_close As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
