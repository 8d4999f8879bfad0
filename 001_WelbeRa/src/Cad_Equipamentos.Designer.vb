Partial Class Cad_Equipamentos
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Cad_Equipamentos))
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.checkVisitanteEquipamento = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.checkLiberaAcionamento = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.KryptonGroupBox2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.cmbAcionamento1 = New System.Windows.Forms.ComboBox()
        Me.cmbAcionamento2 = New System.Windows.Forms.ComboBox()
        Me.lblLeitor2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblLeitor1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.checkAcesso = New System.Windows.Forms.RadioButton()
        Me.checkRefeitorio = New System.Windows.Forms.RadioButton()
        Me.GroupCatraca = New System.Windows.Forms.GroupBox()
        Me.checkNormal = New System.Windows.Forms.RadioButton()
        Me.checkInvertida = New System.Windows.Forms.RadioButton()
        Me.tbcMensagens = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtmensagempadrao = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.txtmsgentrada = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.txtmsgsaida = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.txtMensagemOff = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.cmbGrupoEquipamento = New System.Windows.Forms.ComboBox()
        Me.lblLiberaGiroAmbosSentidos = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.checkAmbosSentidosSim = New System.Windows.Forms.RadioButton()
        Me.checkAmbosSentidosNao = New System.Windows.Forms.RadioButton()
        Me.txtIpEquipamento = New System.Windows.Forms.MaskedTextBox()
        Me.txtHabilitaTeclado = New System.Windows.Forms.ComboBox()
        Me.txtDescricao = New System.Windows.Forms.TextBox()
        Me.txtNumeroEquipamento = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.checkCancela = New System.Windows.Forms.RadioButton()
        Me.checkPorta = New System.Windows.Forms.RadioButton()
        Me.checkRelogio = New System.Windows.Forms.RadioButton()
        Me.checkTorniquete = New System.Windows.Forms.RadioButton()
        Me.checkCatraca = New System.Windows.Forms.RadioButton()
        Me.GroupLiberaSentidos = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.checkRele1 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.dudTempoAcionamento1 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.checkRele2 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.dudTempoAcionamento2 = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown()
        Me.checkReleAc1 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.checkReleAc2 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.checkantipassback = New System.Windows.Forms.CheckBox()
        Me.widegan = New System.Windows.Forms.CheckBox()
        Me.txtqtddigitos = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.a = New System.Windows.Forms.Label()
        Me.txttipoLeitor = New System.Windows.Forms.ComboBox()
        Me.TimerDataeHora = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.txtfiltro = New System.Windows.Forms.ComboBox()
        Me.txtcodigo = New System.Windows.Forms.TextBox()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.btnnovo = New System.Windows.Forms.ToolStripButton()
        Me.btnalterar = New System.Windows.Forms.ToolStripButton()
        Me.btncancelar = New System.Windows.Forms.ToolStripButton()
        Me.btnexcluir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.TesteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HAHAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KSOPAKSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HAHAHHAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.checkAtivo = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.checkUrna = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.KryptonCheckBox1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.novo = New System.Windows.Forms.ToolStripButton()
        Me.alterar = New System.Windows.Forms.ToolStripButton()
        Me.salvar = New System.Windows.Forms.ToolStripButton()
        Me.cancelar = New System.Windows.Forms.ToolStripButton()
        Me.excluir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.hdkEquipamentos = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.KryptonRadioButton1 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButton2 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButton3 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.KryptonRadioButton4 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.TabControl1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.ckBiometrico = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.lblTeclado = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblDescricao = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblEquipamento = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblGrupo = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblIpEquipamento = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblNumeroEquipamento = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblSentidoGiro = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblTipoCatraca = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.dgvEquipamentosCadastrados = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.GroupBox2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.txtPesquisa = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.btnPesquisa = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.btnBarra = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.ckSomenteEnt = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.txtMestre = New System.Windows.Forms.TextBox()
        Me.gpbCaminhoSaida = New System.Windows.Forms.GroupBox()
        Me.btnCaminhoSaida = New System.Windows.Forms.Button()
        Me.txtCaminhoSaida = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.KryptonLabel13 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel14 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel15 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonCheckBox2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.KryptonLabel16 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel17 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel18 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.MaskedTextBox1 = New System.Windows.Forms.MaskedTextBox()
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.ofdCaminho = New System.Windows.Forms.SaveFileDialog()
        Me.chkPlacaNova = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox2.Panel.SuspendLayout()
        Me.KryptonGroupBox2.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupCatraca.SuspendLayout()
        Me.tbcMensagens.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.GroupLiberaSentidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupLiberaSentidos.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupLiberaSentidos.Panel.SuspendLayout()
        Me.GroupLiberaSentidos.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.Panel.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        CType(Me.dgvEquipamentosCadastrados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.Panel.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.gpbCaminhoSaida.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'checkVisitanteEquipamento
        '
        Me.checkVisitanteEquipamento.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkVisitanteEquipamento.Location = New System.Drawing.Point(11, 136)
        Me.checkVisitanteEquipamento.Name = "checkVisitanteEquipamento"
        Me.checkVisitanteEquipamento.Size = New System.Drawing.Size(183, 20)
        Me.checkVisitanteEquipamento.TabIndex = 8
        Me.checkVisitanteEquipamento.Text = "Visitante Utiliza Equipamento"
        Me.checkVisitanteEquipamento.Values.Text = "Visitante Utiliza Equipamento"
        '
        'checkLiberaAcionamento
        '
        Me.checkLiberaAcionamento.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkLiberaAcionamento.Location = New System.Drawing.Point(7, 85)
        Me.checkLiberaAcionamento.Name = "checkLiberaAcionamento"
        Me.checkLiberaAcionamento.Size = New System.Drawing.Size(96, 20)
        Me.checkLiberaAcionamento.TabIndex = 9
        Me.checkLiberaAcionamento.Text = "Acionamento"
        Me.ToolTip1.SetToolTip(Me.checkLiberaAcionamento, "Habilita o acionamento dos relés no relógio")
        Me.checkLiberaAcionamento.Values.Text = "Acionamento"
        Me.checkLiberaAcionamento.Visible = False
        '
        'KryptonGroupBox2
        '
        Me.KryptonGroupBox2.Location = New System.Drawing.Point(7, 6)
        Me.KryptonGroupBox2.Name = "KryptonGroupBox2"
        Me.KryptonGroupBox2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        '
        'KryptonGroupBox2.Panel
        '
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.cmbAcionamento1)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.cmbAcionamento2)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.lblLeitor2)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.lblLeitor1)
        Me.KryptonGroupBox2.Size = New System.Drawing.Size(283, 77)
        Me.KryptonGroupBox2.TabIndex = 8
        Me.KryptonGroupBox2.Values.Heading = ""
        '
        'cmbAcionamento1
        '
        Me.cmbAcionamento1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAcionamento1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAcionamento1.FormattingEnabled = True
        Me.cmbAcionamento1.Location = New System.Drawing.Point(57, 11)
        Me.cmbAcionamento1.Name = "cmbAcionamento1"
        Me.cmbAcionamento1.Size = New System.Drawing.Size(218, 22)
        Me.cmbAcionamento1.TabIndex = 0
        '
        'cmbAcionamento2
        '
        Me.cmbAcionamento2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAcionamento2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAcionamento2.FormattingEnabled = True
        Me.cmbAcionamento2.Location = New System.Drawing.Point(57, 39)
        Me.cmbAcionamento2.Name = "cmbAcionamento2"
        Me.cmbAcionamento2.Size = New System.Drawing.Size(218, 22)
        Me.cmbAcionamento2.TabIndex = 1
        '
        'lblLeitor2
        '
        Me.lblLeitor2.Location = New System.Drawing.Point(3, 42)
        Me.lblLeitor2.Name = "lblLeitor2"
        Me.lblLeitor2.Size = New System.Drawing.Size(52, 20)
        Me.lblLeitor2.TabIndex = 2
        Me.lblLeitor2.Values.Text = "Leitor 2"
        '
        'lblLeitor1
        '
        Me.lblLeitor1.Location = New System.Drawing.Point(3, 15)
        Me.lblLeitor1.Name = "lblLeitor1"
        Me.lblLeitor1.Size = New System.Drawing.Size(52, 20)
        Me.lblLeitor1.TabIndex = 3
        Me.lblLeitor1.Values.Text = "Leitor 1"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.checkAcesso)
        Me.GroupBox5.Controls.Add(Me.checkRefeitorio)
        Me.GroupBox5.Location = New System.Drawing.Point(97, 17)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(174, 30)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        '
        'checkAcesso
        '
        Me.checkAcesso.AutoSize = True
        Me.checkAcesso.Checked = True
        Me.checkAcesso.Enabled = False
        Me.checkAcesso.Location = New System.Drawing.Point(7, 8)
        Me.checkAcesso.Name = "checkAcesso"
        Me.checkAcesso.Size = New System.Drawing.Size(59, 17)
        Me.checkAcesso.TabIndex = 0
        Me.checkAcesso.TabStop = True
        Me.checkAcesso.Text = "Acesso"
        Me.checkAcesso.UseVisualStyleBackColor = True
        '
        'checkRefeitorio
        '
        Me.checkRefeitorio.AutoSize = True
        Me.checkRefeitorio.Enabled = False
        Me.checkRefeitorio.Location = New System.Drawing.Point(93, 8)
        Me.checkRefeitorio.Name = "checkRefeitorio"
        Me.checkRefeitorio.Size = New System.Drawing.Size(72, 17)
        Me.checkRefeitorio.TabIndex = 1
        Me.checkRefeitorio.Text = "Refeitorio"
        Me.checkRefeitorio.UseVisualStyleBackColor = True
        '
        'GroupCatraca
        '
        Me.GroupCatraca.BackColor = System.Drawing.Color.Transparent
        Me.GroupCatraca.Controls.Add(Me.checkNormal)
        Me.GroupCatraca.Controls.Add(Me.checkInvertida)
        Me.GroupCatraca.Enabled = False
        Me.GroupCatraca.Location = New System.Drawing.Point(97, 50)
        Me.GroupCatraca.Name = "GroupCatraca"
        Me.GroupCatraca.Size = New System.Drawing.Size(174, 30)
        Me.GroupCatraca.TabIndex = 6
        Me.GroupCatraca.TabStop = False
        '
        'checkNormal
        '
        Me.checkNormal.AutoSize = True
        Me.checkNormal.Checked = True
        Me.checkNormal.Location = New System.Drawing.Point(6, 8)
        Me.checkNormal.Name = "checkNormal"
        Me.checkNormal.Size = New System.Drawing.Size(58, 17)
        Me.checkNormal.TabIndex = 0
        Me.checkNormal.TabStop = True
        Me.checkNormal.Text = "Normal"
        Me.ToolTip1.SetToolTip(Me.checkNormal, "sentido normal do braço da catraca")
        Me.checkNormal.UseVisualStyleBackColor = True
        '
        'checkInvertida
        '
        Me.checkInvertida.AutoSize = True
        Me.checkInvertida.Location = New System.Drawing.Point(92, 8)
        Me.checkInvertida.Name = "checkInvertida"
        Me.checkInvertida.Size = New System.Drawing.Size(69, 17)
        Me.checkInvertida.TabIndex = 1
        Me.checkInvertida.Text = "Invertida"
        Me.ToolTip1.SetToolTip(Me.checkInvertida, "sentido invertido do braço da catraca")
        Me.checkInvertida.UseVisualStyleBackColor = True
        '
        'tbcMensagens
        '
        Me.tbcMensagens.Controls.Add(Me.TabPage3)
        Me.tbcMensagens.Controls.Add(Me.TabPage4)
        Me.tbcMensagens.Controls.Add(Me.TabPage5)
        Me.tbcMensagens.Controls.Add(Me.TabPage8)
        Me.tbcMensagens.Location = New System.Drawing.Point(28, 42)
        Me.tbcMensagens.Name = "tbcMensagens"
        Me.tbcMensagens.SelectedIndex = 0
        Me.tbcMensagens.Size = New System.Drawing.Size(241, 84)
        Me.tbcMensagens.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.tbcMensagens.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(233, 58)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Mensagem"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtmensagempadrao)
        Me.GroupBox3.Controls.Add(Me.TextBox3)
        Me.GroupBox3.Controls.Add(Me.TextBox2)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(4, -1)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(220, 54)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'txtmensagempadrao
        '
        Me.txtmensagempadrao.BackColor = System.Drawing.Color.Chartreuse
        Me.txtmensagempadrao.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtmensagempadrao.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmensagempadrao.ForeColor = System.Drawing.Color.Black
        Me.txtmensagempadrao.Location = New System.Drawing.Point(40, 29)
        Me.txtmensagempadrao.MaxLength = 16
        Me.txtmensagempadrao.Name = "txtmensagempadrao"
        Me.txtmensagempadrao.Size = New System.Drawing.Size(161, 19)
        Me.txtmensagempadrao.TabIndex = 2
        Me.txtmensagempadrao.Text = "   WelbeRa"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.Chartreuse
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.Black
        Me.TextBox3.Location = New System.Drawing.Point(6, 29)
        Me.TextBox3.MaxLength = 16
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(208, 20)
        Me.TextBox3.TabIndex = 1
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.Chartreuse
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Black
        Me.TextBox2.Location = New System.Drawing.Point(6, 11)
        Me.TextBox2.MaxLength = 16
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(208, 19)
        Me.TextBox2.TabIndex = 0
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox7)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(233, 58)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Entrada"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.txtmsgentrada)
        Me.GroupBox7.Controls.Add(Me.TextBox4)
        Me.GroupBox7.Controls.Add(Me.TextBox5)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(4, -1)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(220, 54)
        Me.GroupBox7.TabIndex = 6
        Me.GroupBox7.TabStop = False
        '
        'txtmsgentrada
        '
        Me.txtmsgentrada.BackColor = System.Drawing.Color.Chartreuse
        Me.txtmsgentrada.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtmsgentrada.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmsgentrada.ForeColor = System.Drawing.Color.Black
        Me.txtmsgentrada.Location = New System.Drawing.Point(40, 29)
        Me.txtmsgentrada.MaxLength = 16
        Me.txtmsgentrada.Name = "txtmsgentrada"
        Me.txtmsgentrada.Size = New System.Drawing.Size(161, 19)
        Me.txtmsgentrada.TabIndex = 0
        Me.txtmsgentrada.Text = "  Entrada OK!"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.Chartreuse
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.Black
        Me.TextBox4.Location = New System.Drawing.Point(6, 29)
        Me.TextBox4.MaxLength = 16
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(208, 20)
        Me.TextBox4.TabIndex = 1
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.Chartreuse
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.Black
        Me.TextBox5.Location = New System.Drawing.Point(6, 11)
        Me.TextBox5.MaxLength = 16
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(208, 19)
        Me.TextBox5.TabIndex = 0
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox8)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(233, 58)
        Me.TabPage5.TabIndex = 2
        Me.TabPage5.Text = "Saida"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.txtmsgsaida)
        Me.GroupBox8.Controls.Add(Me.TextBox7)
        Me.GroupBox8.Controls.Add(Me.TextBox8)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(4, -1)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(220, 54)
        Me.GroupBox8.TabIndex = 6
        Me.GroupBox8.TabStop = False
        '
        'txtmsgsaida
        '
        Me.txtmsgsaida.BackColor = System.Drawing.Color.Chartreuse
        Me.txtmsgsaida.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtmsgsaida.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmsgsaida.ForeColor = System.Drawing.Color.Black
        Me.txtmsgsaida.Location = New System.Drawing.Point(40, 29)
        Me.txtmsgsaida.MaxLength = 16
        Me.txtmsgsaida.Name = "txtmsgsaida"
        Me.txtmsgsaida.Size = New System.Drawing.Size(161, 19)
        Me.txtmsgsaida.TabIndex = 1
        Me.txtmsgsaida.Text = "    Saida OK!"
        '
        'TextBox7
        '
        Me.TextBox7.BackColor = System.Drawing.Color.Chartreuse
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.ForeColor = System.Drawing.Color.Black
        Me.TextBox7.Location = New System.Drawing.Point(6, 29)
        Me.TextBox7.MaxLength = 16
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(208, 20)
        Me.TextBox7.TabIndex = 1
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.Color.Chartreuse
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.ForeColor = System.Drawing.Color.Black
        Me.TextBox8.Location = New System.Drawing.Point(6, 11)
        Me.TextBox8.MaxLength = 16
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(208, 19)
        Me.TextBox8.TabIndex = 0
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.GroupBox11)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(233, 58)
        Me.TabPage8.TabIndex = 3
        Me.TabPage8.Text = "Msg. Offline"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.txtMensagemOff)
        Me.GroupBox11.Controls.Add(Me.TextBox10)
        Me.GroupBox11.Controls.Add(Me.TextBox11)
        Me.GroupBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox11.Location = New System.Drawing.Point(4, -1)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(220, 54)
        Me.GroupBox11.TabIndex = 7
        Me.GroupBox11.TabStop = False
        '
        'txtMensagemOff
        '
        Me.txtMensagemOff.BackColor = System.Drawing.Color.Chartreuse
        Me.txtMensagemOff.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMensagemOff.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMensagemOff.ForeColor = System.Drawing.Color.Black
        Me.txtMensagemOff.Location = New System.Drawing.Point(40, 29)
        Me.txtMensagemOff.MaxLength = 16
        Me.txtMensagemOff.Name = "txtMensagemOff"
        Me.txtMensagemOff.Size = New System.Drawing.Size(161, 19)
        Me.txtMensagemOff.TabIndex = 1
        Me.txtMensagemOff.Text = "    Offline"
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.Chartreuse
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.ForeColor = System.Drawing.Color.Black
        Me.TextBox10.Location = New System.Drawing.Point(6, 29)
        Me.TextBox10.MaxLength = 16
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(208, 20)
        Me.TextBox10.TabIndex = 1
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.Chartreuse
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox11.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.ForeColor = System.Drawing.Color.Black
        Me.TextBox11.Location = New System.Drawing.Point(6, 11)
        Me.TextBox11.MaxLength = 16
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(208, 19)
        Me.TextBox11.TabIndex = 0
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmbGrupoEquipamento
        '
        Me.cmbGrupoEquipamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGrupoEquipamento.FormattingEnabled = True
        Me.cmbGrupoEquipamento.Location = New System.Drawing.Point(48, 113)
        Me.cmbGrupoEquipamento.Name = "cmbGrupoEquipamento"
        Me.cmbGrupoEquipamento.Size = New System.Drawing.Size(133, 21)
        Me.cmbGrupoEquipamento.TabIndex = 6
        '
        'lblLiberaGiroAmbosSentidos
        '
        Me.lblLiberaGiroAmbosSentidos.Location = New System.Drawing.Point(1, 3)
        Me.lblLiberaGiroAmbosSentidos.Name = "lblLiberaGiroAmbosSentidos"
        Me.lblLiberaGiroAmbosSentidos.Size = New System.Drawing.Size(183, 20)
        Me.lblLiberaGiroAmbosSentidos.TabIndex = 10
        Me.lblLiberaGiroAmbosSentidos.Values.Text = "Libera Giro em Ambos Sentidos"
        '
        'checkAmbosSentidosSim
        '
        Me.checkAmbosSentidosSim.AutoSize = True
        Me.checkAmbosSentidosSim.BackColor = System.Drawing.Color.Transparent
        Me.checkAmbosSentidosSim.Enabled = False
        Me.checkAmbosSentidosSim.Location = New System.Drawing.Point(37, 20)
        Me.checkAmbosSentidosSim.Name = "checkAmbosSentidosSim"
        Me.checkAmbosSentidosSim.Size = New System.Drawing.Size(41, 17)
        Me.checkAmbosSentidosSim.TabIndex = 0
        Me.checkAmbosSentidosSim.TabStop = True
        Me.checkAmbosSentidosSim.Text = "Sim"
        Me.checkAmbosSentidosSim.UseVisualStyleBackColor = False
        '
        'checkAmbosSentidosNao
        '
        Me.checkAmbosSentidosNao.AutoSize = True
        Me.checkAmbosSentidosNao.BackColor = System.Drawing.Color.Transparent
        Me.checkAmbosSentidosNao.Checked = True
        Me.checkAmbosSentidosNao.Enabled = False
        Me.checkAmbosSentidosNao.Location = New System.Drawing.Point(84, 20)
        Me.checkAmbosSentidosNao.Name = "checkAmbosSentidosNao"
        Me.checkAmbosSentidosNao.Size = New System.Drawing.Size(44, 17)
        Me.checkAmbosSentidosNao.TabIndex = 1
        Me.checkAmbosSentidosNao.TabStop = True
        Me.checkAmbosSentidosNao.Text = "Não"
        Me.checkAmbosSentidosNao.UseVisualStyleBackColor = False
        '
        'txtIpEquipamento
        '
        Me.txtIpEquipamento.Location = New System.Drawing.Point(127, 6)
        Me.txtIpEquipamento.Name = "txtIpEquipamento"
        Me.txtIpEquipamento.Size = New System.Drawing.Size(107, 21)
        Me.txtIpEquipamento.TabIndex = 1
        '
        'txtHabilitaTeclado
        '
        Me.txtHabilitaTeclado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtHabilitaTeclado.Enabled = False
        Me.txtHabilitaTeclado.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHabilitaTeclado.FormattingEnabled = True
        Me.txtHabilitaTeclado.Location = New System.Drawing.Point(238, 112)
        Me.txtHabilitaTeclado.Name = "txtHabilitaTeclado"
        Me.txtHabilitaTeclado.Size = New System.Drawing.Size(132, 22)
        Me.txtHabilitaTeclado.TabIndex = 7
        '
        'txtDescricao
        '
        Me.txtDescricao.Location = New System.Drawing.Point(71, 31)
        Me.txtDescricao.MaxLength = 18
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Size = New System.Drawing.Size(299, 21)
        Me.txtDescricao.TabIndex = 3
        '
        'txtNumeroEquipamento
        '
        Me.txtNumeroEquipamento.Location = New System.Drawing.Point(71, 6)
        Me.txtNumeroEquipamento.MaxLength = 2
        Me.txtNumeroEquipamento.Name = "txtNumeroEquipamento"
        Me.txtNumeroEquipamento.Size = New System.Drawing.Size(30, 21)
        Me.txtNumeroEquipamento.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.checkCancela)
        Me.GroupBox4.Controls.Add(Me.checkPorta)
        Me.GroupBox4.Controls.Add(Me.checkRelogio)
        Me.GroupBox4.Controls.Add(Me.checkTorniquete)
        Me.GroupBox4.Controls.Add(Me.checkCatraca)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox4.Location = New System.Drawing.Point(79, 52)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(212, 55)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        '
        'checkCancela
        '
        Me.checkCancela.AutoSize = True
        Me.checkCancela.Location = New System.Drawing.Point(89, 32)
        Me.checkCancela.Name = "checkCancela"
        Me.checkCancela.Size = New System.Drawing.Size(63, 17)
        Me.checkCancela.TabIndex = 4
        Me.checkCancela.Text = "Cancela"
        Me.checkCancela.UseVisualStyleBackColor = True
        '
        'checkPorta
        '
        Me.checkPorta.AutoSize = True
        Me.checkPorta.Location = New System.Drawing.Point(89, 10)
        Me.checkPorta.Name = "checkPorta"
        Me.checkPorta.Size = New System.Drawing.Size(51, 17)
        Me.checkPorta.TabIndex = 1
        Me.checkPorta.Text = "Porta"
        Me.checkPorta.UseVisualStyleBackColor = True
        '
        'checkRelogio
        '
        Me.checkRelogio.AutoSize = True
        Me.checkRelogio.Location = New System.Drawing.Point(146, 10)
        Me.checkRelogio.Name = "checkRelogio"
        Me.checkRelogio.Size = New System.Drawing.Size(60, 17)
        Me.checkRelogio.TabIndex = 2
        Me.checkRelogio.Text = "Relogio"
        Me.checkRelogio.UseVisualStyleBackColor = True
        '
        'checkTorniquete
        '
        Me.checkTorniquete.AutoSize = True
        Me.checkTorniquete.Location = New System.Drawing.Point(6, 32)
        Me.checkTorniquete.Name = "checkTorniquete"
        Me.checkTorniquete.Size = New System.Drawing.Size(77, 17)
        Me.checkTorniquete.TabIndex = 3
        Me.checkTorniquete.Text = "Torniquete"
        Me.checkTorniquete.UseVisualStyleBackColor = True
        '
        'checkCatraca
        '
        Me.checkCatraca.AutoSize = True
        Me.checkCatraca.Checked = True
        Me.checkCatraca.Location = New System.Drawing.Point(6, 10)
        Me.checkCatraca.Name = "checkCatraca"
        Me.checkCatraca.Size = New System.Drawing.Size(63, 17)
        Me.checkCatraca.TabIndex = 0
        Me.checkCatraca.TabStop = True
        Me.checkCatraca.Text = "Catraca"
        Me.checkCatraca.UseVisualStyleBackColor = True
        '
        'GroupLiberaSentidos
        '
        Me.GroupLiberaSentidos.Location = New System.Drawing.Point(97, 105)
        Me.GroupLiberaSentidos.Name = "GroupLiberaSentidos"
        Me.GroupLiberaSentidos.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        '
        'GroupLiberaSentidos.Panel
        '
        Me.GroupLiberaSentidos.Panel.Controls.Add(Me.lblLiberaGiroAmbosSentidos)
        Me.GroupLiberaSentidos.Panel.Controls.Add(Me.checkAmbosSentidosSim)
        Me.GroupLiberaSentidos.Panel.Controls.Add(Me.checkAmbosSentidosNao)
        Me.GroupLiberaSentidos.Size = New System.Drawing.Size(174, 46)
        Me.GroupLiberaSentidos.TabIndex = 13
        Me.GroupLiberaSentidos.Values.Heading = ""
        '
        'GroupBox6
        '
        Me.GroupBox6.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox6.Controls.Add(Me.checkRele1)
        Me.GroupBox6.Controls.Add(Me.dudTempoAcionamento1)
        Me.GroupBox6.Controls.Add(Me.checkRele2)
        Me.GroupBox6.Location = New System.Drawing.Point(66, 97)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(146, 36)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        '
        'checkRele1
        '
        Me.checkRele1.Enabled = False
        Me.checkRele1.Location = New System.Drawing.Point(41, 11)
        Me.checkRele1.Name = "checkRele1"
        Me.checkRele1.Size = New System.Drawing.Size(56, 20)
        Me.checkRele1.TabIndex = 1
        Me.checkRele1.Values.Text = "Rele 1"
        '
        'dudTempoAcionamento1
        '
        Me.dudTempoAcionamento1.Enabled = False
        Me.dudTempoAcionamento1.Location = New System.Drawing.Point(6, 10)
        Me.dudTempoAcionamento1.Name = "dudTempoAcionamento1"
        Me.dudTempoAcionamento1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.dudTempoAcionamento1.Size = New System.Drawing.Size(33, 22)
        Me.dudTempoAcionamento1.TabIndex = 13
        '
        'checkRele2
        '
        Me.checkRele2.Enabled = False
        Me.checkRele2.Location = New System.Drawing.Point(92, 11)
        Me.checkRele2.Name = "checkRele2"
        Me.checkRele2.Size = New System.Drawing.Size(56, 20)
        Me.checkRele2.TabIndex = 2
        Me.checkRele2.Values.Text = "Rele 2"
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox9.Controls.Add(Me.dudTempoAcionamento2)
        Me.GroupBox9.Controls.Add(Me.checkReleAc1)
        Me.GroupBox9.Controls.Add(Me.checkReleAc2)
        Me.GroupBox9.Location = New System.Drawing.Point(66, 126)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(146, 36)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.TabStop = False
        '
        'dudTempoAcionamento2
        '
        Me.dudTempoAcionamento2.Enabled = False
        Me.dudTempoAcionamento2.Location = New System.Drawing.Point(6, 11)
        Me.dudTempoAcionamento2.Name = "dudTempoAcionamento2"
        Me.dudTempoAcionamento2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.dudTempoAcionamento2.Size = New System.Drawing.Size(33, 22)
        Me.dudTempoAcionamento2.TabIndex = 14
        '
        'checkReleAc1
        '
        Me.checkReleAc1.Enabled = False
        Me.checkReleAc1.Location = New System.Drawing.Point(39, 12)
        Me.checkReleAc1.Name = "checkReleAc1"
        Me.checkReleAc1.Size = New System.Drawing.Size(56, 20)
        Me.checkReleAc1.TabIndex = 1
        Me.checkReleAc1.Values.Text = "Rele 1"
        '
        'checkReleAc2
        '
        Me.checkReleAc2.Enabled = False
        Me.checkReleAc2.Location = New System.Drawing.Point(91, 12)
        Me.checkReleAc2.Name = "checkReleAc2"
        Me.checkReleAc2.Size = New System.Drawing.Size(56, 20)
        Me.checkReleAc2.TabIndex = 2
        Me.checkReleAc2.Values.Text = "Rele 2"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(1211, 386)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(129, 14)
        Me.Label8.TabIndex = 57
        Me.Label8.Text = "Seg,s de acionamento"
        Me.Label8.Visible = False
        '
        'checkantipassback
        '
        Me.checkantipassback.AutoSize = True
        Me.checkantipassback.Location = New System.Drawing.Point(1196, 554)
        Me.checkantipassback.Name = "checkantipassback"
        Me.checkantipassback.Size = New System.Drawing.Size(93, 17)
        Me.checkantipassback.TabIndex = 70
        Me.checkantipassback.Text = "Anti-passback"
        Me.checkantipassback.UseVisualStyleBackColor = True
        '
        'widegan
        '
        Me.widegan.AutoSize = True
        Me.widegan.Location = New System.Drawing.Point(1213, 582)
        Me.widegan.Name = "widegan"
        Me.widegan.Size = New System.Drawing.Size(87, 17)
        Me.widegan.TabIndex = 69
        Me.widegan.Text = "Facility Code"
        Me.widegan.UseVisualStyleBackColor = True
        Me.widegan.Visible = False
        '
        'txtqtddigitos
        '
        Me.txtqtddigitos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtqtddigitos.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtqtddigitos.FormattingEnabled = True
        Me.txtqtddigitos.Items.AddRange(New Object() {"04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16"})
        Me.txtqtddigitos.Location = New System.Drawing.Point(1190, 549)
        Me.txtqtddigitos.Name = "txtqtddigitos"
        Me.txtqtddigitos.Size = New System.Drawing.Size(60, 22)
        Me.txtqtddigitos.TabIndex = 67
        Me.txtqtddigitos.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(1267, 584)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 14)
        Me.Label14.TabIndex = 66
        Me.Label14.Text = "Quant. Digitos"
        Me.Label14.Visible = False
        '
        'a
        '
        Me.a.AutoSize = True
        Me.a.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a.Location = New System.Drawing.Point(1358, 584)
        Me.a.Name = "a"
        Me.a.Size = New System.Drawing.Size(66, 14)
        Me.a.TabIndex = 65
        Me.a.Text = "Tipo Leitor"
        Me.a.Visible = False
        '
        'txttipoLeitor
        '
        Me.txttipoLeitor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txttipoLeitor.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttipoLeitor.FormattingEnabled = True
        Me.txttipoLeitor.Location = New System.Drawing.Point(1345, 585)
        Me.txttipoLeitor.Name = "txttipoLeitor"
        Me.txttipoLeitor.Size = New System.Drawing.Size(280, 22)
        Me.txttipoLeitor.TabIndex = 5
        Me.txttipoLeitor.Visible = False
        '
        'TimerDataeHora
        '
        Me.TimerDataeHora.Enabled = True
        Me.TimerDataeHora.Interval = 1000
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 36)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 36)
        '
        'txtfiltro
        '
        Me.txtfiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtfiltro.FormattingEnabled = True
        Me.txtfiltro.Items.AddRange(New Object() {"Descrição", "Numero"})
        Me.txtfiltro.Location = New System.Drawing.Point(186, 13)
        Me.txtfiltro.Name = "txtfiltro"
        Me.txtfiltro.Size = New System.Drawing.Size(79, 21)
        Me.txtfiltro.TabIndex = 47
        Me.txtfiltro.Visible = False
        '
        'txtcodigo
        '
        Me.txtcodigo.Location = New System.Drawing.Point(1256, 66)
        Me.txtcodigo.Name = "txtcodigo"
        Me.txtcodigo.Size = New System.Drawing.Size(68, 21)
        Me.txtcodigo.TabIndex = 8
        Me.txtcodigo.Visible = False
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(51, 33)
        Me.ToolStripButton1.Text = "btnsair"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnnovo
        '
        Me.btnnovo.BackgroundImage = CType(resources.GetObject("btnnovo.BackgroundImage"), System.Drawing.Image)
        Me.btnnovo.Image = CType(resources.GetObject("btnnovo.Image"), System.Drawing.Image)
        Me.btnnovo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnnovo.Name = "btnnovo"
        Me.btnnovo.Size = New System.Drawing.Size(39, 33)
        Me.btnnovo.Text = "Novo"
        Me.btnnovo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnalterar
        '
        Me.btnalterar.Image = CType(resources.GetObject("btnalterar.Image"), System.Drawing.Image)
        Me.btnalterar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnalterar.Name = "btnalterar"
        Me.btnalterar.Size = New System.Drawing.Size(51, 33)
        Me.btnalterar.Text = "Alterar"
        Me.btnalterar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btncancelar
        '
        Me.btncancelar.Image = CType(resources.GetObject("btncancelar.Image"), System.Drawing.Image)
        Me.btncancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btncancelar.Name = "btncancelar"
        Me.btncancelar.Size = New System.Drawing.Size(60, 33)
        Me.btncancelar.Text = "Cancelar"
        Me.btncancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnexcluir
        '
        Me.btnexcluir.Image = CType(resources.GetObject("btnexcluir.Image"), System.Drawing.Image)
        Me.btnexcluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnexcluir.Name = "btnexcluir"
        Me.btnexcluir.Size = New System.Drawing.Size(48, 33)
        Me.btnexcluir.Text = "Excluir"
        Me.btnexcluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TesteToolStripMenuItem, Me.HAHAToolStripMenuItem, Me.KSOPAKSToolStripMenuItem, Me.HAHAHHAToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(29, 33)
        Me.ToolStripDropDownButton1.Text = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Visible = False
        '
        'TesteToolStripMenuItem
        '
        Me.TesteToolStripMenuItem.CheckOnClick = True
        Me.TesteToolStripMenuItem.Name = "TesteToolStripMenuItem"
        Me.TesteToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.TesteToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.TesteToolStripMenuItem.Text = "Teste"
        '
        'HAHAToolStripMenuItem
        '
        Me.HAHAToolStripMenuItem.Name = "HAHAToolStripMenuItem"
        Me.HAHAToolStripMenuItem.ShortcutKeyDisplayString = "F3"
        Me.HAHAToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.HAHAToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.HAHAToolStripMenuItem.Text = "HAHA"
        '
        'KSOPAKSToolStripMenuItem
        '
        Me.KSOPAKSToolStripMenuItem.Name = "KSOPAKSToolStripMenuItem"
        Me.KSOPAKSToolStripMenuItem.ShortcutKeyDisplayString = "F1"
        Me.KSOPAKSToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.KSOPAKSToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.KSOPAKSToolStripMenuItem.Text = "KSOPAKS"
        '
        'HAHAHHAToolStripMenuItem
        '
        Me.HAHAHHAToolStripMenuItem.Name = "HAHAHHAToolStripMenuItem"
        Me.HAHAHHAToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.HAHAHHAToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.HAHAHHAToolStripMenuItem.Text = "HAHAHHA"
        '
        'checkAtivo
        '
        Me.checkAtivo.Checked = True
        Me.checkAtivo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkAtivo.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkAtivo.Location = New System.Drawing.Point(240, 8)
        Me.checkAtivo.Name = "checkAtivo"
        Me.checkAtivo.Size = New System.Drawing.Size(52, 20)
        Me.checkAtivo.TabIndex = 2
        Me.checkAtivo.Text = "Ativo"
        Me.ToolTip1.SetToolTip(Me.checkAtivo, "Habilita o acionamento dos relés no relógio")
        Me.checkAtivo.Values.Text = "Ativo"
        '
        'checkUrna
        '
        Me.checkUrna.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkUrna.Location = New System.Drawing.Point(97, 83)
        Me.checkUrna.Name = "checkUrna"
        Me.checkUrna.Size = New System.Drawing.Size(192, 20)
        Me.checkUrna.TabIndex = 14
        Me.checkUrna.Text = "Urna Coletora (Visitante-Saída)"
        Me.ToolTip1.SetToolTip(Me.checkUrna, "Habilita o acionamento dos relés no relógio")
        Me.checkUrna.Values.Text = "Urna Coletora (Visitante-Saída)"
        Me.checkUrna.Visible = False
        '
        'KryptonCheckBox1
        '
        Me.KryptonCheckBox1.Checked = True
        Me.KryptonCheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.KryptonCheckBox1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox1.Location = New System.Drawing.Point(36, 7)
        Me.KryptonCheckBox1.Name = "KryptonCheckBox1"
        Me.KryptonCheckBox1.Size = New System.Drawing.Size(49, 19)
        Me.KryptonCheckBox1.TabIndex = 13
        Me.KryptonCheckBox1.Text = "Ativo"
        Me.ToolTip1.SetToolTip(Me.KryptonCheckBox1, "Habilita o acionamento dos relés no relógio")
        Me.KryptonCheckBox1.Values.Text = "Ativo"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(54, 6)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(54, 6)
        '
        'novo
        '
        Me.novo.BackgroundImage = CType(resources.GetObject("novo.BackgroundImage"), System.Drawing.Image)
        Me.novo.Image = CType(resources.GetObject("novo.Image"), System.Drawing.Image)
        Me.novo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.novo.Name = "novo"
        Me.novo.Size = New System.Drawing.Size(54, 35)
        Me.novo.Text = "Novo"
        Me.novo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'alterar
        '
        Me.alterar.Image = CType(resources.GetObject("alterar.Image"), System.Drawing.Image)
        Me.alterar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.alterar.Name = "alterar"
        Me.alterar.Size = New System.Drawing.Size(54, 35)
        Me.alterar.Text = "Alterar"
        Me.alterar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'salvar
        '
        Me.salvar.Image = CType(resources.GetObject("salvar.Image"), System.Drawing.Image)
        Me.salvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.salvar.Name = "salvar"
        Me.salvar.Size = New System.Drawing.Size(54, 35)
        Me.salvar.Text = "Salvar"
        Me.salvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'cancelar
        '
        Me.cancelar.Image = CType(resources.GetObject("cancelar.Image"), System.Drawing.Image)
        Me.cancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cancelar.Name = "cancelar"
        Me.cancelar.Size = New System.Drawing.Size(54, 35)
        Me.cancelar.Text = "Cancelar"
        Me.cancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'excluir
        '
        Me.excluir.Image = CType(resources.GetObject("excluir.Image"), System.Drawing.Image)
        Me.excluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.excluir.Name = "excluir"
        Me.excluir.Size = New System.Drawing.Size(54, 35)
        Me.excluir.Text = "Excluir"
        Me.excluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4})
        Me.ToolStripDropDownButton2.Image = CType(resources.GetObject("ToolStripDropDownButton2.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(54, 20)
        Me.ToolStripDropDownButton2.Text = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton2.Visible = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.CheckOnClick = True
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItem1.Text = "Teste"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.ShortcutKeyDisplayString = "F3"
        Me.ToolStripMenuItem2.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItem2.Text = "HAHA"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.ShortcutKeyDisplayString = "F1"
        Me.ToolStripMenuItem3.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItem3.Text = "KSOPAKS"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItem4.Text = "HAHAHHA"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator3, Me.ToolStripSeparator4, Me.novo, Me.alterar, Me.salvar, Me.cancelar, Me.excluir, Me.ToolStripDropDownButton2})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 41)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(56, 414)
        Me.ToolStrip1.TabIndex = 2
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'hdkEquipamentos
        '
        Me.hdkEquipamentos.AutoSize = False
        Me.hdkEquipamentos.Location = New System.Drawing.Point(0, 0)
        Me.hdkEquipamentos.Name = "hdkEquipamentos"
        Me.hdkEquipamentos.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        Me.hdkEquipamentos.Size = New System.Drawing.Size(785, 52)
        Me.hdkEquipamentos.TabIndex = 4
        Me.hdkEquipamentos.Values.Description = ""
        Me.hdkEquipamentos.Values.Heading = "Equipamentos"
        Me.hdkEquipamentos.Values.Image = My.Resources.Resources.Equipamentos_ComCracha_48x48
        '
        'KryptonRadioButton1
        '
        Me.KryptonRadioButton1.Location = New System.Drawing.Point(3, 1)
        Me.KryptonRadioButton1.Name = "KryptonRadioButton1"
        Me.KryptonRadioButton1.Size = New System.Drawing.Size(53, 19)
        Me.KryptonRadioButton1.TabIndex = 73
        Me.KryptonRadioButton1.Values.Text = "Rele 1"
        Me.KryptonRadioButton1.Visible = False
        '
        'KryptonRadioButton2
        '
        Me.KryptonRadioButton2.Location = New System.Drawing.Point(62, 1)
        Me.KryptonRadioButton2.Name = "KryptonRadioButton2"
        Me.KryptonRadioButton2.Size = New System.Drawing.Size(53, 19)
        Me.KryptonRadioButton2.TabIndex = 72
        Me.KryptonRadioButton2.Values.Text = "Rele 2"
        Me.KryptonRadioButton2.Visible = False
        '
        'KryptonRadioButton3
        '
        Me.KryptonRadioButton3.Location = New System.Drawing.Point(3, 1)
        Me.KryptonRadioButton3.Name = "KryptonRadioButton3"
        Me.KryptonRadioButton3.Size = New System.Drawing.Size(53, 19)
        Me.KryptonRadioButton3.TabIndex = 73
        Me.KryptonRadioButton3.Values.Text = "Rele 1"
        Me.KryptonRadioButton3.Visible = False
        '
        'KryptonRadioButton4
        '
        Me.KryptonRadioButton4.Location = New System.Drawing.Point(62, 1)
        Me.KryptonRadioButton4.Name = "KryptonRadioButton4"
        Me.KryptonRadioButton4.Size = New System.Drawing.Size(53, 19)
        Me.KryptonRadioButton4.TabIndex = 72
        Me.KryptonRadioButton4.Values.Text = "Rele 2"
        Me.KryptonRadioButton4.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Enabled = False
        Me.TabControl1.Location = New System.Drawing.Point(403, 51)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        '
        'TabControl1.Panel
        '
        Me.TabControl1.Panel.Controls.Add(Me.chkPlacaNova)
        Me.TabControl1.Panel.Controls.Add(Me.GroupBox4)
        Me.TabControl1.Panel.Controls.Add(Me.ckBiometrico)
        Me.TabControl1.Panel.Controls.Add(Me.txtDescricao)
        Me.TabControl1.Panel.Controls.Add(Me.checkAtivo)
        Me.TabControl1.Panel.Controls.Add(Me.cmbGrupoEquipamento)
        Me.TabControl1.Panel.Controls.Add(Me.txtHabilitaTeclado)
        Me.TabControl1.Panel.Controls.Add(Me.lblTeclado)
        Me.TabControl1.Panel.Controls.Add(Me.lblDescricao)
        Me.TabControl1.Panel.Controls.Add(Me.lblEquipamento)
        Me.TabControl1.Panel.Controls.Add(Me.checkVisitanteEquipamento)
        Me.TabControl1.Panel.Controls.Add(Me.lblGrupo)
        Me.TabControl1.Panel.Controls.Add(Me.lblIpEquipamento)
        Me.TabControl1.Panel.Controls.Add(Me.lblNumeroEquipamento)
        Me.TabControl1.Panel.Controls.Add(Me.txtNumeroEquipamento)
        Me.TabControl1.Panel.Controls.Add(Me.txtIpEquipamento)
        Me.TabControl1.Size = New System.Drawing.Size(382, 162)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.Values.Heading = ""
        '
        'ckBiometrico
        '
        Me.ckBiometrico.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.ckBiometrico.Location = New System.Drawing.Point(293, 87)
        Me.ckBiometrico.Name = "ckBiometrico"
        Me.ckBiometrico.Size = New System.Drawing.Size(82, 20)
        Me.ckBiometrico.TabIndex = 4
        Me.ckBiometrico.Text = "Biometrico"
        Me.ckBiometrico.Values.Text = "Biometrico"
        '
        'lblTeclado
        '
        Me.lblTeclado.Location = New System.Drawing.Point(187, 116)
        Me.lblTeclado.Name = "lblTeclado"
        Me.lblTeclado.Size = New System.Drawing.Size(53, 20)
        Me.lblTeclado.TabIndex = 1
        Me.lblTeclado.Values.Text = "Teclado"
        '
        'lblDescricao
        '
        Me.lblDescricao.Location = New System.Drawing.Point(11, 33)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(63, 20)
        Me.lblDescricao.TabIndex = 9
        Me.lblDescricao.Values.Text = "Descrição"
        '
        'lblEquipamento
        '
        Me.lblEquipamento.Location = New System.Drawing.Point(1, 59)
        Me.lblEquipamento.Name = "lblEquipamento"
        Me.lblEquipamento.Size = New System.Drawing.Size(83, 20)
        Me.lblEquipamento.TabIndex = 8
        Me.lblEquipamento.Values.Text = "Equipamento"
        '
        'lblGrupo
        '
        Me.lblGrupo.Location = New System.Drawing.Point(4, 114)
        Me.lblGrupo.Name = "lblGrupo"
        Me.lblGrupo.Size = New System.Drawing.Size(45, 20)
        Me.lblGrupo.TabIndex = 7
        Me.lblGrupo.Values.Text = "Grupo"
        '
        'lblIpEquipamento
        '
        Me.lblIpEquipamento.Location = New System.Drawing.Point(107, 8)
        Me.lblIpEquipamento.Name = "lblIpEquipamento"
        Me.lblIpEquipamento.Size = New System.Drawing.Size(21, 20)
        Me.lblIpEquipamento.TabIndex = 4
        Me.lblIpEquipamento.Values.Text = "Ip"
        '
        'lblNumeroEquipamento
        '
        Me.lblNumeroEquipamento.Location = New System.Drawing.Point(15, 8)
        Me.lblNumeroEquipamento.Name = "lblNumeroEquipamento"
        Me.lblNumeroEquipamento.Size = New System.Drawing.Size(55, 20)
        Me.lblNumeroEquipamento.TabIndex = 0
        Me.lblNumeroEquipamento.Values.Text = "Número"
        '
        'lblSentidoGiro
        '
        Me.lblSentidoGiro.Location = New System.Drawing.Point(36, 58)
        Me.lblSentidoGiro.Name = "lblSentidoGiro"
        Me.lblSentidoGiro.Size = New System.Drawing.Size(64, 20)
        Me.lblSentidoGiro.TabIndex = 6
        Me.lblSentidoGiro.Values.Text = "Sent. Giro"
        '
        'lblTipoCatraca
        '
        Me.lblTipoCatraca.Location = New System.Drawing.Point(22, 28)
        Me.lblTipoCatraca.Name = "lblTipoCatraca"
        Me.lblTipoCatraca.Size = New System.Drawing.Size(79, 20)
        Me.lblTipoCatraca.TabIndex = 5
        Me.lblTipoCatraca.Values.Text = "Tipo Catraca"
        '
        'dgvEquipamentosCadastrados
        '
        Me.dgvEquipamentosCadastrados.AllowUserToAddRows = False
        Me.dgvEquipamentosCadastrados.AllowUserToDeleteRows = False
        Me.dgvEquipamentosCadastrados.AllowUserToResizeColumns = False
        Me.dgvEquipamentosCadastrados.AllowUserToResizeRows = False
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvEquipamentosCadastrados.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvEquipamentosCadastrados.Location = New System.Drawing.Point(5, 6)
        Me.dgvEquipamentosCadastrados.Name = "dgvEquipamentosCadastrados"
        Me.dgvEquipamentosCadastrados.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalOffice2003
        Me.dgvEquipamentosCadastrados.ReadOnly = True
        Me.dgvEquipamentosCadastrados.RowHeadersVisible = False
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvEquipamentosCadastrados.RowsDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvEquipamentosCadastrados.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvEquipamentosCadastrados.Size = New System.Drawing.Size(336, 345)
        Me.dgvEquipamentosCadastrados.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(55, 50)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalOffice2003
        '
        'GroupBox2.Panel
        '
        Me.GroupBox2.Panel.Controls.Add(Me.dgvEquipamentosCadastrados)
        Me.GroupBox2.Size = New System.Drawing.Size(349, 371)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.Values.Heading = ""
        '
        'txtPesquisa
        '
        Me.txtPesquisa.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.btnPesquisa})
        Me.txtPesquisa.Location = New System.Drawing.Point(492, 13)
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
        Me.btnBarra.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.InputControl
        Me.btnBarra.Location = New System.Drawing.Point(725, 13)
        Me.btnBarra.Name = "btnBarra"
        Me.btnBarra.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.btnBarra.Size = New System.Drawing.Size(29, 23)
        Me.btnBarra.TabIndex = 6
        Me.btnBarra.Values.Image = My.Resources.Resources.navigate_down_icon
        Me.btnBarra.Values.Text = ""
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.InputControl
        Me.btnFechar.Location = New System.Drawing.Point(753, 13)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 7
        Me.btnFechar.Values.Image = My.Resources.Resources.Close
        Me.btnFechar.Values.Text = ""
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage1)
        Me.TabControl3.Controls.Add(Me.TabPage2)
        Me.TabControl3.Controls.Add(Me.TabPage6)
        Me.TabControl3.Controls.Add(Me.TabPage7)
        Me.TabControl3.Location = New System.Drawing.Point(35, 3)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(304, 194)
        Me.TabControl3.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.tbcMensagens)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(296, 168)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Mensagens"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.checkLiberaAcionamento)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox9)
        Me.TabPage2.Controls.Add(Me.KryptonGroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(296, 168)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Leitores"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupLiberaSentidos)
        Me.TabPage6.Controls.Add(Me.GroupCatraca)
        Me.TabPage6.Controls.Add(Me.checkUrna)
        Me.TabPage6.Controls.Add(Me.GroupBox5)
        Me.TabPage6.Controls.Add(Me.lblTipoCatraca)
        Me.TabPage6.Controls.Add(Me.lblSentidoGiro)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(296, 168)
        Me.TabPage6.TabIndex = 2
        Me.TabPage6.Text = "Catraca / Torniquete"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.ckSomenteEnt)
        Me.TabPage7.Controls.Add(Me.GroupBox10)
        Me.TabPage7.Controls.Add(Me.gpbCaminhoSaida)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(296, 168)
        Me.TabPage7.TabIndex = 3
        Me.TabPage7.Text = "Geral"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'ckSomenteEnt
        '
        Me.ckSomenteEnt.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.ckSomenteEnt.Location = New System.Drawing.Point(12, 118)
        Me.ckSomenteEnt.Name = "ckSomenteEnt"
        Me.ckSomenteEnt.Size = New System.Drawing.Size(167, 20)
        Me.ckSomenteEnt.TabIndex = 5
        Me.ckSomenteEnt.Text = "Controla Somente Entrada"
        Me.ckSomenteEnt.Values.Text = "Controla Somente Entrada"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.txtMestre)
        Me.GroupBox10.Location = New System.Drawing.Point(12, 63)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(130, 49)
        Me.GroupBox10.TabIndex = 5
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Nº do Crachá Mestre"
        '
        'txtMestre
        '
        Me.txtMestre.Location = New System.Drawing.Point(13, 20)
        Me.txtMestre.Name = "txtMestre"
        Me.txtMestre.Size = New System.Drawing.Size(104, 21)
        Me.txtMestre.TabIndex = 4
        '
        'gpbCaminhoSaida
        '
        Me.gpbCaminhoSaida.Controls.Add(Me.btnCaminhoSaida)
        Me.gpbCaminhoSaida.Controls.Add(Me.txtCaminhoSaida)
        Me.gpbCaminhoSaida.Location = New System.Drawing.Point(12, 6)
        Me.gpbCaminhoSaida.Name = "gpbCaminhoSaida"
        Me.gpbCaminhoSaida.Size = New System.Drawing.Size(278, 54)
        Me.gpbCaminhoSaida.TabIndex = 4
        Me.gpbCaminhoSaida.TabStop = False
        Me.gpbCaminhoSaida.Text = "Caminho do Arquivo de Saída"
        '
        'btnCaminhoSaida
        '
        Me.btnCaminhoSaida.Image = CType(resources.GetObject("btnCaminhoSaida.Image"), System.Drawing.Image)
        Me.btnCaminhoSaida.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCaminhoSaida.Location = New System.Drawing.Point(246, 20)
        Me.btnCaminhoSaida.Name = "btnCaminhoSaida"
        Me.btnCaminhoSaida.Size = New System.Drawing.Size(26, 26)
        Me.btnCaminhoSaida.TabIndex = 2
        Me.btnCaminhoSaida.UseVisualStyleBackColor = True
        '
        'txtCaminhoSaida
        '
        Me.txtCaminhoSaida.Location = New System.Drawing.Point(11, 24)
        Me.txtCaminhoSaida.Name = "txtCaminhoSaida"
        Me.txtCaminhoSaida.Size = New System.Drawing.Size(229, 21)
        Me.txtCaminhoSaida.TabIndex = 3
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(87, 29)
        Me.TextBox1.MaxLength = 17
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(220, 20)
        Me.TextBox1.TabIndex = 2
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(87, 79)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(174, 21)
        Me.ComboBox1.TabIndex = 4
        '
        'ComboBox2
        '
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Enabled = False
        Me.ComboBox2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(87, 103)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(174, 22)
        Me.ComboBox2.TabIndex = 11
        '
        'KryptonLabel13
        '
        Me.KryptonLabel13.Location = New System.Drawing.Point(36, 106)
        Me.KryptonLabel13.Name = "KryptonLabel13"
        Me.KryptonLabel13.Size = New System.Drawing.Size(49, 19)
        Me.KryptonLabel13.TabIndex = 1
        Me.KryptonLabel13.Values.Text = "Teclado"
        '
        'KryptonLabel14
        '
        Me.KryptonLabel14.Location = New System.Drawing.Point(27, 31)
        Me.KryptonLabel14.Name = "KryptonLabel14"
        Me.KryptonLabel14.Size = New System.Drawing.Size(58, 19)
        Me.KryptonLabel14.TabIndex = 9
        Me.KryptonLabel14.Values.Text = "Descrição"
        '
        'KryptonLabel15
        '
        Me.KryptonLabel15.Location = New System.Drawing.Point(8, 54)
        Me.KryptonLabel15.Name = "KryptonLabel15"
        Me.KryptonLabel15.Size = New System.Drawing.Size(77, 19)
        Me.KryptonLabel15.TabIndex = 8
        Me.KryptonLabel15.Values.Text = "Equipamento"
        '
        'KryptonCheckBox2
        '
        Me.KryptonCheckBox2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox2.Location = New System.Drawing.Point(87, 133)
        Me.KryptonCheckBox2.Name = "KryptonCheckBox2"
        Me.KryptonCheckBox2.Size = New System.Drawing.Size(170, 19)
        Me.KryptonCheckBox2.TabIndex = 5
        Me.KryptonCheckBox2.Text = "Visitante Utiliza Equipamento"
        Me.KryptonCheckBox2.Values.Text = "Visitante Utiliza Equipamento"
        '
        'KryptonLabel16
        '
        Me.KryptonLabel16.Location = New System.Drawing.Point(43, 81)
        Me.KryptonLabel16.Name = "KryptonLabel16"
        Me.KryptonLabel16.Size = New System.Drawing.Size(42, 19)
        Me.KryptonLabel16.TabIndex = 7
        Me.KryptonLabel16.Values.Text = "Grupo"
        '
        'KryptonLabel17
        '
        Me.KryptonLabel17.Location = New System.Drawing.Point(179, 7)
        Me.KryptonLabel17.Name = "KryptonLabel17"
        Me.KryptonLabel17.Size = New System.Drawing.Size(20, 19)
        Me.KryptonLabel17.TabIndex = 4
        Me.KryptonLabel17.Values.Text = "Ip"
        '
        'KryptonLabel18
        '
        Me.KryptonLabel18.Location = New System.Drawing.Point(87, 7)
        Me.KryptonLabel18.Name = "KryptonLabel18"
        Me.KryptonLabel18.Size = New System.Drawing.Size(51, 19)
        Me.KryptonLabel18.TabIndex = 0
        Me.KryptonLabel18.Values.Text = "Número"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(143, 5)
        Me.TextBox6.MaxLength = 2
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(30, 20)
        Me.TextBox6.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton4)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox1.Location = New System.Drawing.Point(87, 47)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(268, 30)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(67, 9)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.Text = "RadioButton1"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(6, 9)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton2.TabIndex = 3
        Me.RadioButton2.Text = "RadioButton2"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(193, 9)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.Text = "RadioButton3"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Checked = True
        Me.RadioButton4.Location = New System.Drawing.Point(124, 9)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton4.TabIndex = 1
        Me.RadioButton4.TabStop = True
        Me.RadioButton4.Text = "RadioButton4"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'MaskedTextBox1
        '
        Me.MaskedTextBox1.Location = New System.Drawing.Point(199, 5)
        Me.MaskedTextBox1.Mask = "000,000,000,000"
        Me.MaskedTextBox1.Name = "MaskedTextBox1"
        Me.MaskedTextBox1.Size = New System.Drawing.Size(107, 20)
        Me.MaskedTextBox1.TabIndex = 1
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(403, 214)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        Me.KryptonGroupBox1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.TabControl3)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(382, 210)
        Me.KryptonGroupBox1.TabIndex = 1
        Me.KryptonGroupBox1.Values.Heading = ""
        '
        'chkPlacaNova
        '
        Me.chkPlacaNova.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkPlacaNova.Location = New System.Drawing.Point(192, 136)
        Me.chkPlacaNova.Name = "chkPlacaNova"
        Me.chkPlacaNova.Size = New System.Drawing.Size(84, 20)
        Me.chkPlacaNova.TabIndex = 10
        Me.chkPlacaNova.Text = "Placa Nova"
        Me.chkPlacaNova.Values.Text = "Placa Nova"
        '
        'Cad_Equipamentos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(787, 425)
        Me.Controls.Add(Me.KryptonGroupBox1)
        Me.Controls.Add(Me.btnBarra)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.txtPesquisa)
        Me.Controls.Add(Me.txtfiltro)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.hdkEquipamentos)
        Me.Controls.Add(Me.checkantipassback)
        Me.Controls.Add(Me.widegan)
        Me.Controls.Add(Me.txtcodigo)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.txtqtddigitos)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txttipoLeitor)
        Me.Controls.Add(Me.a)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Cad_Equipamentos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Equipamentos"
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.Panel.ResumeLayout(False)
        Me.KryptonGroupBox2.Panel.PerformLayout()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupCatraca.ResumeLayout(False)
        Me.GroupCatraca.PerformLayout()
        Me.tbcMensagens.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.GroupLiberaSentidos.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupLiberaSentidos.Panel.ResumeLayout(False)
        Me.GroupLiberaSentidos.Panel.PerformLayout()
        CType(Me.GroupLiberaSentidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupLiberaSentidos.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.TabControl1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.Panel.ResumeLayout(False)
        Me.TabControl1.Panel.PerformLayout()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        CType(Me.dgvEquipamentosCadastrados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBox2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.Panel.ResumeLayout(False)
        CType(Me.GroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.gpbCaminhoSaida.ResumeLayout(False)
        Me.gpbCaminhoSaida.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
