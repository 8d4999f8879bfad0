Partial Class cad_visitas
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(cad_visitas))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.HeaderCadastro = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.GroupBusca = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonButton9 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.DataGridVisitante = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.KryptonButton6 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonHeader2 = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.FotoFuncionario = New System.Windows.Forms.PictureBox()
        Me.GroupboxCadastro = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonGroupBox6 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.lblA = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtdataini = New ComponentFactory.Krypton.Toolkit.KryptonDateTimePicker()
        Me.lblPeriodo = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtpesquisa = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.btn_pesquisa = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.KryptonButton10 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.txtdatafim = New ComponentFactory.Krypton.Toolkit.KryptonDateTimePicker()
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.txtModelo = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtMarca = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.btnPesquisaModelo = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnPesquisaMarca = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.cmbModelo = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.cmbMarca = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.KryptonLabel17 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel15 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtAssunto = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txthora = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtTelefone2 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.btn_gravar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btn_cancelar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btn_novo = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.txtbusca = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.ButtonSpecAny1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.KryptonHeader3 = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.txtTelefone = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.txtdocumento = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtplaca = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox()
        Me.txtramal = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtsala = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txttipoveiculo = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.txtnome = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtandar = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel9 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroupBox4 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.txtcracha = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonGroupBox5 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.txtempresa = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonButton7 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel16 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel14 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel13 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel11 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtobservacao = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtvisitado = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtempresaservico = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonButton5 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel12 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel8 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel10 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonButton8 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonHeaderGroup2 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.PictureVisita = New System.Windows.Forms.PictureBox()
        Me.KryptonHeaderGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.btn_AtulizarFoto = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.txtdata = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtcodigo = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonHeader1 = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.KryptonGroupBox2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.DataGridView1 = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.btn_excluir = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.KryptonButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btn_close = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.GroupBusca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBusca.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBusca.Panel.SuspendLayout()
        Me.GroupBusca.SuspendLayout()
        CType(Me.DataGridVisitante, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FotoFuncionario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupboxCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupboxCadastro.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupboxCadastro.Panel.SuspendLayout()
        Me.GroupboxCadastro.SuspendLayout()
        CType(Me.KryptonGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox6.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox6.Panel.SuspendLayout()
        Me.KryptonGroupBox6.SuspendLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        CType(Me.cmbModelo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbMarca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttipoveiculo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox4.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox4.Panel.SuspendLayout()
        Me.KryptonGroupBox4.SuspendLayout()
        CType(Me.KryptonGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox5.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox5.Panel.SuspendLayout()
        Me.KryptonGroupBox5.SuspendLayout()
        CType(Me.KryptonHeaderGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup2.Panel.SuspendLayout()
        Me.KryptonHeaderGroup2.SuspendLayout()
        CType(Me.PictureVisita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup1.Panel.SuspendLayout()
        Me.KryptonHeaderGroup1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox2.Panel.SuspendLayout()
        Me.KryptonGroupBox2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HeaderCadastro
        '
        Me.HeaderCadastro.AutoSize = False
        Me.HeaderCadastro.Location = New System.Drawing.Point(-1, -1)
        Me.HeaderCadastro.Name = "HeaderCadastro"
        Me.HeaderCadastro.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        Me.HeaderCadastro.Size = New System.Drawing.Size(1024, 54)
        Me.HeaderCadastro.TabIndex = 0
        Me.HeaderCadastro.Values.Description = ""
        Me.HeaderCadastro.Values.Heading = "Cadastro de Visitas"
        Me.HeaderCadastro.Values.Image = CType(resources.GetObject("HeaderCadastro.Values.Image"), System.Drawing.Image)
        '
        'GroupBusca
        '
        Me.GroupBusca.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBusca.Location = New System.Drawing.Point(255, 510)
        Me.GroupBusca.Name = "GroupBusca"
        '
        'GroupBusca.Panel
        '
        Me.GroupBusca.Panel.Controls.Add(Me.KryptonButton9)
        Me.GroupBusca.Panel.Controls.Add(Me.KryptonButton1)
        Me.GroupBusca.Panel.Controls.Add(Me.DataGridVisitante)
        Me.GroupBusca.Panel.Controls.Add(Me.KryptonButton6)
        Me.GroupBusca.Panel.Controls.Add(Me.KryptonHeader2)
        Me.GroupBusca.Panel.Controls.Add(Me.GroupBox1)
        Me.GroupBusca.Size = New System.Drawing.Size(682, 413)
        Me.GroupBusca.TabIndex = 118
        Me.GroupBusca.Values.Heading = ""
        Me.GroupBusca.Visible = False
        '
        'KryptonButton9
        '
        Me.KryptonButton9.Location = New System.Drawing.Point(528, 370)
        Me.KryptonButton9.Name = "KryptonButton9"
        Me.KryptonButton9.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.KryptonButton9.Size = New System.Drawing.Size(140, 31)
        Me.KryptonButton9.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonButton9.TabIndex = 126
        Me.KryptonButton9.Values.Image = Global.My.Resources.Resources.Novo_24_x_24
        Me.KryptonButton9.Values.Text = "Novo Cadastro"
        '
        'KryptonButton1
        '
        Me.KryptonButton1.Location = New System.Drawing.Point(365, 178)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.KryptonButton1.Size = New System.Drawing.Size(279, 54)
        Me.KryptonButton1.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonButton1.TabIndex = 118
        Me.KryptonButton1.Values.Image = Global.My.Resources.Resources.Salvar_24_x_24
        Me.KryptonButton1.Values.Text = "Incluir novo Visitante"
        '
        'DataGridVisitante
        '
        Me.DataGridVisitante.AllowUserToAddRows = False
        Me.DataGridVisitante.AllowUserToDeleteRows = False
        Me.DataGridVisitante.Location = New System.Drawing.Point(331, 59)
        Me.DataGridVisitante.Name = "DataGridVisitante"
        Me.DataGridVisitante.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalOffice2003
        Me.DataGridVisitante.ReadOnly = True
        Me.DataGridVisitante.RowHeadersVisible = False
        Me.DataGridVisitante.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridVisitante.Size = New System.Drawing.Size(337, 306)
        Me.DataGridVisitante.TabIndex = 107
        '
        'KryptonButton6
        '
        Me.KryptonButton6.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.InputControl
        Me.KryptonButton6.Location = New System.Drawing.Point(639, 15)
        Me.KryptonButton6.Name = "KryptonButton6"
        Me.KryptonButton6.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.KryptonButton6.Size = New System.Drawing.Size(29, 23)
        Me.KryptonButton6.TabIndex = 125
        Me.KryptonButton6.Values.Image = Global.My.Resources.Resources.Close
        Me.KryptonButton6.Values.Text = ""
        '
        'KryptonHeader2
        '
        Me.KryptonHeader2.AutoSize = False
        Me.KryptonHeader2.Location = New System.Drawing.Point(3, 2)
        Me.KryptonHeader2.Name = "KryptonHeader2"
        Me.KryptonHeader2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.KryptonHeader2.Size = New System.Drawing.Size(674, 51)
        Me.KryptonHeader2.TabIndex = 119
        Me.KryptonHeader2.Values.Description = " "
        Me.KryptonHeader2.Values.Heading = "  Pesquisa."
        Me.KryptonHeader2.Values.Image = Global.My.Resources.Resources.people_icon1_32
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(51, 110)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(227, 206)
        Me.GroupBox1.TabIndex = 31
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PictureBox3)
        Me.GroupBox2.Controls.Add(Me.FotoFuncionario)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 9)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(213, 190)
        Me.GroupBox2.TabIndex = 31
        Me.GroupBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(8, 9)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(202, 175)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 1
        Me.PictureBox3.TabStop = False
        '
        'FotoFuncionario
        '
        Me.FotoFuncionario.Location = New System.Drawing.Point(9, 14)
        Me.FotoFuncionario.Name = "FotoFuncionario"
        Me.FotoFuncionario.Size = New System.Drawing.Size(201, 170)
        Me.FotoFuncionario.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FotoFuncionario.TabIndex = 0
        Me.FotoFuncionario.TabStop = False
        Me.FotoFuncionario.Visible = False
        '
        'GroupboxCadastro
        '
        Me.GroupboxCadastro.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.TabDock
        Me.GroupboxCadastro.Location = New System.Drawing.Point(-2, 50)
        Me.GroupboxCadastro.Name = "GroupboxCadastro"
        Me.GroupboxCadastro.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        '
        'GroupboxCadastro.Panel
        '
        Me.GroupboxCadastro.Panel.Controls.Add(Me.KryptonGroupBox6)
        Me.GroupboxCadastro.Panel.Controls.Add(Me.GroupBusca)
        Me.GroupboxCadastro.Panel.Controls.Add(Me.KryptonGroupBox1)
        Me.GroupboxCadastro.Panel.Controls.Add(Me.KryptonHeader1)
        Me.GroupboxCadastro.Panel.Controls.Add(Me.KryptonGroupBox2)
        Me.GroupboxCadastro.Size = New System.Drawing.Size(1025, 956)
        Me.GroupboxCadastro.TabIndex = 120
        Me.GroupboxCadastro.Values.Heading = ""
        '
        'KryptonGroupBox6
        '
        Me.KryptonGroupBox6.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelClient
        Me.KryptonGroupBox6.Location = New System.Drawing.Point(5, -3)
        Me.KryptonGroupBox6.Name = "KryptonGroupBox6"
        '
        'KryptonGroupBox6.Panel
        '
        Me.KryptonGroupBox6.Panel.Controls.Add(Me.lblA)
        Me.KryptonGroupBox6.Panel.Controls.Add(Me.txtdataini)
        Me.KryptonGroupBox6.Panel.Controls.Add(Me.lblPeriodo)
        Me.KryptonGroupBox6.Panel.Controls.Add(Me.txtpesquisa)
        Me.KryptonGroupBox6.Panel.Controls.Add(Me.KryptonButton10)
        Me.KryptonGroupBox6.Panel.Controls.Add(Me.txtdatafim)
        Me.KryptonGroupBox6.Size = New System.Drawing.Size(317, 85)
        Me.KryptonGroupBox6.TabIndex = 1
        Me.KryptonGroupBox6.Text = "Pesquisa Visitas"
        Me.KryptonGroupBox6.Values.Heading = "Pesquisa Visitas"
        '
        'lblA
        '
        Me.lblA.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblA.Location = New System.Drawing.Point(165, 6)
        Me.lblA.Name = "lblA"
        Me.lblA.Size = New System.Drawing.Size(20, 20)
        Me.lblA.TabIndex = 198
        Me.lblA.Values.Text = " à "
        '
        'txtdataini
        '
        Me.txtdataini.CalendarTodayDate = New Date(2012, 1, 10, 0, 0, 0, 0)
        Me.txtdataini.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtdataini.Location = New System.Drawing.Point(77, 5)
        Me.txtdataini.Name = "txtdataini"
        Me.txtdataini.Size = New System.Drawing.Size(82, 21)
        Me.txtdataini.TabIndex = 0
        '
        'lblPeriodo
        '
        Me.lblPeriodo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblPeriodo.Location = New System.Drawing.Point(5, 6)
        Me.lblPeriodo.Name = "lblPeriodo"
        Me.lblPeriodo.Size = New System.Drawing.Size(79, 20)
        Me.lblPeriodo.TabIndex = 197
        Me.lblPeriodo.Values.Text = "Pesquisar de "
        '
        'txtpesquisa
        '
        Me.txtpesquisa.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.btn_pesquisa})
        Me.txtpesquisa.Location = New System.Drawing.Point(5, 32)
        Me.txtpesquisa.Name = "txtpesquisa"
        Me.txtpesquisa.Size = New System.Drawing.Size(305, 22)
        Me.txtpesquisa.StateActive.Content.Color1 = System.Drawing.Color.Black
        Me.txtpesquisa.StateActive.Content.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpesquisa.TabIndex = 3
        Me.txtpesquisa.Text = " Busca de Visitas"
        '
        'btn_pesquisa
        '
        Me.btn_pesquisa.Image = CType(resources.GetObject("btn_pesquisa.Image"), System.Drawing.Image)
        Me.btn_pesquisa.UniqueName = "42C87DB9C8214E94E68E1590F98C3E9C"
        '
        'KryptonButton10
        '
        Me.KryptonButton10.Location = New System.Drawing.Point(286, 3)
        Me.KryptonButton10.Name = "KryptonButton10"
        Me.KryptonButton10.Size = New System.Drawing.Size(24, 23)
        Me.KryptonButton10.TabIndex = 2
        Me.KryptonButton10.Values.Image = Global.My.Resources.Resources.Atualizar_16x16
        Me.KryptonButton10.Values.Text = ""
        '
        'txtdatafim
        '
        Me.txtdatafim.CalendarTodayDate = New Date(2012, 1, 10, 0, 0, 0, 0)
        Me.txtdatafim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtdatafim.Location = New System.Drawing.Point(191, 5)
        Me.txtdatafim.Name = "txtdatafim"
        Me.txtdatafim.Size = New System.Drawing.Size(82, 21)
        Me.txtdatafim.TabIndex = 1
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(328, 0)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtModelo)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtMarca)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnPesquisaModelo)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnPesquisaMarca)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.cmbModelo)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.cmbMarca)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonLabel17)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonLabel15)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtAssunto)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txthora)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtTelefone2)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btn_gravar)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btn_cancelar)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btn_novo)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtbusca)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonHeader3)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtTelefone)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtdocumento)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonLabel6)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtplaca)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtramal)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtsala)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txttipoveiculo)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtnome)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtandar)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonLabel9)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonLabel5)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonGroupBox4)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonGroupBox5)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonLabel16)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonLabel14)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonLabel13)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonLabel11)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonLabel4)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonLabel3)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtobservacao)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtvisitado)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtempresaservico)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonButton5)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonButton3)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonLabel2)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonLabel12)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonLabel8)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonLabel10)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonButton8)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonHeaderGroup2)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonHeaderGroup1)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btn_AtulizarFoto)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtdata)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtcodigo)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(686, 483)
        Me.KryptonGroupBox1.TabIndex = 0
        Me.KryptonGroupBox1.Values.Heading = ""
        '
        'txtModelo
        '
        Me.txtModelo.Enabled = False
        Me.txtModelo.Location = New System.Drawing.Point(274, 260)
        Me.txtModelo.Multiline = True
        Me.txtModelo.Name = "txtModelo"
        Me.txtModelo.Size = New System.Drawing.Size(96, 21)
        Me.txtModelo.TabIndex = 11
        Me.txtModelo.Visible = False
        '
        'txtMarca
        '
        Me.txtMarca.Enabled = False
        Me.txtMarca.Location = New System.Drawing.Point(75, 260)
        Me.txtMarca.Multiline = True
        Me.txtMarca.Name = "txtMarca"
        Me.txtMarca.Size = New System.Drawing.Size(107, 21)
        Me.txtMarca.TabIndex = 11
        Me.txtMarca.Visible = False
        '
        'btnPesquisaModelo
        '
        Me.btnPesquisaModelo.Enabled = False
        Me.btnPesquisaModelo.Location = New System.Drawing.Point(394, 259)
        Me.btnPesquisaModelo.Name = "btnPesquisaModelo"
        Me.btnPesquisaModelo.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.btnPesquisaModelo.Size = New System.Drawing.Size(30, 24)
        Me.btnPesquisaModelo.TabIndex = 15
        Me.btnPesquisaModelo.Values.Image = CType(resources.GetObject("btnPesquisaModelo.Values.Image"), System.Drawing.Image)
        Me.btnPesquisaModelo.Values.Text = ""
        '
        'btnPesquisaMarca
        '
        Me.btnPesquisaMarca.Enabled = False
        Me.btnPesquisaMarca.Location = New System.Drawing.Point(204, 259)
        Me.btnPesquisaMarca.Name = "btnPesquisaMarca"
        Me.btnPesquisaMarca.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.btnPesquisaMarca.Size = New System.Drawing.Size(30, 24)
        Me.btnPesquisaMarca.TabIndex = 13
        Me.btnPesquisaMarca.Values.Image = CType(resources.GetObject("btnPesquisaMarca.Values.Image"), System.Drawing.Image)
        Me.btnPesquisaMarca.Values.Text = ""
        '
        'cmbModelo
        '
        Me.cmbModelo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbModelo.DropDownWidth = 121
        Me.cmbModelo.Enabled = False
        Me.cmbModelo.Location = New System.Drawing.Point(274, 260)
        Me.cmbModelo.Name = "cmbModelo"
        Me.cmbModelo.Size = New System.Drawing.Size(114, 21)
        Me.cmbModelo.TabIndex = 14
        '
        'cmbMarca
        '
        Me.cmbMarca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMarca.DropDownWidth = 125
        Me.cmbMarca.Enabled = False
        Me.cmbMarca.Location = New System.Drawing.Point(75, 260)
        Me.cmbMarca.Name = "cmbMarca"
        Me.cmbMarca.Size = New System.Drawing.Size(125, 21)
        Me.cmbMarca.TabIndex = 12
        '
        'KryptonLabel17
        '
        Me.KryptonLabel17.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.KryptonLabel17.Location = New System.Drawing.Point(29, 261)
        Me.KryptonLabel17.Name = "KryptonLabel17"
        Me.KryptonLabel17.Size = New System.Drawing.Size(44, 20)
        Me.KryptonLabel17.TabIndex = 223
        Me.KryptonLabel17.TabStop = False
        Me.KryptonLabel17.Values.Text = "Marca"
        '
        'KryptonLabel15
        '
        Me.KryptonLabel15.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.KryptonLabel15.Location = New System.Drawing.Point(19, 344)
        Me.KryptonLabel15.Name = "KryptonLabel15"
        Me.KryptonLabel15.Size = New System.Drawing.Size(54, 20)
        Me.KryptonLabel15.TabIndex = 221
        Me.KryptonLabel15.TabStop = False
        Me.KryptonLabel15.Values.Text = "Assunto"
        '
        'txtAssunto
        '
        Me.txtAssunto.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtAssunto.Enabled = False
        Me.txtAssunto.Location = New System.Drawing.Point(75, 344)
        Me.txtAssunto.Name = "txtAssunto"
        Me.txtAssunto.Size = New System.Drawing.Size(363, 20)
        Me.txtAssunto.TabIndex = 20
        '
        'txthora
        '
        Me.txthora.Location = New System.Drawing.Point(543, 428)
        Me.txthora.Name = "txthora"
        Me.txthora.Size = New System.Drawing.Size(126, 38)
        Me.txthora.StateCommon.ShortText.Color1 = System.Drawing.Color.CornflowerBlue
        Me.txthora.StateCommon.ShortText.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txthora.TabIndex = 128
        Me.txthora.TabStop = False
        Me.txthora.Values.Text = "01:01:01"
        '
        'txtTelefone2
        '
        Me.txtTelefone2.Enabled = False
        Me.txtTelefone2.Location = New System.Drawing.Point(354, 92)
        Me.txtTelefone2.Mask = "(00) 00000-0000"
        Me.txtTelefone2.Name = "txtTelefone2"
        Me.txtTelefone2.Size = New System.Drawing.Size(83, 20)
        Me.txtTelefone2.TabIndex = 3
        Me.txtTelefone2.Text = "(  )      -"
        '
        'btn_gravar
        '
        Me.btn_gravar.Location = New System.Drawing.Point(179, 434)
        Me.btn_gravar.Name = "btn_gravar"
        Me.btn_gravar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.btn_gravar.Size = New System.Drawing.Size(98, 32)
        Me.btn_gravar.TabIndex = 24
        Me.btn_gravar.Values.Image = CType(resources.GetObject("btn_gravar.Values.Image"), System.Drawing.Image)
        Me.btn_gravar.Values.Text = "Salvar"
        '
        'btn_cancelar
        '
        Me.btn_cancelar.Location = New System.Drawing.Point(283, 434)
        Me.btn_cancelar.Name = "btn_cancelar"
        Me.btn_cancelar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.btn_cancelar.Size = New System.Drawing.Size(98, 32)
        Me.btn_cancelar.TabIndex = 25
        Me.btn_cancelar.Values.Image = CType(resources.GetObject("btn_cancelar.Values.Image"), System.Drawing.Image)
        Me.btn_cancelar.Values.Text = "Cancelar"
        '
        'btn_novo
        '
        Me.btn_novo.Location = New System.Drawing.Point(75, 434)
        Me.btn_novo.Name = "btn_novo"
        Me.btn_novo.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.btn_novo.Size = New System.Drawing.Size(98, 32)
        Me.btn_novo.TabIndex = 23
        Me.btn_novo.Values.Image = CType(resources.GetObject("btn_novo.Values.Image"), System.Drawing.Image)
        Me.btn_novo.Values.Text = "&Novo"
        '
        'txtbusca
        '
        Me.txtbusca.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtbusca.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.ButtonSpecAny1})
        Me.txtbusca.Location = New System.Drawing.Point(274, 19)
        Me.txtbusca.Name = "txtbusca"
        Me.txtbusca.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.txtbusca.Size = New System.Drawing.Size(393, 30)
        Me.txtbusca.StateActive.Content.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbusca.StateCommon.Content.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbusca.StateNormal.Content.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbusca.TabIndex = 1
        Me.txtbusca.Text = "Busca Visitante"
        '
        'ButtonSpecAny1
        '
        Me.ButtonSpecAny1.Image = CType(resources.GetObject("ButtonSpecAny1.Image"), System.Drawing.Image)
        Me.ButtonSpecAny1.UniqueName = "42C87DB9C8214E94E68E1590F98C3E9C"
        '
        'KryptonHeader3
        '
        Me.KryptonHeader3.AutoSize = False
        Me.KryptonHeader3.Location = New System.Drawing.Point(3, 3)
        Me.KryptonHeader3.Name = "KryptonHeader3"
        Me.KryptonHeader3.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.KryptonHeader3.Size = New System.Drawing.Size(673, 60)
        Me.KryptonHeader3.TabIndex = 0
        Me.KryptonHeader3.Values.Description = ""
        Me.KryptonHeader3.Values.Heading = "Dados"
        Me.KryptonHeader3.Values.Image = Global.My.Resources.Resources.people_icon1_321
        '
        'txtTelefone
        '
        Me.txtTelefone.Enabled = False
        Me.txtTelefone.Location = New System.Drawing.Point(220, 92)
        Me.txtTelefone.Mask = "(00) 0000-0000"
        Me.txtTelefone.Name = "txtTelefone"
        Me.txtTelefone.Size = New System.Drawing.Size(83, 20)
        Me.txtTelefone.TabIndex = 2
        Me.txtTelefone.Text = "(  )     -"
        '
        'txtdocumento
        '
        Me.txtdocumento.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtdocumento.Enabled = False
        Me.txtdocumento.Location = New System.Drawing.Point(75, 92)
        Me.txtdocumento.Name = "txtdocumento"
        Me.txtdocumento.Size = New System.Drawing.Size(95, 20)
        Me.txtdocumento.TabIndex = 1
        '
        'KryptonLabel6
        '
        Me.KryptonLabel6.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.KryptonLabel6.Location = New System.Drawing.Point(309, 92)
        Me.KryptonLabel6.Name = "KryptonLabel6"
        Me.KryptonLabel6.Size = New System.Drawing.Size(47, 20)
        Me.KryptonLabel6.TabIndex = 219
        Me.KryptonLabel6.TabStop = False
        Me.KryptonLabel6.Values.Text = "Fone 2"
        '
        'txtplaca
        '
        Me.txtplaca.Enabled = False
        Me.txtplaca.Location = New System.Drawing.Point(274, 234)
        Me.txtplaca.Mask = "???-0000"
        Me.txtplaca.Name = "txtplaca"
        Me.txtplaca.Size = New System.Drawing.Size(59, 20)
        Me.txtplaca.TabIndex = 10
        Me.txtplaca.Text = "   -"
        '
        'txtramal
        '
        Me.txtramal.Enabled = False
        Me.txtramal.Location = New System.Drawing.Point(263, 165)
        Me.txtramal.Name = "txtramal"
        Me.txtramal.ReadOnly = True
        Me.txtramal.Size = New System.Drawing.Size(44, 20)
        Me.txtramal.TabIndex = 7
        '
        'txtsala
        '
        Me.txtsala.Enabled = False
        Me.txtsala.Location = New System.Drawing.Point(161, 165)
        Me.txtsala.Name = "txtsala"
        Me.txtsala.ReadOnly = True
        Me.txtsala.Size = New System.Drawing.Size(44, 20)
        Me.txtsala.TabIndex = 6
        '
        'txttipoveiculo
        '
        Me.txttipoveiculo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txttipoveiculo.DropDownWidth = 144
        Me.txttipoveiculo.Enabled = False
        Me.txttipoveiculo.Location = New System.Drawing.Point(75, 233)
        Me.txttipoveiculo.Name = "txttipoveiculo"
        Me.txttipoveiculo.Size = New System.Drawing.Size(159, 21)
        Me.txttipoveiculo.TabIndex = 9
        '
        'txtnome
        '
        Me.txtnome.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtnome.Enabled = False
        Me.txtnome.Location = New System.Drawing.Point(75, 69)
        Me.txtnome.Name = "txtnome"
        Me.txtnome.Size = New System.Drawing.Size(363, 20)
        Me.txtnome.TabIndex = 0
        '
        'txtandar
        '
        Me.txtandar.Enabled = False
        Me.txtandar.Location = New System.Drawing.Point(75, 165)
        Me.txtandar.Name = "txtandar"
        Me.txtandar.ReadOnly = True
        Me.txtandar.Size = New System.Drawing.Size(44, 20)
        Me.txtandar.TabIndex = 5
        '
        'KryptonLabel9
        '
        Me.KryptonLabel9.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.KryptonLabel9.Location = New System.Drawing.Point(46, 92)
        Me.KryptonLabel9.Name = "KryptonLabel9"
        Me.KryptonLabel9.Size = New System.Drawing.Size(32, 20)
        Me.KryptonLabel9.TabIndex = 217
        Me.KryptonLabel9.TabStop = False
        Me.KryptonLabel9.Values.Text = "Doc"
        '
        'KryptonLabel5
        '
        Me.KryptonLabel5.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.KryptonLabel5.Location = New System.Drawing.Point(35, 69)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Size = New System.Drawing.Size(44, 20)
        Me.KryptonLabel5.TabIndex = 215
        Me.KryptonLabel5.TabStop = False
        Me.KryptonLabel5.Values.Text = "Nome"
        '
        'KryptonGroupBox4
        '
        Me.KryptonGroupBox4.Location = New System.Drawing.Point(8, 187)
        Me.KryptonGroupBox4.Name = "KryptonGroupBox4"
        Me.KryptonGroupBox4.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        '
        'KryptonGroupBox4.Panel
        '
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.txtcracha)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.KryptonLabel1)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.KryptonButton2)
        Me.KryptonGroupBox4.Size = New System.Drawing.Size(430, 41)
        Me.KryptonGroupBox4.TabIndex = 8
        Me.KryptonGroupBox4.Values.Heading = ""
        '
        'txtcracha
        '
        Me.txtcracha.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtcracha.Enabled = False
        Me.txtcracha.Location = New System.Drawing.Point(65, 6)
        Me.txtcracha.Name = "txtcracha"
        Me.txtcracha.Size = New System.Drawing.Size(313, 20)
        Me.txtcracha.TabIndex = 0
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.KryptonLabel1.Location = New System.Drawing.Point(15, 6)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(48, 20)
        Me.KryptonLabel1.TabIndex = 2
        Me.KryptonLabel1.Values.Text = "Cracha"
        '
        'KryptonButton2
        '
        Me.KryptonButton2.Enabled = False
        Me.KryptonButton2.Location = New System.Drawing.Point(384, 6)
        Me.KryptonButton2.Name = "KryptonButton2"
        Me.KryptonButton2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        Me.KryptonButton2.Size = New System.Drawing.Size(30, 24)
        Me.KryptonButton2.StateCommon.Back.Color1 = System.Drawing.SystemColors.ControlLightLight
        Me.KryptonButton2.TabIndex = 1
        Me.KryptonButton2.Values.Image = CType(resources.GetObject("KryptonButton2.Values.Image"), System.Drawing.Image)
        Me.KryptonButton2.Values.Text = ""
        '
        'KryptonGroupBox5
        '
        Me.KryptonGroupBox5.Location = New System.Drawing.Point(8, 117)
        Me.KryptonGroupBox5.Name = "KryptonGroupBox5"
        Me.KryptonGroupBox5.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        '
        'KryptonGroupBox5.Panel
        '
        Me.KryptonGroupBox5.Panel.Controls.Add(Me.txtempresa)
        Me.KryptonGroupBox5.Panel.Controls.Add(Me.KryptonButton7)
        Me.KryptonGroupBox5.Panel.Controls.Add(Me.KryptonLabel7)
        Me.KryptonGroupBox5.Size = New System.Drawing.Size(430, 43)
        Me.KryptonGroupBox5.TabIndex = 4
        Me.KryptonGroupBox5.Values.Heading = ""
        '
        'txtempresa
        '
        Me.txtempresa.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtempresa.Enabled = False
        Me.txtempresa.Location = New System.Drawing.Point(65, 7)
        Me.txtempresa.Name = "txtempresa"
        Me.txtempresa.Size = New System.Drawing.Size(313, 20)
        Me.txtempresa.TabIndex = 0
        '
        'KryptonButton7
        '
        Me.KryptonButton7.Enabled = False
        Me.KryptonButton7.Location = New System.Drawing.Point(384, 6)
        Me.KryptonButton7.Name = "KryptonButton7"
        Me.KryptonButton7.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        Me.KryptonButton7.Size = New System.Drawing.Size(30, 24)
        Me.KryptonButton7.StateCommon.Back.Color1 = System.Drawing.SystemColors.ControlLightLight
        Me.KryptonButton7.TabIndex = 1
        Me.KryptonButton7.Values.Image = CType(resources.GetObject("KryptonButton7.Values.Image"), System.Drawing.Image)
        Me.KryptonButton7.Values.Text = ""
        '
        'KryptonLabel7
        '
        Me.KryptonLabel7.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.KryptonLabel7.Location = New System.Drawing.Point(9, 2)
        Me.KryptonLabel7.Name = "KryptonLabel7"
        Me.KryptonLabel7.Size = New System.Drawing.Size(57, 36)
        Me.KryptonLabel7.TabIndex = 108
        Me.KryptonLabel7.TabStop = False
        Me.KryptonLabel7.Values.Text = "Empresa" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Visitada" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'KryptonLabel16
        '
        Me.KryptonLabel16.Location = New System.Drawing.Point(224, 166)
        Me.KryptonLabel16.Name = "KryptonLabel16"
        Me.KryptonLabel16.Size = New System.Drawing.Size(44, 20)
        Me.KryptonLabel16.TabIndex = 209
        Me.KryptonLabel16.TabStop = False
        Me.KryptonLabel16.Values.Text = "Ramal"
        '
        'KryptonLabel14
        '
        Me.KryptonLabel14.Location = New System.Drawing.Point(132, 166)
        Me.KryptonLabel14.Name = "KryptonLabel14"
        Me.KryptonLabel14.Size = New System.Drawing.Size(33, 20)
        Me.KryptonLabel14.TabIndex = 208
        Me.KryptonLabel14.TabStop = False
        Me.KryptonLabel14.Values.Text = "Sala"
        '
        'KryptonLabel13
        '
        Me.KryptonLabel13.Location = New System.Drawing.Point(32, 167)
        Me.KryptonLabel13.Name = "KryptonLabel13"
        Me.KryptonLabel13.Size = New System.Drawing.Size(43, 20)
        Me.KryptonLabel13.TabIndex = 207
        Me.KryptonLabel13.TabStop = False
        Me.KryptonLabel13.Values.Text = "Andar"
        '
        'KryptonLabel11
        '
        Me.KryptonLabel11.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.KryptonLabel11.Location = New System.Drawing.Point(25, 235)
        Me.KryptonLabel11.Name = "KryptonLabel11"
        Me.KryptonLabel11.Size = New System.Drawing.Size(51, 20)
        Me.KryptonLabel11.TabIndex = 205
        Me.KryptonLabel11.TabStop = False
        Me.KryptonLabel11.Values.Text = "Veículo"
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.KryptonLabel4.Location = New System.Drawing.Point(239, 235)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(39, 20)
        Me.KryptonLabel4.TabIndex = 204
        Me.KryptonLabel4.TabStop = False
        Me.KryptonLabel4.Values.Text = "Placa"
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.KryptonLabel3.Location = New System.Drawing.Point(240, 261)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(39, 20)
        Me.KryptonLabel3.TabIndex = 203
        Me.KryptonLabel3.TabStop = False
        Me.KryptonLabel3.Values.Text = "Mod."
        '
        'txtobservacao
        '
        Me.txtobservacao.Enabled = False
        Me.txtobservacao.Location = New System.Drawing.Point(75, 370)
        Me.txtobservacao.Multiline = True
        Me.txtobservacao.Name = "txtobservacao"
        Me.txtobservacao.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtobservacao.Size = New System.Drawing.Size(363, 58)
        Me.txtobservacao.TabIndex = 21
        '
        'txtvisitado
        '
        Me.txtvisitado.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtvisitado.Enabled = False
        Me.txtvisitado.Location = New System.Drawing.Point(75, 318)
        Me.txtvisitado.Name = "txtvisitado"
        Me.txtvisitado.Size = New System.Drawing.Size(313, 20)
        Me.txtvisitado.TabIndex = 18
        '
        'txtempresaservico
        '
        Me.txtempresaservico.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtempresaservico.Enabled = False
        Me.txtempresaservico.Location = New System.Drawing.Point(75, 292)
        Me.txtempresaservico.Name = "txtempresaservico"
        Me.txtempresaservico.Size = New System.Drawing.Size(313, 20)
        Me.txtempresaservico.TabIndex = 16
        '
        'KryptonButton5
        '
        Me.KryptonButton5.Enabled = False
        Me.KryptonButton5.Location = New System.Drawing.Point(394, 318)
        Me.KryptonButton5.Name = "KryptonButton5"
        Me.KryptonButton5.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.KryptonButton5.Size = New System.Drawing.Size(30, 24)
        Me.KryptonButton5.TabIndex = 19
        Me.KryptonButton5.Values.Image = CType(resources.GetObject("KryptonButton5.Values.Image"), System.Drawing.Image)
        Me.KryptonButton5.Values.Text = ""
        '
        'KryptonButton3
        '
        Me.KryptonButton3.Enabled = False
        Me.KryptonButton3.Location = New System.Drawing.Point(394, 291)
        Me.KryptonButton3.Name = "KryptonButton3"
        Me.KryptonButton3.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.KryptonButton3.Size = New System.Drawing.Size(30, 24)
        Me.KryptonButton3.TabIndex = 17
        Me.KryptonButton3.Values.Image = CType(resources.GetObject("KryptonButton3.Values.Image"), System.Drawing.Image)
        Me.KryptonButton3.Values.Text = ""
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.KryptonLabel2.Location = New System.Drawing.Point(24, 321)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(54, 20)
        Me.KryptonLabel2.TabIndex = 181
        Me.KryptonLabel2.TabStop = False
        Me.KryptonLabel2.Values.Text = "Visitado"
        '
        'KryptonLabel12
        '
        Me.KryptonLabel12.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.KryptonLabel12.Location = New System.Drawing.Point(177, 92)
        Me.KryptonLabel12.Name = "KryptonLabel12"
        Me.KryptonLabel12.Size = New System.Drawing.Size(47, 20)
        Me.KryptonLabel12.TabIndex = 193
        Me.KryptonLabel12.TabStop = False
        Me.KryptonLabel12.Values.Text = "Fone 1"
        '
        'KryptonLabel8
        '
        Me.KryptonLabel8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.KryptonLabel8.Location = New System.Drawing.Point(17, 295)
        Me.KryptonLabel8.Name = "KryptonLabel8"
        Me.KryptonLabel8.Size = New System.Drawing.Size(61, 20)
        Me.KryptonLabel8.TabIndex = 183
        Me.KryptonLabel8.TabStop = False
        Me.KryptonLabel8.Values.Text = "A Serviço"
        '
        'KryptonLabel10
        '
        Me.KryptonLabel10.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.KryptonLabel10.Location = New System.Drawing.Point(38, 370)
        Me.KryptonLabel10.Name = "KryptonLabel10"
        Me.KryptonLabel10.Size = New System.Drawing.Size(35, 20)
        Me.KryptonLabel10.TabIndex = 145
        Me.KryptonLabel10.TabStop = False
        Me.KryptonLabel10.Values.Text = "Obs."
        '
        'KryptonButton8
        '
        Me.KryptonButton8.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.KryptonButton8.Enabled = False
        Me.KryptonButton8.Location = New System.Drawing.Point(515, 472)
        Me.KryptonButton8.Name = "KryptonButton8"
        Me.KryptonButton8.Size = New System.Drawing.Size(64, 18)
        Me.KryptonButton8.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonButton8.TabIndex = 6
        Me.KryptonButton8.Values.Text = "Atulizar Foto"
        Me.KryptonButton8.Visible = False
        '
        'KryptonHeaderGroup2
        '
        Me.KryptonHeaderGroup2.Location = New System.Drawing.Point(447, 69)
        Me.KryptonHeaderGroup2.Name = "KryptonHeaderGroup2"
        Me.KryptonHeaderGroup2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        '
        'KryptonHeaderGroup2.Panel
        '
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.PictureVisita)
        Me.KryptonHeaderGroup2.Size = New System.Drawing.Size(229, 230)
        Me.KryptonHeaderGroup2.TabIndex = 127
        Me.KryptonHeaderGroup2.ValuesPrimary.Heading = "Captura"
        Me.KryptonHeaderGroup2.ValuesPrimary.Image = Global.My.Resources.Resources.Visitantes_16x16
        Me.KryptonHeaderGroup2.ValuesSecondary.Heading = ""
        '
        'PictureVisita
        '
        Me.PictureVisita.Location = New System.Drawing.Point(2, 1)
        Me.PictureVisita.Name = "PictureVisita"
        Me.PictureVisita.Size = New System.Drawing.Size(222, 191)
        Me.PictureVisita.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureVisita.TabIndex = 0
        Me.PictureVisita.TabStop = False
        '
        'KryptonHeaderGroup1
        '
        Me.KryptonHeaderGroup1.Location = New System.Drawing.Point(527, 474)
        Me.KryptonHeaderGroup1.Name = "KryptonHeaderGroup1"
        Me.KryptonHeaderGroup1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        '
        'KryptonHeaderGroup1.Panel
        '
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.PictureBox1)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.PictureBox2)
        Me.KryptonHeaderGroup1.Size = New System.Drawing.Size(156, 168)
        Me.KryptonHeaderGroup1.TabIndex = 126
        Me.KryptonHeaderGroup1.ValuesPrimary.Heading = "Cadastro"
        Me.KryptonHeaderGroup1.ValuesPrimary.Image = Global.My.Resources.Resources.Visitantes_16x16
        Me.KryptonHeaderGroup1.ValuesSecondary.Heading = ""
        Me.KryptonHeaderGroup1.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(3, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(149, 131)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.InitialImage = Nothing
        Me.PictureBox2.Location = New System.Drawing.Point(2, 1)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(149, 133)
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'btn_AtulizarFoto
        '
        Me.btn_AtulizarFoto.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btn_AtulizarFoto.Enabled = False
        Me.btn_AtulizarFoto.Location = New System.Drawing.Point(447, 313)
        Me.btn_AtulizarFoto.Name = "btn_AtulizarFoto"
        Me.btn_AtulizarFoto.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.btn_AtulizarFoto.Size = New System.Drawing.Size(229, 49)
        Me.btn_AtulizarFoto.TabIndex = 22
        Me.btn_AtulizarFoto.Values.Image = Global.My.Resources.Resources.web_camera_icon__1_1
        Me.btn_AtulizarFoto.Values.Text = "    Foto"
        '
        'txtdata
        '
        Me.txtdata.Location = New System.Drawing.Point(517, 384)
        Me.txtdata.Name = "txtdata"
        Me.txtdata.Size = New System.Drawing.Size(158, 38)
        Me.txtdata.StateCommon.ShortText.Color1 = System.Drawing.Color.CornflowerBlue
        Me.txtdata.StateCommon.ShortText.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdata.TabIndex = 129
        Me.txtdata.TabStop = False
        Me.txtdata.Values.Text = "01/01/2001"
        '
        'txtcodigo
        '
        Me.txtcodigo.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtcodigo.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.BoldControl
        Me.txtcodigo.Location = New System.Drawing.Point(396, 3)
        Me.txtcodigo.Name = "txtcodigo"
        Me.txtcodigo.Size = New System.Drawing.Size(46, 20)
        Me.txtcodigo.TabIndex = 99
        Me.txtcodigo.Values.Text = "_______"
        Me.txtcodigo.Visible = False
        '
        'KryptonHeader1
        '
        Me.KryptonHeader1.AutoSize = False
        Me.KryptonHeader1.Location = New System.Drawing.Point(6, 86)
        Me.KryptonHeader1.Name = "KryptonHeader1"
        Me.KryptonHeader1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.KryptonHeader1.Size = New System.Drawing.Size(316, 36)
        Me.KryptonHeader1.TabIndex = 2
        Me.KryptonHeader1.Values.Description = ""
        Me.KryptonHeader1.Values.Heading = "Visitas do dia."
        Me.KryptonHeader1.Values.Image = CType(resources.GetObject("KryptonHeader1.Values.Image"), System.Drawing.Image)
        '
        'KryptonGroupBox2
        '
        Me.KryptonGroupBox2.Location = New System.Drawing.Point(6, 121)
        Me.KryptonGroupBox2.Name = "KryptonGroupBox2"
        '
        'KryptonGroupBox2.Panel
        '
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.DataGridView1)
        Me.KryptonGroupBox2.Size = New System.Drawing.Size(316, 362)
        Me.KryptonGroupBox2.TabIndex = 3
        Me.KryptonGroupBox2.Values.Heading = ""
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.Location = New System.Drawing.Point(4, 2)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(305, 350)
        Me.DataGridView1.TabIndex = 0
        '
        'btn_excluir
        '
        Me.btn_excluir.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btn_excluir.Location = New System.Drawing.Point(9, 448)
        Me.btn_excluir.Name = "btn_excluir"
        Me.btn_excluir.Size = New System.Drawing.Size(108, 41)
        Me.btn_excluir.TabIndex = 119
        Me.btn_excluir.Values.Text = "Excluir"
        Me.btn_excluir.Visible = False
        '
        'KryptonButton4
        '
        Me.KryptonButton4.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.InputControl
        Me.KryptonButton4.Location = New System.Drawing.Point(949, 12)
        Me.KryptonButton4.Name = "KryptonButton4"
        Me.KryptonButton4.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.KryptonButton4.Size = New System.Drawing.Size(29, 23)
        Me.KryptonButton4.TabIndex = 0
        Me.KryptonButton4.Values.Image = Global.My.Resources.Resources.navigate_down_icon
        Me.KryptonButton4.Values.Text = ""
        '
        'btn_close
        '
        Me.btn_close.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.InputControl
        Me.btn_close.Location = New System.Drawing.Point(977, 12)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.btn_close.Size = New System.Drawing.Size(29, 23)
        Me.btn_close.TabIndex = 1
        Me.btn_close.Values.Image = Global.My.Resources.Resources.Close
        Me.btn_close.Values.Text = ""
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "Foto"
        '
        'cad_visitas
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1020, 542)
        Me.Controls.Add(Me.KryptonButton4)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.HeaderCadastro)
        Me.Controls.Add(Me.GroupboxCadastro)
        Me.Controls.Add(Me.btn_excluir)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.Name = "cad_visitas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Visitas"
        CType(Me.GroupBusca.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBusca.Panel.ResumeLayout(False)
        CType(Me.GroupBusca, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBusca.ResumeLayout(False)
        CType(Me.DataGridVisitante, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FotoFuncionario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupboxCadastro.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupboxCadastro.Panel.ResumeLayout(False)
        CType(Me.GroupboxCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupboxCadastro.ResumeLayout(False)
        CType(Me.KryptonGroupBox6.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox6.Panel.ResumeLayout(False)
        Me.KryptonGroupBox6.Panel.PerformLayout()
        CType(Me.KryptonGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox6.ResumeLayout(False)
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        Me.KryptonGroupBox1.Panel.PerformLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        CType(Me.cmbModelo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbMarca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txttipoveiculo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonGroupBox4.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox4.Panel.ResumeLayout(False)
        Me.KryptonGroupBox4.Panel.PerformLayout()
        CType(Me.KryptonGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox4.ResumeLayout(False)
        CType(Me.KryptonGroupBox5.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox5.Panel.ResumeLayout(False)
        Me.KryptonGroupBox5.Panel.PerformLayout()
        CType(Me.KryptonGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox5.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup2.Panel.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup2.ResumeLayout(False)
        CType(Me.PictureVisita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonHeaderGroup1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.Panel.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
