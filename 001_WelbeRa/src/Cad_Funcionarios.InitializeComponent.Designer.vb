Partial Class Cad_Funcionarios
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Cad_Funcionarios))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.sfdImage = New System.Windows.Forms.SaveFileDialog
        Me.checkTodos = New System.Windows.Forms.CheckBox
        Me.lblEscala = New System.Windows.Forms.Label
        Me.lblQtdAcessos = New System.Windows.Forms.Label
        Me.lblTipoAcesso = New System.Windows.Forms.Label
        Me.checkEquipamento10 = New System.Windows.Forms.CheckBox
        Me.checkEquipamento9 = New System.Windows.Forms.CheckBox
        Me.checkEquipamento8 = New System.Windows.Forms.CheckBox
        Me.checkEquipamento7 = New System.Windows.Forms.CheckBox
        Me.checkEquipamento6 = New System.Windows.Forms.CheckBox
        Me.checkEquipamento5 = New System.Windows.Forms.CheckBox
        Me.checkEquipamento4 = New System.Windows.Forms.CheckBox
        Me.checkEquipamento3 = New System.Windows.Forms.CheckBox
        Me.checkEquipamento2 = New System.Windows.Forms.CheckBox
        Me.checkEquipamento1 = New System.Windows.Forms.CheckBox
        Me.cmbEscalaAcesso1 = New System.Windows.Forms.ComboBox
        Me.checkacesso1 = New System.Windows.Forms.RadioButton
        Me.cmbQtdAcessos1 = New System.Windows.Forms.ComboBox
        Me.cmbAcesso1 = New System.Windows.Forms.ComboBox
        Me.cmbEscalaAcesso2 = New System.Windows.Forms.ComboBox
        Me.checkacesso2 = New System.Windows.Forms.RadioButton
        Me.cmbQtdAcessos2 = New System.Windows.Forms.ComboBox
        Me.cmbAcesso2 = New System.Windows.Forms.ComboBox
        Me.cmbEscalaAcesso3 = New System.Windows.Forms.ComboBox
        Me.checkacesso3 = New System.Windows.Forms.RadioButton
        Me.cmbQtdAcessos3 = New System.Windows.Forms.ComboBox
        Me.cmbAcesso3 = New System.Windows.Forms.ComboBox
        Me.cmbEscalaAcesso4 = New System.Windows.Forms.ComboBox
        Me.checkacesso4 = New System.Windows.Forms.RadioButton
        Me.cmbQtdAcessos4 = New System.Windows.Forms.ComboBox
        Me.cmbAcesso4 = New System.Windows.Forms.ComboBox
        Me.cmbEscalaAcesso5 = New System.Windows.Forms.ComboBox
        Me.checkacesso5 = New System.Windows.Forms.RadioButton
        Me.cmbQtdAcessos5 = New System.Windows.Forms.ComboBox
        Me.cmbAcesso5 = New System.Windows.Forms.ComboBox
        Me.cmbEscalaAcesso6 = New System.Windows.Forms.ComboBox
        Me.checkacesso6 = New System.Windows.Forms.RadioButton
        Me.cmbQtdAcessos6 = New System.Windows.Forms.ComboBox
        Me.cmbAcesso6 = New System.Windows.Forms.ComboBox
        Me.cmbEscalaAcesso7 = New System.Windows.Forms.ComboBox
        Me.checkacesso7 = New System.Windows.Forms.RadioButton
        Me.cmbQtdAcessos7 = New System.Windows.Forms.ComboBox
        Me.cmbAcesso7 = New System.Windows.Forms.ComboBox
        Me.cmbEscalaAcesso8 = New System.Windows.Forms.ComboBox
        Me.checkacesso8 = New System.Windows.Forms.RadioButton
        Me.cmbQtdAcessos8 = New System.Windows.Forms.ComboBox
        Me.cmbAcesso8 = New System.Windows.Forms.ComboBox
        Me.cmbEscalaAcesso9 = New System.Windows.Forms.ComboBox
        Me.checkacesso9 = New System.Windows.Forms.RadioButton
        Me.cmbQtdAcessos9 = New System.Windows.Forms.ComboBox
        Me.cmbAcesso9 = New System.Windows.Forms.ComboBox
        Me.cmbEscalaAcesso10 = New System.Windows.Forms.ComboBox
        Me.checkacesso10 = New System.Windows.Forms.RadioButton
        Me.cmbQtdAcessos10 = New System.Windows.Forms.ComboBox
        Me.cmbAcesso10 = New System.Windows.Forms.ComboBox
        Me.Btncad_setor = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.setores = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.checkRecisao = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.dtpDataIni = New ComponentFactory.Krypton.Toolkit.KryptonDateTimePicker
        Me.lblInclusao = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.checkRecebeVisita = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.btnCadCartao = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnPesquisaCrachas = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.txtempresa = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txttrabalhaferiado = New System.Windows.Forms.TextBox
        Me.CodigoEscala = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtescala = New System.Windows.Forms.ComboBox
        Me.GroupHOcasional = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtdata = New System.Windows.Forms.DateTimePicker
        Me.txthora = New System.Windows.Forms.ComboBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.txtcracha = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnNovo = New System.Windows.Forms.ToolStripButton
        Me.btnAlterar = New System.Windows.Forms.ToolStripButton
        Me.btnSalvar = New System.Windows.Forms.ToolStripButton
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton
        Me.btnExcluir = New System.Windows.Forms.ToolStripButton
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.txtfiltro = New System.Windows.Forms.ComboBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.dgvFuncionariosCadastrados = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView
        Me.txtObservacao = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.lblObservacao = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.lblSetor = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.cmbSetor = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.lblQtdAcessoOcasional = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblHoraFimOcasional = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblHoraIniOcasional = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.dtpDataOcasional = New ComponentFactory.Krypton.Toolkit.KryptonDateTimePicker
        Me.dudQtdAcessos = New ComponentFactory.Krypton.Toolkit.KryptonDomainUpDown
        Me.cmbEquipamentos = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.btnExcluirOcasional = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.txtHoraFimOcasional = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
        Me.checkControlado = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.checkBloqueado = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.checkLiberado = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.txtHoraIniOcasional = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
        Me.dgvOcasional = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView
        Me.btnIncluirOcasional = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.txtmesPesquisa = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.txtanopesquisa = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.lblSexo = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.txtCelular2 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
        Me.txtCep = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
        Me.txtExpedicao = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
        Me.txtCpf = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
        Me.lblPai = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.lblMae = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.lblEstCivil = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.txtEstCivil = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txtRg = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txtEmail = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txtPis = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
        Me.txtCelular1 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
        Me.txtTelefone2 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
        Me.txtTelefone1 = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
        Me.txtEstado = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txtCidade = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txtBairro = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.lblPis = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.lblExpedicao = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.lblCpf = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.lblCelular2 = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.lblCelular1 = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.lblTelefone2 = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.lblTelefone1 = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.lblEndereco = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.lblEstado = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.lblCep = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.lblEmail = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.lblRg = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.lblBairro = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.lblCidade = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.lblNascimento = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.dtpNascimento = New ComponentFactory.Krypton.Toolkit.KryptonDateTimePicker
        Me.txtEndereco = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txtMae = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.txtPai = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.cmbSexo = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.KryptonWrapLabel27 = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.KryptonWrapLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.KryptonWrapLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.txtcracha_oca = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.txtdata_fim = New ComponentFactory.Krypton.Toolkit.KryptonDateTimePicker
        Me.txtdata_ini = New ComponentFactory.Krypton.Toolkit.KryptonDateTimePicker
        Me.btn_excluir_prov = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btn_incluir_prov = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonGroupBox6 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.DataGridView_Provisorios = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView
        Me.btnCapturar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnImagem = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.btnIniciar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonPanel2 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.chkOcultarDemitidos = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.btnBarra = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.txtPesquisa = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.btnPesquisa = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.hdkFuncionarios = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.KryptonGroupBox3 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.lblCartao = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.lblNome = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.txtCodigo = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.lblStatus = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.txtNome = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.cmbCartao = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.cmbStatusFunc = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.checkAntiReEntrada = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.lblCodigo = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.KryptonGroupBox5 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.btnCancel = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonGroupBox4 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.FotoFuncionario = New System.Windows.Forms.PictureBox
        Me.KryptonGroupBox2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.PageControl = New System.Windows.Forms.TabControl
        Me.Page1 = New System.Windows.Forms.TabPage
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.Page2 = New System.Windows.Forms.TabPage
        Me.Krypiton = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Page3 = New System.Windows.Forms.TabPage
        Me.KryptonPanel4 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.Page4 = New System.Windows.Forms.TabPage
        Me.KryptonPanel5 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.Page5 = New System.Windows.Forms.TabPage
        Me.KryptonPanel6 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.KryptonPanel7 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.lstDispositivos = New System.Windows.Forms.ListBox
        Me.checkponto9 = New System.Windows.Forms.CheckBox
        Me.KryptonContextMenu1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu
        Me.KryptonContextMenuItems2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
        Me.KryptonContextMenuItem1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
        Me.KryptonContextMenuItem2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
        Me.KryptonContextMenuCheckBox1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuCheckBox
        Me.Checkponto1 = New System.Windows.Forms.CheckBox
        Me.Checkponto2 = New System.Windows.Forms.CheckBox
        Me.Checkponto3 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.Checkponto4 = New System.Windows.Forms.CheckBox
        Me.Checkponto5 = New System.Windows.Forms.CheckBox
        Me.Checkponto6 = New System.Windows.Forms.CheckBox
        Me.Checkponto8 = New System.Windows.Forms.CheckBox
        Me.Checkponto10 = New System.Windows.Forms.CheckBox
        Me.Checkpont9 = New System.Windows.Forms.CheckBox
        Me.Checkponto7 = New System.Windows.Forms.CheckBox
        Me.empresas = New System.Windows.Forms.Button
        Me.ButtonSpecAny1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny
        Me.GroupHOcasional.SuspendLayout()
        Me.txtcracha.SuspendLayout()
        CType(Me.dgvFuncionariosCadastrados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSetor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEquipamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvOcasional, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmesPesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtanopesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSexo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcracha_oca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox6.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox6.Panel.SuspendLayout()
        Me.KryptonGroupBox6.SuspendLayout()
        CType(Me.DataGridView_Provisorios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel2.SuspendLayout()
        CType(Me.KryptonGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox3.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox3.Panel.SuspendLayout()
        Me.KryptonGroupBox3.SuspendLayout()
        CType(Me.cmbCartao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStatusFunc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox5.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox5.Panel.SuspendLayout()
        Me.KryptonGroupBox5.SuspendLayout()
        CType(Me.KryptonGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox4.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox4.Panel.SuspendLayout()
        Me.KryptonGroupBox4.SuspendLayout()
        CType(Me.FotoFuncionario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox2.Panel.SuspendLayout()
        Me.KryptonGroupBox2.SuspendLayout()
        Me.PageControl.SuspendLayout()
        Me.Page1.SuspendLayout()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        Me.Page2.SuspendLayout()
        CType(Me.Krypiton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Krypiton.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.Page3.SuspendLayout()
        CType(Me.KryptonPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel4.SuspendLayout()
        Me.Page4.SuspendLayout()
        CType(Me.KryptonPanel5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel5.SuspendLayout()
        Me.Page5.SuspendLayout()
        CType(Me.KryptonPanel6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel6.SuspendLayout()
        CType(Me.KryptonPanel7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        'sfdImage
        Me.sfdImage.FileName = "Webcam1"
        Me.sfdImage.Filter = "Bitmap|*.bmp"
        'checkTodos
        Me.checkTodos.AutoSize = True
        Me.checkTodos.BackColor = System.Drawing.Color.Transparent
        Me.checkTodos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkTodos.ForeColor = System.Drawing.Color.Black
        Me.checkTodos.Location = New System.Drawing.Point(5, 15)
        Me.checkTodos.Name = "checkTodos"
        Me.checkTodos.Size = New System.Drawing.Size(60, 17)
        Me.checkTodos.TabIndex = 1
        Me.checkTodos.Text = "Todos"
        Me.checkTodos.UseVisualStyleBackColor = False
        'lblEscala
        Me.lblEscala.AutoSize = True
        Me.lblEscala.BackColor = System.Drawing.Color.Transparent
        Me.lblEscala.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEscala.ForeColor = System.Drawing.Color.Black
        Me.lblEscala.Location = New System.Drawing.Point(399, 16)
        Me.lblEscala.Name = "lblEscala"
        Me.lblEscala.Size = New System.Drawing.Size(42, 13)
        Me.lblEscala.TabIndex = 21
        Me.lblEscala.Text = "Escala"
        'lblQtdAcessos
        Me.lblQtdAcessos.AutoSize = True
        Me.lblQtdAcessos.BackColor = System.Drawing.Color.Transparent
        Me.lblQtdAcessos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdAcessos.ForeColor = System.Drawing.Color.Black
        Me.lblQtdAcessos.Location = New System.Drawing.Point(318, 16)
        Me.lblQtdAcessos.Name = "lblQtdAcessos"
        Me.lblQtdAcessos.Size = New System.Drawing.Size(79, 13)
        Me.lblQtdAcessos.TabIndex = 20
        Me.lblQtdAcessos.Text = "Qtd. Acessos"
        'lblTipoAcesso
        Me.lblTipoAcesso.AutoSize = True
        Me.lblTipoAcesso.BackColor = System.Drawing.Color.Transparent
        Me.lblTipoAcesso.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoAcesso.ForeColor = System.Drawing.Color.Black
        Me.lblTipoAcesso.Location = New System.Drawing.Point(214, 15)
        Me.lblTipoAcesso.Name = "lblTipoAcesso"
        Me.lblTipoAcesso.Size = New System.Drawing.Size(74, 13)
        Me.lblTipoAcesso.TabIndex = 0
        Me.lblTipoAcesso.Text = "Tipo Acesso"
        'checkEquipamento10
        Me.checkEquipamento10.AutoSize = True
        Me.checkEquipamento10.BackColor = System.Drawing.Color.Transparent
        Me.checkEquipamento10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkEquipamento10.ForeColor = System.Drawing.Color.Black
        Me.checkEquipamento10.Location = New System.Drawing.Point(20, 262)
        Me.checkEquipamento10.Name = "checkEquipamento10"
        Me.checkEquipamento10.Size = New System.Drawing.Size(15, 14)
        Me.checkEquipamento10.TabIndex = 11
        Me.checkEquipamento10.UseVisualStyleBackColor = False
        Me.checkEquipamento10.Visible = False
        'checkEquipamento9
        Me.checkEquipamento9.AutoSize = True
        Me.checkEquipamento9.BackColor = System.Drawing.Color.Transparent
        Me.checkEquipamento9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkEquipamento9.ForeColor = System.Drawing.Color.Black
        Me.checkEquipamento9.Location = New System.Drawing.Point(20, 237)
        Me.checkEquipamento9.Name = "checkEquipamento9"
        Me.checkEquipamento9.Size = New System.Drawing.Size(15, 14)
        Me.checkEquipamento9.TabIndex = 10
        Me.checkEquipamento9.UseVisualStyleBackColor = False
        Me.checkEquipamento9.Visible = False
        'checkEquipamento8
        Me.checkEquipamento8.AutoSize = True
        Me.checkEquipamento8.BackColor = System.Drawing.Color.Transparent
        Me.checkEquipamento8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkEquipamento8.ForeColor = System.Drawing.Color.Black
        Me.checkEquipamento8.Location = New System.Drawing.Point(20, 212)
        Me.checkEquipamento8.Name = "checkEquipamento8"
        Me.checkEquipamento8.Size = New System.Drawing.Size(15, 14)
        Me.checkEquipamento8.TabIndex = 9
        Me.checkEquipamento8.UseVisualStyleBackColor = False
        Me.checkEquipamento8.Visible = False
        'checkEquipamento7
        Me.checkEquipamento7.AutoSize = True
        Me.checkEquipamento7.BackColor = System.Drawing.Color.Transparent
        Me.checkEquipamento7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkEquipamento7.ForeColor = System.Drawing.Color.Black
        Me.checkEquipamento7.Location = New System.Drawing.Point(20, 186)
        Me.checkEquipamento7.Name = "checkEquipamento7"
        Me.checkEquipamento7.Size = New System.Drawing.Size(15, 14)
        Me.checkEquipamento7.TabIndex = 8
        Me.checkEquipamento7.UseVisualStyleBackColor = False
        Me.checkEquipamento7.Visible = False
        'checkEquipamento6
        Me.checkEquipamento6.AutoSize = True
        Me.checkEquipamento6.BackColor = System.Drawing.Color.Transparent
        Me.checkEquipamento6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkEquipamento6.ForeColor = System.Drawing.Color.Black
        Me.checkEquipamento6.Location = New System.Drawing.Point(20, 161)
        Me.checkEquipamento6.Name = "checkEquipamento6"
        Me.checkEquipamento6.Size = New System.Drawing.Size(15, 14)
        Me.checkEquipamento6.TabIndex = 7
        Me.checkEquipamento6.UseVisualStyleBackColor = False
        Me.checkEquipamento6.Visible = False
        'checkEquipamento5
        Me.checkEquipamento5.AutoSize = True
        Me.checkEquipamento5.BackColor = System.Drawing.Color.Transparent
        Me.checkEquipamento5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkEquipamento5.ForeColor = System.Drawing.Color.Black
        Me.checkEquipamento5.Location = New System.Drawing.Point(20, 137)
        Me.checkEquipamento5.Name = "checkEquipamento5"
        Me.checkEquipamento5.Size = New System.Drawing.Size(15, 14)
        Me.checkEquipamento5.TabIndex = 6
        Me.checkEquipamento5.UseVisualStyleBackColor = False
        Me.checkEquipamento5.Visible = False
        'checkEquipamento4
        Me.checkEquipamento4.AutoSize = True
        Me.checkEquipamento4.BackColor = System.Drawing.Color.Transparent
        Me.checkEquipamento4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkEquipamento4.ForeColor = System.Drawing.Color.Black
        Me.checkEquipamento4.Location = New System.Drawing.Point(20, 112)
        Me.checkEquipamento4.Name = "checkEquipamento4"
        Me.checkEquipamento4.Size = New System.Drawing.Size(15, 14)
        Me.checkEquipamento4.TabIndex = 5
        Me.checkEquipamento4.UseVisualStyleBackColor = False
        Me.checkEquipamento4.Visible = False
        'checkEquipamento3
        Me.checkEquipamento3.AutoSize = True
        Me.checkEquipamento3.BackColor = System.Drawing.Color.Transparent
        Me.checkEquipamento3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkEquipamento3.ForeColor = System.Drawing.Color.Black
        Me.checkEquipamento3.Location = New System.Drawing.Point(20, 88)
        Me.checkEquipamento3.Name = "checkEquipamento3"
        Me.checkEquipamento3.Size = New System.Drawing.Size(15, 14)
        Me.checkEquipamento3.TabIndex = 4
        Me.checkEquipamento3.UseVisualStyleBackColor = False
        Me.checkEquipamento3.Visible = False
        'checkEquipamento2
        Me.checkEquipamento2.AutoSize = True
        Me.checkEquipamento2.BackColor = System.Drawing.Color.Transparent
        Me.checkEquipamento2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkEquipamento2.ForeColor = System.Drawing.Color.Black
        Me.checkEquipamento2.Location = New System.Drawing.Point(20, 64)
        Me.checkEquipamento2.Name = "checkEquipamento2"
        Me.checkEquipamento2.Size = New System.Drawing.Size(15, 14)
        Me.checkEquipamento2.TabIndex = 3
        Me.checkEquipamento2.UseVisualStyleBackColor = False
        Me.checkEquipamento2.Visible = False
        'checkEquipamento1
        Me.checkEquipamento1.AutoSize = True
        Me.checkEquipamento1.BackColor = System.Drawing.Color.Transparent
        Me.checkEquipamento1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkEquipamento1.ForeColor = System.Drawing.Color.Black
        Me.checkEquipamento1.Location = New System.Drawing.Point(20, 38)
        Me.checkEquipamento1.Name = "checkEquipamento1"
        Me.checkEquipamento1.Size = New System.Drawing.Size(15, 14)
        Me.checkEquipamento1.TabIndex = 2
        Me.checkEquipamento1.UseVisualStyleBackColor = False
        Me.checkEquipamento1.Visible = False
        'cmbEscalaAcesso1
        Me.cmbEscalaAcesso1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEscalaAcesso1.Location = New System.Drawing.Point(399, 38)
        Me.cmbEscalaAcesso1.Name = "cmbEscalaAcesso1"
        Me.cmbEscalaAcesso1.Size = New System.Drawing.Size(148, 21)
        Me.cmbEscalaAcesso1.TabIndex = 42
        Me.cmbEscalaAcesso1.Visible = False
        'checkacesso1
        Me.checkacesso1.AutoSize = True
        Me.checkacesso1.BackColor = System.Drawing.Color.Transparent
        Me.checkacesso1.ForeColor = System.Drawing.SystemColors.Desktop
        Me.checkacesso1.Location = New System.Drawing.Point(5, 8)
        Me.checkacesso1.Name = "checkacesso1"
        Me.checkacesso1.Size = New System.Drawing.Size(59, 17)
        Me.checkacesso1.TabIndex = 32
        Me.checkacesso1.TabStop = True
        Me.checkacesso1.Text = "Acesso"
        Me.checkacesso1.UseVisualStyleBackColor = False
        Me.checkacesso1.Visible = False
        'cmbQtdAcessos1
        Me.cmbQtdAcessos1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQtdAcessos1.Enabled = False
        Me.cmbQtdAcessos1.FormattingEnabled = True
        Me.cmbQtdAcessos1.Items.AddRange(New Object() {"Liv", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cmbQtdAcessos1.Location = New System.Drawing.Point(318, 37)
        Me.cmbQtdAcessos1.Name = "cmbQtdAcessos1"
        Me.cmbQtdAcessos1.Size = New System.Drawing.Size(47, 21)
        Me.cmbQtdAcessos1.TabIndex = 22
        Me.cmbQtdAcessos1.Visible = False
        'cmbAcesso1
        Me.cmbAcesso1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAcesso1.FormattingEnabled = True
        Me.cmbAcesso1.Items.AddRange(New Object() {"", "Controlada", "Livre"})
        Me.cmbAcesso1.Location = New System.Drawing.Point(214, 37)
        Me.cmbAcesso1.Name = "cmbAcesso1"
        Me.cmbAcesso1.Size = New System.Drawing.Size(97, 21)
        Me.cmbAcesso1.Sorted = True
        Me.cmbAcesso1.TabIndex = 12
        Me.cmbAcesso1.Visible = False
        'cmbEscalaAcesso2
        Me.cmbEscalaAcesso2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEscalaAcesso2.Location = New System.Drawing.Point(399, 62)
        Me.cmbEscalaAcesso2.Name = "cmbEscalaAcesso2"
        Me.cmbEscalaAcesso2.Size = New System.Drawing.Size(148, 21)
        Me.cmbEscalaAcesso2.TabIndex = 43
        Me.cmbEscalaAcesso2.Visible = False
        'checkacesso2
        Me.checkacesso2.AutoSize = True
        Me.checkacesso2.BackColor = System.Drawing.Color.Transparent
        Me.checkacesso2.ForeColor = System.Drawing.SystemColors.Desktop
        Me.checkacesso2.Location = New System.Drawing.Point(4, 8)
        Me.checkacesso2.Name = "checkacesso2"
        Me.checkacesso2.Size = New System.Drawing.Size(59, 17)
        Me.checkacesso2.TabIndex = 33
        Me.checkacesso2.Text = "Acesso"
        Me.checkacesso2.UseVisualStyleBackColor = False
        Me.checkacesso2.Visible = False
        'cmbQtdAcessos2
        Me.cmbQtdAcessos2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQtdAcessos2.Enabled = False
        Me.cmbQtdAcessos2.FormattingEnabled = True
        Me.cmbQtdAcessos2.Items.AddRange(New Object() {"Liv", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cmbQtdAcessos2.Location = New System.Drawing.Point(318, 61)
        Me.cmbQtdAcessos2.Name = "cmbQtdAcessos2"
        Me.cmbQtdAcessos2.Size = New System.Drawing.Size(47, 21)
        Me.cmbQtdAcessos2.TabIndex = 23
        Me.cmbQtdAcessos2.Visible = False
        'cmbAcesso2
        Me.cmbAcesso2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAcesso2.FormattingEnabled = True
        Me.cmbAcesso2.Items.AddRange(New Object() {"", "Controlada", "Livre"})
        Me.cmbAcesso2.Location = New System.Drawing.Point(214, 60)
        Me.cmbAcesso2.Name = "cmbAcesso2"
        Me.cmbAcesso2.Size = New System.Drawing.Size(97, 21)
        Me.cmbAcesso2.Sorted = True
        Me.cmbAcesso2.TabIndex = 13
        Me.cmbAcesso2.Visible = False
        'cmbEscalaAcesso3
        Me.cmbEscalaAcesso3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEscalaAcesso3.Location = New System.Drawing.Point(399, 86)
        Me.cmbEscalaAcesso3.Name = "cmbEscalaAcesso3"
        Me.cmbEscalaAcesso3.Size = New System.Drawing.Size(148, 21)
        Me.cmbEscalaAcesso3.TabIndex = 44
        Me.cmbEscalaAcesso3.Visible = False
        'checkacesso3
        Me.checkacesso3.AutoSize = True
        Me.checkacesso3.BackColor = System.Drawing.Color.Transparent
        Me.checkacesso3.ForeColor = System.Drawing.SystemColors.Desktop
        Me.checkacesso3.Location = New System.Drawing.Point(4, 8)
        Me.checkacesso3.Name = "checkacesso3"
        Me.checkacesso3.Size = New System.Drawing.Size(59, 17)
        Me.checkacesso3.TabIndex = 34
        Me.checkacesso3.TabStop = True
        Me.checkacesso3.Text = "Acesso"
        Me.checkacesso3.UseVisualStyleBackColor = False
        Me.checkacesso3.Visible = False
        'cmbQtdAcessos3
        Me.cmbQtdAcessos3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQtdAcessos3.Enabled = False
        Me.cmbQtdAcessos3.FormattingEnabled = True
        Me.cmbQtdAcessos3.Items.AddRange(New Object() {"Liv", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cmbQtdAcessos3.Location = New System.Drawing.Point(318, 85)
        Me.cmbQtdAcessos3.Name = "cmbQtdAcessos3"
        Me.cmbQtdAcessos3.Size = New System.Drawing.Size(47, 21)
        Me.cmbQtdAcessos3.TabIndex = 24
        Me.cmbQtdAcessos3.Visible = False
        'cmbAcesso3
        Me.cmbAcesso3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAcesso3.FormattingEnabled = True
        Me.cmbAcesso3.Items.AddRange(New Object() {"", "Controlada", "Livre"})
        Me.cmbAcesso3.Location = New System.Drawing.Point(214, 85)
        Me.cmbAcesso3.Name = "cmbAcesso3"
        Me.cmbAcesso3.Size = New System.Drawing.Size(97, 21)
        Me.cmbAcesso3.Sorted = True
        Me.cmbAcesso3.TabIndex = 14
        Me.cmbAcesso3.Visible = False
        'cmbEscalaAcesso4
        Me.cmbEscalaAcesso4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEscalaAcesso4.Location = New System.Drawing.Point(399, 110)
        Me.cmbEscalaAcesso4.Name = "cmbEscalaAcesso4"
        Me.cmbEscalaAcesso4.Size = New System.Drawing.Size(148, 21)
        Me.cmbEscalaAcesso4.TabIndex = 45
        Me.cmbEscalaAcesso4.Visible = False
        'checkacesso4
        Me.checkacesso4.AutoSize = True
        Me.checkacesso4.BackColor = System.Drawing.Color.Transparent
        Me.checkacesso4.ForeColor = System.Drawing.SystemColors.Desktop
        Me.checkacesso4.Location = New System.Drawing.Point(4, 8)
        Me.checkacesso4.Name = "checkacesso4"
        Me.checkacesso4.Size = New System.Drawing.Size(59, 17)
        Me.checkacesso4.TabIndex = 35
        Me.checkacesso4.TabStop = True
        Me.checkacesso4.Text = "Acesso"
        Me.checkacesso4.UseVisualStyleBackColor = False
        Me.checkacesso4.Visible = False
        'cmbQtdAcessos4
        Me.cmbQtdAcessos4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQtdAcessos4.Enabled = False
        Me.cmbQtdAcessos4.FormattingEnabled = True
        Me.cmbQtdAcessos4.Items.AddRange(New Object() {"Liv", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cmbQtdAcessos4.Location = New System.Drawing.Point(318, 109)
        Me.cmbQtdAcessos4.Name = "cmbQtdAcessos4"
        Me.cmbQtdAcessos4.Size = New System.Drawing.Size(47, 21)
        Me.cmbQtdAcessos4.TabIndex = 25
        Me.cmbQtdAcessos4.Visible = False
        'cmbAcesso4
        Me.cmbAcesso4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAcesso4.FormattingEnabled = True
        Me.cmbAcesso4.Items.AddRange(New Object() {"", "Controlada", "Livre"})
        Me.cmbAcesso4.Location = New System.Drawing.Point(214, 109)
        Me.cmbAcesso4.Name = "cmbAcesso4"
        Me.cmbAcesso4.Size = New System.Drawing.Size(97, 21)
        Me.cmbAcesso4.Sorted = True
        Me.cmbAcesso4.TabIndex = 15
        Me.cmbAcesso4.Visible = False
        'cmbEscalaAcesso5
        Me.cmbEscalaAcesso5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEscalaAcesso5.Location = New System.Drawing.Point(399, 134)
        Me.cmbEscalaAcesso5.Name = "cmbEscalaAcesso5"
        Me.cmbEscalaAcesso5.Size = New System.Drawing.Size(148, 21)
        Me.cmbEscalaAcesso5.TabIndex = 46
        Me.cmbEscalaAcesso5.Visible = False
        'checkacesso5
        Me.checkacesso5.AutoSize = True
        Me.checkacesso5.BackColor = System.Drawing.Color.Transparent
        Me.checkacesso5.ForeColor = System.Drawing.SystemColors.Desktop
        Me.checkacesso5.Location = New System.Drawing.Point(4, 8)
        Me.checkacesso5.Name = "checkacesso5"
        Me.checkacesso5.Size = New System.Drawing.Size(59, 17)
        Me.checkacesso5.TabIndex = 36
        Me.checkacesso5.TabStop = True
        Me.checkacesso5.Text = "Acesso"
        Me.checkacesso5.UseVisualStyleBackColor = False
        Me.checkacesso5.Visible = False
        'cmbQtdAcessos5
        Me.cmbQtdAcessos5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQtdAcessos5.Enabled = False
        Me.cmbQtdAcessos5.FormattingEnabled = True
        Me.cmbQtdAcessos5.Items.AddRange(New Object() {"Liv", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cmbQtdAcessos5.Location = New System.Drawing.Point(318, 133)
        Me.cmbQtdAcessos5.Name = "cmbQtdAcessos5"
        Me.cmbQtdAcessos5.Size = New System.Drawing.Size(47, 21)
        Me.cmbQtdAcessos5.TabIndex = 26
        Me.cmbQtdAcessos5.Visible = False
        'cmbAcesso5
        Me.cmbAcesso5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAcesso5.FormattingEnabled = True
        Me.cmbAcesso5.Items.AddRange(New Object() {"", "Controlada", "Livre"})
        Me.cmbAcesso5.Location = New System.Drawing.Point(214, 133)
        Me.cmbAcesso5.Name = "cmbAcesso5"
        Me.cmbAcesso5.Size = New System.Drawing.Size(97, 21)
        Me.cmbAcesso5.Sorted = True
        Me.cmbAcesso5.TabIndex = 16
        Me.cmbAcesso5.Visible = False
        'cmbEscalaAcesso6
        Me.cmbEscalaAcesso6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEscalaAcesso6.Location = New System.Drawing.Point(399, 158)
        Me.cmbEscalaAcesso6.Name = "cmbEscalaAcesso6"
        Me.cmbEscalaAcesso6.Size = New System.Drawing.Size(148, 21)
        Me.cmbEscalaAcesso6.TabIndex = 47
        Me.cmbEscalaAcesso6.Visible = False
        'checkacesso6
        Me.checkacesso6.AutoSize = True
        Me.checkacesso6.BackColor = System.Drawing.Color.Transparent
        Me.checkacesso6.ForeColor = System.Drawing.SystemColors.Desktop
        Me.checkacesso6.Location = New System.Drawing.Point(4, 8)
        Me.checkacesso6.Name = "checkacesso6"
        Me.checkacesso6.Size = New System.Drawing.Size(59, 17)
        Me.checkacesso6.TabIndex = 37
        Me.checkacesso6.TabStop = True
        Me.checkacesso6.Text = "Acesso"
        Me.checkacesso6.UseVisualStyleBackColor = False
        Me.checkacesso6.Visible = False
        'cmbQtdAcessos6
        Me.cmbQtdAcessos6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQtdAcessos6.Enabled = False
        Me.cmbQtdAcessos6.FormattingEnabled = True
        Me.cmbQtdAcessos6.Items.AddRange(New Object() {"Liv", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cmbQtdAcessos6.Location = New System.Drawing.Point(318, 157)
        Me.cmbQtdAcessos6.Name = "cmbQtdAcessos6"
        Me.cmbQtdAcessos6.Size = New System.Drawing.Size(47, 21)
        Me.cmbQtdAcessos6.TabIndex = 27
        Me.cmbQtdAcessos6.Visible = False
        'cmbAcesso6
        Me.cmbAcesso6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAcesso6.FormattingEnabled = True
        Me.cmbAcesso6.Items.AddRange(New Object() {"", "Controlada", "Livre"})
        Me.cmbAcesso6.Location = New System.Drawing.Point(214, 157)
        Me.cmbAcesso6.Name = "cmbAcesso6"
        Me.cmbAcesso6.Size = New System.Drawing.Size(97, 21)
        Me.cmbAcesso6.Sorted = True
        Me.cmbAcesso6.TabIndex = 17
        Me.cmbAcesso6.Visible = False
        'cmbEscalaAcesso7
        Me.cmbEscalaAcesso7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEscalaAcesso7.Location = New System.Drawing.Point(399, 182)
        Me.cmbEscalaAcesso7.Name = "cmbEscalaAcesso7"
        Me.cmbEscalaAcesso7.Size = New System.Drawing.Size(148, 21)
        Me.cmbEscalaAcesso7.TabIndex = 48
        Me.cmbEscalaAcesso7.Visible = False
        'checkacesso7
        Me.checkacesso7.AutoSize = True
        Me.checkacesso7.BackColor = System.Drawing.Color.Transparent
        Me.checkacesso7.ForeColor = System.Drawing.SystemColors.Desktop
        Me.checkacesso7.Location = New System.Drawing.Point(4, 8)
        Me.checkacesso7.Name = "checkacesso7"
        Me.checkacesso7.Size = New System.Drawing.Size(59, 17)
        Me.checkacesso7.TabIndex = 38
        Me.checkacesso7.TabStop = True
        Me.checkacesso7.Text = "Acesso"
        Me.checkacesso7.UseVisualStyleBackColor = False
        Me.checkacesso7.Visible = False
        'cmbQtdAcessos7
        Me.cmbQtdAcessos7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQtdAcessos7.Enabled = False
        Me.cmbQtdAcessos7.FormattingEnabled = True
        Me.cmbQtdAcessos7.Items.AddRange(New Object() {"Liv", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cmbQtdAcessos7.Location = New System.Drawing.Point(318, 181)
        Me.cmbQtdAcessos7.Name = "cmbQtdAcessos7"
        Me.cmbQtdAcessos7.Size = New System.Drawing.Size(47, 21)
        Me.cmbQtdAcessos7.TabIndex = 28
        Me.cmbQtdAcessos7.Visible = False
        'cmbAcesso7
        Me.cmbAcesso7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAcesso7.FormattingEnabled = True
        Me.cmbAcesso7.Items.AddRange(New Object() {"", "Controlada", "Livre"})
        Me.cmbAcesso7.Location = New System.Drawing.Point(214, 181)
        Me.cmbAcesso7.Name = "cmbAcesso7"
        Me.cmbAcesso7.Size = New System.Drawing.Size(97, 21)
        Me.cmbAcesso7.Sorted = True
        Me.cmbAcesso7.TabIndex = 18
        Me.cmbAcesso7.Visible = False
        'cmbEscalaAcesso8
        Me.cmbEscalaAcesso8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEscalaAcesso8.Location = New System.Drawing.Point(399, 206)
        Me.cmbEscalaAcesso8.Name = "cmbEscalaAcesso8"
        Me.cmbEscalaAcesso8.Size = New System.Drawing.Size(148, 21)
        Me.cmbEscalaAcesso8.TabIndex = 49
        Me.cmbEscalaAcesso8.Visible = False
        'checkacesso8
        Me.checkacesso8.AutoSize = True
        Me.checkacesso8.BackColor = System.Drawing.Color.Transparent
        Me.checkacesso8.ForeColor = System.Drawing.SystemColors.Desktop
        Me.checkacesso8.Location = New System.Drawing.Point(4, 8)
        Me.checkacesso8.Name = "checkacesso8"
        Me.checkacesso8.Size = New System.Drawing.Size(59, 17)
        Me.checkacesso8.TabIndex = 39
        Me.checkacesso8.TabStop = True
        Me.checkacesso8.Text = "Acesso"
        Me.checkacesso8.UseVisualStyleBackColor = False
        Me.checkacesso8.Visible = False
        'cmbQtdAcessos8
        Me.cmbQtdAcessos8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQtdAcessos8.Enabled = False
        Me.cmbQtdAcessos8.FormattingEnabled = True
        Me.cmbQtdAcessos8.Items.AddRange(New Object() {"Liv", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cmbQtdAcessos8.Location = New System.Drawing.Point(318, 205)
        Me.cmbQtdAcessos8.Name = "cmbQtdAcessos8"
        Me.cmbQtdAcessos8.Size = New System.Drawing.Size(47, 21)
        Me.cmbQtdAcessos8.TabIndex = 29
        Me.cmbQtdAcessos8.Visible = False
        'cmbAcesso8
        Me.cmbAcesso8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAcesso8.FormattingEnabled = True
        Me.cmbAcesso8.Items.AddRange(New Object() {"", "Controlada", "Livre"})
        Me.cmbAcesso8.Location = New System.Drawing.Point(214, 205)
        Me.cmbAcesso8.Name = "cmbAcesso8"
        Me.cmbAcesso8.Size = New System.Drawing.Size(97, 21)
        Me.cmbAcesso8.Sorted = True
        Me.cmbAcesso8.TabIndex = 19
        Me.cmbAcesso8.Visible = False
        'cmbEscalaAcesso9
        Me.cmbEscalaAcesso9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEscalaAcesso9.Location = New System.Drawing.Point(399, 230)
        Me.cmbEscalaAcesso9.Name = "cmbEscalaAcesso9"
        Me.cmbEscalaAcesso9.Size = New System.Drawing.Size(148, 21)
        Me.cmbEscalaAcesso9.TabIndex = 50
        Me.cmbEscalaAcesso9.Visible = False
        'checkacesso9
        Me.checkacesso9.AutoSize = True
        Me.checkacesso9.BackColor = System.Drawing.Color.Transparent
        Me.checkacesso9.ForeColor = System.Drawing.SystemColors.Desktop
        Me.checkacesso9.Location = New System.Drawing.Point(4, 8)
        Me.checkacesso9.Name = "checkacesso9"
        Me.checkacesso9.Size = New System.Drawing.Size(59, 17)
        Me.checkacesso9.TabIndex = 40
        Me.checkacesso9.TabStop = True
        Me.checkacesso9.Text = "Acesso"
        Me.checkacesso9.UseVisualStyleBackColor = False
        Me.checkacesso9.Visible = False
        'cmbQtdAcessos9
        Me.cmbQtdAcessos9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQtdAcessos9.Enabled = False
        Me.cmbQtdAcessos9.FormattingEnabled = True
        Me.cmbQtdAcessos9.Items.AddRange(New Object() {"Liv", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cmbQtdAcessos9.Location = New System.Drawing.Point(318, 229)
        Me.cmbQtdAcessos9.Name = "cmbQtdAcessos9"
        Me.cmbQtdAcessos9.Size = New System.Drawing.Size(47, 21)
        Me.cmbQtdAcessos9.TabIndex = 30
        Me.cmbQtdAcessos9.Visible = False
        'cmbAcesso9
        Me.cmbAcesso9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAcesso9.FormattingEnabled = True
        Me.cmbAcesso9.Items.AddRange(New Object() {"", "Controlada", "Livre"})
        Me.cmbAcesso9.Location = New System.Drawing.Point(214, 229)
        Me.cmbAcesso9.Name = "cmbAcesso9"
        Me.cmbAcesso9.Size = New System.Drawing.Size(97, 21)
        Me.cmbAcesso9.Sorted = True
        Me.cmbAcesso9.TabIndex = 20
        Me.cmbAcesso9.Visible = False
        'cmbEscalaAcesso10
        Me.cmbEscalaAcesso10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEscalaAcesso10.Location = New System.Drawing.Point(399, 254)
        Me.cmbEscalaAcesso10.Name = "cmbEscalaAcesso10"
        Me.cmbEscalaAcesso10.Size = New System.Drawing.Size(148, 21)
        Me.cmbEscalaAcesso10.TabIndex = 41
        Me.cmbEscalaAcesso10.Visible = False
        'checkacesso10
        Me.checkacesso10.AutoSize = True
        Me.checkacesso10.BackColor = System.Drawing.Color.Transparent
        Me.checkacesso10.ForeColor = System.Drawing.SystemColors.Desktop
        Me.checkacesso10.Location = New System.Drawing.Point(4, 8)
        Me.checkacesso10.Name = "checkacesso10"
        Me.checkacesso10.Size = New System.Drawing.Size(59, 17)
        Me.checkacesso10.TabIndex = 41
        Me.checkacesso10.TabStop = True
        Me.checkacesso10.Text = "Acesso"
        Me.checkacesso10.UseVisualStyleBackColor = False
        Me.checkacesso10.Visible = False
        'cmbQtdAcessos10
        Me.cmbQtdAcessos10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQtdAcessos10.Enabled = False
        Me.cmbQtdAcessos10.FormattingEnabled = True
        Me.cmbQtdAcessos10.Items.AddRange(New Object() {"Liv", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cmbQtdAcessos10.Location = New System.Drawing.Point(318, 253)
        Me.cmbQtdAcessos10.Name = "cmbQtdAcessos10"
        Me.cmbQtdAcessos10.Size = New System.Drawing.Size(47, 21)
        Me.cmbQtdAcessos10.TabIndex = 31
        Me.cmbQtdAcessos10.Visible = False
        'cmbAcesso10
        Me.cmbAcesso10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAcesso10.FormattingEnabled = True
        Me.cmbAcesso10.Items.AddRange(New Object() {"", "Controlada", "Livre"})
        Me.cmbAcesso10.Location = New System.Drawing.Point(214, 253)
        Me.cmbAcesso10.Name = "cmbAcesso10"
        Me.cmbAcesso10.Size = New System.Drawing.Size(97, 21)
        Me.cmbAcesso10.Sorted = True
        Me.cmbAcesso10.TabIndex = 21
        Me.cmbAcesso10.Visible = False
        'Btncad_setor
        Me.Btncad_setor.AutoSize = True
        Me.Btncad_setor.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.Btncad_setor.Location = New System.Drawing.Point(295, 23)
        Me.Btncad_setor.Name = "Btncad_setor"
        Me.Btncad_setor.Size = New System.Drawing.Size(23, 23)
        Me.Btncad_setor.TabIndex = 81
        Me.Btncad_setor.Values.Image = CType(resources.GetObject("Btncad_setor.Values.Image"), System.Drawing.Image)
        Me.Btncad_setor.Values.Text = ""
        'setores
        Me.setores.AutoSize = True
        Me.setores.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.setores.Location = New System.Drawing.Point(271, 23)
        Me.setores.Name = "setores"
        Me.setores.Size = New System.Drawing.Size(23, 23)
        Me.setores.TabIndex = 80
        Me.setores.Values.Image = CType(resources.GetObject("setores.Values.Image"), System.Drawing.Image)
        Me.setores.Values.Text = ""
        'checkRecisao
        Me.checkRecisao.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkRecisao.Location = New System.Drawing.Point(194, 53)
        Me.checkRecisao.Name = "checkRecisao"
        Me.checkRecisao.Size = New System.Drawing.Size(99, 20)
        Me.checkRecisao.TabIndex = 2
        Me.checkRecisao.Text = "Desligamento"
        Me.checkRecisao.Values.Text = "Desligamento"
        'dtpDataIni
        Me.dtpDataIni.Enabled = False
        Me.dtpDataIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataIni.Location = New System.Drawing.Point(84, 53)
        Me.dtpDataIni.Name = "dtpDataIni"
        Me.dtpDataIni.Size = New System.Drawing.Size(104, 21)
        Me.dtpDataIni.TabIndex = 1
        'lblInclusao
        Me.lblInclusao.Location = New System.Drawing.Point(27, 56)
        Me.lblInclusao.Name = "lblInclusao"
        Me.lblInclusao.Size = New System.Drawing.Size(55, 20)
        Me.lblInclusao.TabIndex = 37
        Me.lblInclusao.Values.Text = "Inclusão"
        'checkRecebeVisita
        Me.checkRecebeVisita.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkRecebeVisita.Location = New System.Drawing.Point(84, 102)
        Me.checkRecebeVisita.Name = "checkRecebeVisita"
        Me.checkRecebeVisita.Size = New System.Drawing.Size(101, 20)
        Me.checkRecebeVisita.TabIndex = 4
        Me.checkRecebeVisita.Text = "Recebe Visitas"
        Me.checkRecebeVisita.Values.Text = "Recebe Visitas"
        'btnCadCartao
        Me.btnCadCartao.AutoSize = True
        Me.btnCadCartao.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnCadCartao.Location = New System.Drawing.Point(242, 67)
        Me.btnCadCartao.Name = "btnCadCartao"
        Me.btnCadCartao.Size = New System.Drawing.Size(23, 23)
        Me.btnCadCartao.TabIndex = 4
        Me.btnCadCartao.Values.Image = CType(resources.GetObject("btnCadCartao.Values.Image"), System.Drawing.Image)
        Me.btnCadCartao.Values.Text = ""
        'btnPesquisaCrachas
        Me.btnPesquisaCrachas.AutoSize = True
        Me.btnPesquisaCrachas.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.LowProfile
        Me.btnPesquisaCrachas.Location = New System.Drawing.Point(214, 67)
        Me.btnPesquisaCrachas.Name = "btnPesquisaCrachas"
        Me.btnPesquisaCrachas.Size = New System.Drawing.Size(23, 23)
        Me.btnPesquisaCrachas.TabIndex = 3
        Me.btnPesquisaCrachas.Values.Image = CType(resources.GetObject("btnPesquisaCrachas.Values.Image"), System.Drawing.Image)
        Me.btnPesquisaCrachas.Values.Text = ""
        'txtempresa
        Me.txtempresa.FormattingEnabled = True
        Me.txtempresa.Location = New System.Drawing.Point(223, 870)
        Me.txtempresa.Name = "txtempresa"
        Me.txtempresa.Size = New System.Drawing.Size(187, 21)
        Me.txtempresa.TabIndex = 69
        Me.txtempresa.Visible = False
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(115, 853)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 70
        Me.Label4.Text = "Empresa"
        Me.Label4.Visible = False
        'txttrabalhaferiado
        Me.txttrabalhaferiado.Location = New System.Drawing.Point(282, 875)
        Me.txttrabalhaferiado.Name = "txttrabalhaferiado"
        Me.txttrabalhaferiado.Size = New System.Drawing.Size(100, 21)
        Me.txttrabalhaferiado.TabIndex = 41
        Me.txttrabalhaferiado.Visible = False
        'CodigoEscala
        Me.CodigoEscala.Location = New System.Drawing.Point(356, 874)
        Me.CodigoEscala.Name = "CodigoEscala"
        Me.CodigoEscala.Size = New System.Drawing.Size(71, 21)
        Me.CodigoEscala.TabIndex = 40
        Me.CodigoEscala.Visible = False
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(313, 900)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "Escala"
        Me.Label2.Visible = False
        'txtescala
        Me.txtescala.FormattingEnabled = True
        Me.txtescala.Location = New System.Drawing.Point(139, 871)
        Me.txtescala.Name = "txtescala"
        Me.txtescala.Size = New System.Drawing.Size(307, 21)
        Me.txtescala.TabIndex = 3
        Me.txtescala.Visible = False
        'GroupHOcasional
        Me.GroupHOcasional.Controls.Add(Me.Label8)
        Me.GroupHOcasional.Controls.Add(Me.Label6)
        Me.GroupHOcasional.Controls.Add(Me.txtdata)
        Me.GroupHOcasional.Controls.Add(Me.txthora)
        Me.GroupHOcasional.Controls.Add(Me.Button2)
        Me.GroupHOcasional.Controls.Add(Me.Button1)
        Me.GroupHOcasional.Location = New System.Drawing.Point(791, 833)
        Me.GroupHOcasional.Name = "GroupHOcasional"
        Me.GroupHOcasional.Size = New System.Drawing.Size(284, 99)
        Me.GroupHOcasional.TabIndex = 46
        Me.GroupHOcasional.TabStop = False
        Me.GroupHOcasional.Text = "Horario Ocasional"
        Me.GroupHOcasional.Visible = False
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 50)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 13)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Data"
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Horario"
        'txtdata
        Me.txtdata.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtdata.Location = New System.Drawing.Point(62, 46)
        Me.txtdata.Name = "txtdata"
        Me.txtdata.Size = New System.Drawing.Size(91, 21)
        Me.txtdata.TabIndex = 3
        'txthora
        Me.txthora.FormattingEnabled = True
        Me.txthora.Location = New System.Drawing.Point(62, 19)
        Me.txthora.Name = "txthora"
        Me.txthora.Size = New System.Drawing.Size(216, 21)
        Me.txthora.TabIndex = 2
        'Button2
        Me.Button2.Location = New System.Drawing.Point(209, 76)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Cancelar"
        Me.Button2.UseVisualStyleBackColor = True
        'Button1
        Me.Button1.Location = New System.Drawing.Point(131, 76)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Salvar"
        Me.Button1.UseVisualStyleBackColor = True
        'txtcracha
        Me.txtcracha.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.txtcracha.AutoSize = False
        Me.txtcracha.Dock = System.Windows.Forms.DockStyle.None
        Me.txtcracha.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtcracha.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.ToolStripSeparator2, Me.btnNovo, Me.btnAlterar, Me.btnSalvar, Me.btnCancelar, Me.btnExcluir, Me.ToolStripDropDownButton1})
        Me.txtcracha.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.txtcracha.Location = New System.Drawing.Point(0, 58)
        Me.txtcracha.Name = "txtcracha"
        Me.txtcracha.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtcracha.Size = New System.Drawing.Size(57, 462)
        Me.txtcracha.TabIndex = 3
        Me.txtcracha.Text = "Equipamentos"
        'ToolStripSeparator1
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(55, 6)
        'ToolStripSeparator2
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(55, 6)
        'btnNovo
        Me.btnNovo.BackgroundImage = CType(resources.GetObject("btnNovo.BackgroundImage"), System.Drawing.Image)
        Me.btnNovo.Image = CType(resources.GetObject("btnNovo.Image"), System.Drawing.Image)
        Me.btnNovo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNovo.Name = "btnNovo"
        Me.btnNovo.Size = New System.Drawing.Size(55, 35)
        Me.btnNovo.Text = "Novo"
        Me.btnNovo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'btnAlterar
        Me.btnAlterar.Image = CType(resources.GetObject("btnAlterar.Image"), System.Drawing.Image)
        Me.btnAlterar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAlterar.Name = "btnAlterar"
        Me.btnAlterar.Size = New System.Drawing.Size(55, 35)
        Me.btnAlterar.Text = "Alterar"
        Me.btnAlterar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'btnSalvar
        Me.btnSalvar.Image = CType(resources.GetObject("btnSalvar.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(55, 35)
        Me.btnSalvar.Text = "Salvar"
        Me.btnSalvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'btnCancelar
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(55, 35)
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'btnExcluir
        Me.btnExcluir.Image = CType(resources.GetObject("btnExcluir.Image"), System.Drawing.Image)
        Me.btnExcluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.Size = New System.Drawing.Size(55, 35)
        Me.btnExcluir.Text = "Excluir"
        Me.btnExcluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        'ToolStripDropDownButton1
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(55, 20)
        Me.ToolStripDropDownButton1.Text = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Visible = False
        'ToolStripMenuItem5
        Me.ToolStripMenuItem5.CheckOnClick = True
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItem5.Text = "Teste"
        'ToolStripMenuItem6
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.ShortcutKeyDisplayString = "F3"
        Me.ToolStripMenuItem6.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItem6.Text = "HAHA"
        'ToolStripMenuItem7
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.ShortcutKeyDisplayString = "F1"
        Me.ToolStripMenuItem7.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItem7.Text = "KSOPAKS"
        'ToolStripMenuItem8
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItem8.Text = "HAHAHHA"
        'txtfiltro
        Me.txtfiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtfiltro.FormattingEnabled = True
        Me.txtfiltro.Items.AddRange(New Object() {"Nome", "Código"})
        Me.txtfiltro.Location = New System.Drawing.Point(206, 3)
        Me.txtfiltro.Name = "txtfiltro"
        Me.txtfiltro.Size = New System.Drawing.Size(78, 21)
        Me.txtfiltro.TabIndex = 49
        Me.txtfiltro.Visible = False
        'Timer1
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 5000
        'OpenFileDialog1
        Me.OpenFileDialog1.FileName = "Fotos"
        'dgvFuncionariosCadastrados
        Me.dgvFuncionariosCadastrados.AllowUserToAddRows = False
        Me.dgvFuncionariosCadastrados.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvFuncionariosCadastrados.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvFuncionariosCadastrados.Location = New System.Drawing.Point(6, 8)
        Me.dgvFuncionariosCadastrados.Name = "dgvFuncionariosCadastrados"
        Me.dgvFuncionariosCadastrados.ReadOnly = True
        Me.dgvFuncionariosCadastrados.RowHeadersVisible = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvFuncionariosCadastrados.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvFuncionariosCadastrados.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvFuncionariosCadastrados.Size = New System.Drawing.Size(289, 415)
        Me.dgvFuncionariosCadastrados.TabIndex = 0
        'txtObservacao
        Me.txtObservacao.Location = New System.Drawing.Point(84, 120)
        Me.txtObservacao.MaxLength = 100
        Me.txtObservacao.Multiline = True
        Me.txtObservacao.Name = "txtObservacao"
        Me.txtObservacao.Size = New System.Drawing.Size(454, 122)
        Me.txtObservacao.TabIndex = 3
        'lblObservacao
        Me.lblObservacao.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblObservacao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lblObservacao.Location = New System.Drawing.Point(47, 119)
        Me.lblObservacao.Name = "lblObservacao"
        Me.lblObservacao.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.lblObservacao.Size = New System.Drawing.Size(31, 15)
        Me.lblObservacao.Text = "Obs."
        'lblSetor
        Me.lblSetor.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblSetor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.lblSetor.Location = New System.Drawing.Point(44, 29)
        Me.lblSetor.Name = "lblSetor"
        Me.lblSetor.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.lblSetor.Size = New System.Drawing.Size(34, 15)
        Me.lblSetor.Text = "Setor"
        'cmbSetor
        Me.cmbSetor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSetor.DropDownWidth = 211
        Me.cmbSetor.Location = New System.Drawing.Point(84, 25)
        Me.cmbSetor.Name = "cmbSetor"
        Me.cmbSetor.Size = New System.Drawing.Size(186, 21)
        Me.cmbSetor.TabIndex = 0
        'lblQtdAcessoOcasional
        Me.lblQtdAcessoOcasional.Location = New System.Drawing.Point(396, 151)
        Me.lblQtdAcessoOcasional.Name = "lblQtdAcessoOcasional"
        Me.lblQtdAcessoOcasional.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.lblQtdAcessoOcasional.Size = New System.Drawing.Size(78, 20)
        Me.lblQtdAcessoOcasional.TabIndex = 97
        Me.lblQtdAcessoOcasional.Values.Text = "Qtd Acessos"
        'lblHoraFimOcasional
        Me.lblHoraFimOcasional.Location = New System.Drawing.Point(334, 151)
        Me.lblHoraFimOcasional.Name = "lblHoraFimOcasional"
        Me.lblHoraFimOcasional.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.lblHoraFimOcasional.Size = New System.Drawing.Size(66, 20)
        Me.lblHoraFimOcasional.TabIndex = 96
        Me.lblHoraFimOcasional.Values.Text = "Hora Final"
        'lblHoraIniOcasional
        Me.lblHoraIniOcasional.Location = New System.Drawing.Point(334, 106)
        Me.lblHoraIniOcasional.Name = "lblHoraIniOcasional"
        Me.lblHoraIniOcasional.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.lblHoraIniOcasional.Size = New System.Drawing.Size(72, 20)
        Me.lblHoraIniOcasional.TabIndex = 95
        Me.lblHoraIniOcasional.Values.Text = "Hora Inicial"
        'dtpDataOcasional
        Me.dtpDataOcasional.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataOcasional.Location = New System.Drawing.Point(338, 17)
        Me.dtpDataOcasional.Name = "dtpDataOcasional"
        Me.dtpDataOcasional.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.dtpDataOcasional.Size = New System.Drawing.Size(81, 21)
        Me.dtpDataOcasional.TabIndex = 1
        'dudQtdAcessos
        Me.dudQtdAcessos.Enabled = False
        Me.dudQtdAcessos.Items.Add("01")
        Me.dudQtdAcessos.Items.Add("02")
        Me.dudQtdAcessos.Items.Add("03")
        Me.dudQtdAcessos.Items.Add("04")
        Me.dudQtdAcessos.Items.Add("05")
        Me.dudQtdAcessos.Items.Add("06")
        Me.dudQtdAcessos.Items.Add("07")
        Me.dudQtdAcessos.Items.Add("08")
        Me.dudQtdAcessos.Items.Add("09")
        Me.dudQtdAcessos.Items.Add("Liv")
        Me.dudQtdAcessos.Location = New System.Drawing.Point(401, 172)
        Me.dudQtdAcessos.Name = "dudQtdAcessos"
        Me.dudQtdAcessos.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.dudQtdAcessos.Size = New System.Drawing.Size(46, 22)
        Me.dudQtdAcessos.TabIndex = 7
        Me.dudQtdAcessos.Text = "6"
        'cmbEquipamentos
        Me.cmbEquipamentos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEquipamentos.DropDownWidth = 200
        Me.cmbEquipamentos.Location = New System.Drawing.Point(338, 206)
        Me.cmbEquipamentos.Name = "cmbEquipamentos"
        Me.cmbEquipamentos.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.cmbEquipamentos.Size = New System.Drawing.Size(217, 21)
        Me.cmbEquipamentos.TabIndex = 8
        'btnExcluirOcasional
        Me.btnExcluirOcasional.Location = New System.Drawing.Point(450, 236)
        Me.btnExcluirOcasional.Name = "btnExcluirOcasional"
        Me.btnExcluirOcasional.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.btnExcluirOcasional.Size = New System.Drawing.Size(105, 35)
        Me.btnExcluirOcasional.TabIndex = 10
        Me.btnExcluirOcasional.Values.Text = "Excluir"
        'txtHoraFimOcasional
        Me.txtHoraFimOcasional.Enabled = False
        Me.txtHoraFimOcasional.Location = New System.Drawing.Point(338, 172)
        Me.txtHoraFimOcasional.Mask = "99:99"
        Me.txtHoraFimOcasional.Name = "txtHoraFimOcasional"
        Me.txtHoraFimOcasional.Size = New System.Drawing.Size(34, 20)
        Me.txtHoraFimOcasional.TabIndex = 6
        Me.txtHoraFimOcasional.Text = "  :"
        'checkControlado
        Me.checkControlado.Location = New System.Drawing.Point(338, 85)
        Me.checkControlado.Name = "checkControlado"
        Me.checkControlado.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.checkControlado.Size = New System.Drawing.Size(84, 20)
        Me.checkControlado.TabIndex = 4
        Me.checkControlado.Values.Text = "Controlado"
        'checkBloqueado
        Me.checkBloqueado.Location = New System.Drawing.Point(338, 64)
        Me.checkBloqueado.Name = "checkBloqueado"
        Me.checkBloqueado.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.checkBloqueado.Size = New System.Drawing.Size(216, 20)
        Me.checkBloqueado.TabIndex = 3
        Me.checkBloqueado.Values.Text = "Bloqueado (Entre as 00:00 às 23:59)"
        'checkLiberado
        Me.checkLiberado.Location = New System.Drawing.Point(338, 43)
        Me.checkLiberado.Name = "checkLiberado"
        Me.checkLiberado.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.checkLiberado.Size = New System.Drawing.Size(204, 20)
        Me.checkLiberado.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkLiberado.TabIndex = 2
        Me.checkLiberado.Values.Text = "Liberado (Entre as 00:00 às 23:59)"
        'txtHoraIniOcasional
        Me.txtHoraIniOcasional.Enabled = False
        Me.txtHoraIniOcasional.Location = New System.Drawing.Point(338, 127)
        Me.txtHoraIniOcasional.Mask = "99:99"
        Me.txtHoraIniOcasional.Name = "txtHoraIniOcasional"
        Me.txtHoraIniOcasional.Size = New System.Drawing.Size(34, 20)
        Me.txtHoraIniOcasional.TabIndex = 5
        Me.txtHoraIniOcasional.Text = "  :"
        'dgvOcasional
        Me.dgvOcasional.AllowUserToAddRows = False
        Me.dgvOcasional.AllowUserToDeleteRows = False
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvOcasional.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvOcasional.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.dgvOcasional.Location = New System.Drawing.Point(9, 17)
        Me.dgvOcasional.Name = "dgvOcasional"
        Me.dgvOcasional.ReadOnly = True
        Me.dgvOcasional.RowHeadersVisible = False
        Me.dgvOcasional.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvOcasional.Size = New System.Drawing.Size(321, 254)
        Me.dgvOcasional.TabIndex = 78
        'btnIncluirOcasional
        Me.btnIncluirOcasional.Location = New System.Drawing.Point(334, 238)
        Me.btnIncluirOcasional.Name = "btnIncluirOcasional"
        Me.btnIncluirOcasional.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.btnIncluirOcasional.Size = New System.Drawing.Size(105, 35)
        Me.btnIncluirOcasional.TabIndex = 9
        Me.btnIncluirOcasional.Values.Text = "Incluir"
        'txtmesPesquisa
        Me.txtmesPesquisa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtmesPesquisa.DropDownWidth = 119
        Me.txtmesPesquisa.Items.AddRange(New Object() {"01 - Janeiro", "02 - Fevereiro", "03 - Março", "04 - Abril", "05 - Maio", "06 - Junho", "07 - Julho", "08 - Agosto", "09 - Setembro", "10 - Outubro", "11 - Novembro", "12 - Dezembro"})
        Me.txtmesPesquisa.Location = New System.Drawing.Point(9, 17)
        Me.txtmesPesquisa.Name = "txtmesPesquisa"
        Me.txtmesPesquisa.Size = New System.Drawing.Size(152, 21)
        Me.txtmesPesquisa.TabIndex = 10
        Me.txtmesPesquisa.Visible = False
        'txtanopesquisa
        Me.txtanopesquisa.DropDownWidth = 94
        Me.txtanopesquisa.Items.AddRange(New Object() {"2010", "2011", "2012", "2013", "2014", "2015", "2016", "2017", "2018", "2019", "2020"})
        Me.txtanopesquisa.Location = New System.Drawing.Point(279, 17)
        Me.txtanopesquisa.Name = "txtanopesquisa"
        Me.txtanopesquisa.Size = New System.Drawing.Size(51, 21)
        Me.txtanopesquisa.TabIndex = 11
        Me.txtanopesquisa.Text = "2011"
        Me.txtanopesquisa.Visible = False
        'lblSexo
        Me.lblSexo.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblSexo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblSexo.Location = New System.Drawing.Point(382, 237)
        Me.lblSexo.Name = "lblSexo"
        Me.lblSexo.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.lblSexo.Size = New System.Drawing.Size(31, 13)
        Me.lblSexo.Text = "Sexo"
        'txtCelular2
        Me.txtCelular2.Location = New System.Drawing.Point(471, 92)
        Me.txtCelular2.Mask = "(99) 9999-9999"
        Me.txtCelular2.Name = "txtCelular2"
        Me.txtCelular2.Size = New System.Drawing.Size(81, 20)
        Me.txtCelular2.TabIndex = 9
        Me.txtCelular2.Text = "(  )     -"
        'txtCep
        Me.txtCep.Location = New System.Drawing.Point(440, 36)
        Me.txtCep.Mask = "99999-999"
        Me.txtCep.Name = "txtCep"
        Me.txtCep.Size = New System.Drawing.Size(111, 20)
        Me.txtCep.TabIndex = 2
        Me.txtCep.Text = "     -"
        'txtExpedicao
        Me.txtExpedicao.Location = New System.Drawing.Point(225, 148)
        Me.txtExpedicao.Mask = "99/99/9999"
        Me.txtExpedicao.Name = "txtExpedicao"
        Me.txtExpedicao.Size = New System.Drawing.Size(92, 20)
        Me.txtExpedicao.TabIndex = 12
        Me.txtExpedicao.Text = "  /  /"
        'txtCpf
        Me.txtCpf.Location = New System.Drawing.Point(342, 148)
        Me.txtCpf.Mask = "999.999.999-99"
        Me.txtCpf.Name = "txtCpf"
        Me.txtCpf.Size = New System.Drawing.Size(92, 20)
        Me.txtCpf.TabIndex = 13
        Me.txtCpf.Text = "   ,   ,   -"
        'lblPai
        Me.lblPai.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblPai.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblPai.Location = New System.Drawing.Point(49, 182)
        Me.lblPai.Name = "lblPai"
        Me.lblPai.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.lblPai.Size = New System.Drawing.Size(22, 13)
        Me.lblPai.Text = "Pai"
        'lblMae
        Me.lblMae.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblMae.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblMae.Location = New System.Drawing.Point(42, 209)
        Me.lblMae.Name = "lblMae"
        Me.lblMae.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.lblMae.Size = New System.Drawing.Size(29, 13)
        Me.lblMae.Text = "Mãe"
        'lblEstCivil
        Me.lblEstCivil.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblEstCivil.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblEstCivil.Location = New System.Drawing.Point(23, 237)
        Me.lblEstCivil.Name = "lblEstCivil"
        Me.lblEstCivil.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.lblEstCivil.Size = New System.Drawing.Size(49, 13)
        Me.lblEstCivil.Text = "Est. Civil"
        'txtEstCivil
        Me.txtEstCivil.Location = New System.Drawing.Point(76, 232)
        Me.txtEstCivil.MaxLength = 15
        Me.txtEstCivil.Name = "txtEstCivil"
        Me.txtEstCivil.Size = New System.Drawing.Size(148, 20)
        Me.txtEstCivil.TabIndex = 17
        'txtRg
        Me.txtRg.Location = New System.Drawing.Point(76, 148)
        Me.txtRg.MaxLength = 12
        Me.txtRg.Name = "txtRg"
        Me.txtRg.Size = New System.Drawing.Size(92, 20)
        Me.txtRg.TabIndex = 11
        'txtEmail
        Me.txtEmail.Location = New System.Drawing.Point(76, 120)
        Me.txtEmail.MaxLength = 50
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(308, 20)
        Me.txtEmail.TabIndex = 10
        'txtPis
        Me.txtPis.Location = New System.Drawing.Point(459, 148)
        Me.txtPis.Mask = "99999999999"
        Me.txtPis.Name = "txtPis"
        Me.txtPis.Size = New System.Drawing.Size(92, 20)
        Me.txtPis.TabIndex = 14
        'txtCelular1
        Me.txtCelular1.Location = New System.Drawing.Point(349, 92)
        Me.txtCelular1.Mask = "(99) 9999-9999"
        Me.txtCelular1.Name = "txtCelular1"
        Me.txtCelular1.Size = New System.Drawing.Size(81, 20)
        Me.txtCelular1.TabIndex = 8
        Me.txtCelular1.Text = "(  )     -"
        'txtTelefone2
        Me.txtTelefone2.Location = New System.Drawing.Point(226, 92)
        Me.txtTelefone2.Mask = "(99) 9999-9999"
        Me.txtTelefone2.Name = "txtTelefone2"
        Me.txtTelefone2.Size = New System.Drawing.Size(81, 20)
        Me.txtTelefone2.TabIndex = 7
        Me.txtTelefone2.Text = "(  )     -"
        'txtTelefone1
        Me.txtTelefone1.Location = New System.Drawing.Point(76, 92)
        Me.txtTelefone1.Mask = "(99) 9999-9999"
        Me.txtTelefone1.Name = "txtTelefone1"
        Me.txtTelefone1.Size = New System.Drawing.Size(81, 20)
        Me.txtTelefone1.TabIndex = 6
        Me.txtTelefone1.Text = "(  )     -"
        'txtEstado
        Me.txtEstado.Location = New System.Drawing.Point(525, 64)
        Me.txtEstado.Name = "txtEstado"
        Me.txtEstado.Size = New System.Drawing.Size(26, 20)
        Me.txtEstado.TabIndex = 5
        Me.txtEstado.Text = "SP"
        'txtCidade
        Me.txtCidade.Location = New System.Drawing.Point(322, 64)
        Me.txtCidade.MaxLength = 20
        Me.txtCidade.Name = "txtCidade"
        Me.txtCidade.Size = New System.Drawing.Size(148, 20)
        Me.txtCidade.TabIndex = 4
        'txtBairro
        Me.txtBairro.Location = New System.Drawing.Point(76, 64)
        Me.txtBairro.MaxLength = 20
        Me.txtBairro.Name = "txtBairro"
        Me.txtBairro.Size = New System.Drawing.Size(195, 20)
        Me.txtBairro.TabIndex = 3
        'lblPis
        Me.lblPis.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblPis.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblPis.Location = New System.Drawing.Point(436, 153)
        Me.lblPis.Name = "lblPis"
        Me.lblPis.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.lblPis.Size = New System.Drawing.Size(22, 13)
        Me.lblPis.Text = "PIS"
        'lblExpedicao
        Me.lblExpedicao.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblExpedicao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblExpedicao.Location = New System.Drawing.Point(167, 153)
        Me.lblExpedicao.Name = "lblExpedicao"
        Me.lblExpedicao.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.lblExpedicao.Size = New System.Drawing.Size(59, 13)
        Me.lblExpedicao.Text = "Expedição"
        'lblCpf
        Me.lblCpf.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblCpf.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblCpf.Location = New System.Drawing.Point(314, 153)
        Me.lblCpf.Name = "lblCpf"
        Me.lblCpf.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.lblCpf.Size = New System.Drawing.Size(26, 13)
        Me.lblCpf.Text = "CPF"
        'lblCelular2
        Me.lblCelular2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblCelular2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblCelular2.Location = New System.Drawing.Point(434, 97)
        Me.lblCelular2.Name = "lblCelular2"
        Me.lblCelular2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.lblCelular2.Size = New System.Drawing.Size(35, 13)
        Me.lblCelular2.Text = "Cel. 2"
        'lblCelular1
        Me.lblCelular1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblCelular1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblCelular1.Location = New System.Drawing.Point(313, 97)
        Me.lblCelular1.Name = "lblCelular1"
        Me.lblCelular1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.lblCelular1.Size = New System.Drawing.Size(32, 13)
        Me.lblCelular1.Text = "Cel.1"
        'lblTelefone2
        Me.lblTelefone2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblTelefone2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblTelefone2.Location = New System.Drawing.Point(163, 98)
        Me.lblTelefone2.Name = "lblTelefone2"
        Me.lblTelefone2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.lblTelefone2.Size = New System.Drawing.Size(60, 13)
        Me.lblTelefone2.Text = "Telefone 2"
        'lblTelefone1
        Me.lblTelefone1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblTelefone1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblTelefone1.Location = New System.Drawing.Point(12, 97)
        Me.lblTelefone1.Name = "lblTelefone1"
        Me.lblTelefone1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.lblTelefone1.Size = New System.Drawing.Size(60, 13)
        Me.lblTelefone1.Text = "Telefone 1"
        'lblEndereco
        Me.lblEndereco.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblEndereco.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblEndereco.Location = New System.Drawing.Point(17, 41)
        Me.lblEndereco.Name = "lblEndereco"
        Me.lblEndereco.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.lblEndereco.Size = New System.Drawing.Size(55, 13)
        Me.lblEndereco.Text = "Endereço"
        'lblEstado
        Me.lblEstado.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblEstado.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblEstado.Location = New System.Drawing.Point(482, 66)
        Me.lblEstado.Name = "lblEstado"
        Me.lblEstado.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.lblEstado.Size = New System.Drawing.Size(42, 13)
        Me.lblEstado.Text = "Estado"
        'lblCep
        Me.lblCep.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblCep.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblCep.Location = New System.Drawing.Point(408, 39)
        Me.lblCep.Name = "lblCep"
        Me.lblCep.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.lblCep.Size = New System.Drawing.Size(26, 13)
        Me.lblCep.Text = "CEP"
        'lblEmail
        Me.lblEmail.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblEmail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblEmail.Location = New System.Drawing.Point(38, 125)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.lblEmail.Size = New System.Drawing.Size(34, 13)
        Me.lblEmail.Text = "Email"
        'lblRg
        Me.lblRg.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblRg.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblRg.Location = New System.Drawing.Point(50, 153)
        Me.lblRg.Name = "lblRg"
        Me.lblRg.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.lblRg.Size = New System.Drawing.Size(22, 13)
        Me.lblRg.Text = "RG"
        'lblBairro
        Me.lblBairro.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblBairro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblBairro.Location = New System.Drawing.Point(34, 67)
        Me.lblBairro.Name = "lblBairro"
        Me.lblBairro.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.lblBairro.Size = New System.Drawing.Size(38, 13)
        Me.lblBairro.Text = "Bairro"
        'lblCidade
        Me.lblCidade.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblCidade.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblCidade.Location = New System.Drawing.Point(277, 66)
        Me.lblCidade.Name = "lblCidade"
        Me.lblCidade.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.lblCidade.Size = New System.Drawing.Size(43, 13)
        Me.lblCidade.Text = "Cidade"
        'lblNascimento
        Me.lblNascimento.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.lblNascimento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblNascimento.Location = New System.Drawing.Point(226, 237)
        Me.lblNascimento.Name = "lblNascimento"
        Me.lblNascimento.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.lblNascimento.Size = New System.Drawing.Size(67, 13)
        Me.lblNascimento.Text = "Nascimento"
        'dtpNascimento
        Me.dtpNascimento.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpNascimento.Location = New System.Drawing.Point(290, 232)
        Me.dtpNascimento.Name = "dtpNascimento"
        Me.dtpNascimento.Size = New System.Drawing.Size(88, 21)
        Me.dtpNascimento.TabIndex = 18
        'txtEndereco
        Me.txtEndereco.Location = New System.Drawing.Point(76, 36)
        Me.txtEndereco.MaxLength = 20
        Me.txtEndereco.Name = "txtEndereco"
        Me.txtEndereco.Size = New System.Drawing.Size(308, 20)
        Me.txtEndereco.TabIndex = 1
        'txtMae
        Me.txtMae.Location = New System.Drawing.Point(76, 204)
        Me.txtMae.MaxLength = 50
        Me.txtMae.Name = "txtMae"
        Me.txtMae.Size = New System.Drawing.Size(358, 20)
        Me.txtMae.TabIndex = 16
        'txtPai
        Me.txtPai.Location = New System.Drawing.Point(76, 176)
        Me.txtPai.MaxLength = 50
        Me.txtPai.Name = "txtPai"
        Me.txtPai.Size = New System.Drawing.Size(358, 20)
        Me.txtPai.TabIndex = 15
        'cmbSexo
        Me.cmbSexo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSexo.DropDownWidth = 200
        Me.cmbSexo.Items.AddRange(New Object() {"Masculino", "Feminino"})
        Me.cmbSexo.Location = New System.Drawing.Point(414, 232)
        Me.cmbSexo.Name = "cmbSexo"
        Me.cmbSexo.Size = New System.Drawing.Size(121, 21)
        Me.cmbSexo.TabIndex = 19
        'KryptonWrapLabel27
        Me.KryptonWrapLabel27.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.KryptonWrapLabel27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.KryptonWrapLabel27.Location = New System.Drawing.Point(442, 135)
        Me.KryptonWrapLabel27.Name = "KryptonWrapLabel27"
        Me.KryptonWrapLabel27.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.KryptonWrapLabel27.Size = New System.Drawing.Size(24, 13)
        Me.KryptonWrapLabel27.Text = "Até"
        Me.KryptonWrapLabel27.Visible = False
        'KryptonWrapLabel7
        Me.KryptonWrapLabel7.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.KryptonWrapLabel7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.KryptonWrapLabel7.Location = New System.Drawing.Point(333, 133)
        Me.KryptonWrapLabel7.Name = "KryptonWrapLabel7"
        Me.KryptonWrapLabel7.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.KryptonWrapLabel7.Size = New System.Drawing.Size(21, 13)
        Me.KryptonWrapLabel7.Text = "De"
        Me.KryptonWrapLabel7.Visible = False
        'KryptonWrapLabel6
        Me.KryptonWrapLabel6.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.KryptonWrapLabel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.KryptonWrapLabel6.Location = New System.Drawing.Point(313, 102)
        Me.KryptonWrapLabel6.Name = "KryptonWrapLabel6"
        Me.KryptonWrapLabel6.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.KryptonWrapLabel6.Size = New System.Drawing.Size(41, 13)
        Me.KryptonWrapLabel6.Text = "Cartão"
        Me.KryptonWrapLabel6.Visible = False
        'txtcracha_oca
        Me.txtcracha_oca.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtcracha_oca.DropDownWidth = 200
        Me.txtcracha_oca.Location = New System.Drawing.Point(357, 100)
        Me.txtcracha_oca.Name = "txtcracha_oca"
        Me.txtcracha_oca.Size = New System.Drawing.Size(195, 21)
        Me.txtcracha_oca.TabIndex = 1
        Me.txtcracha_oca.Visible = False
        'txtdata_fim
        Me.txtdata_fim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtdata_fim.Location = New System.Drawing.Point(468, 130)
        Me.txtdata_fim.Name = "txtdata_fim"
        Me.txtdata_fim.Size = New System.Drawing.Size(84, 21)
        Me.txtdata_fim.TabIndex = 3
        Me.txtdata_fim.Visible = False
        'txtdata_ini
        Me.txtdata_ini.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtdata_ini.Location = New System.Drawing.Point(357, 130)
        Me.txtdata_ini.Name = "txtdata_ini"
        Me.txtdata_ini.Size = New System.Drawing.Size(84, 21)
        Me.txtdata_ini.TabIndex = 2
        Me.txtdata_ini.Visible = False
        'btn_excluir_prov
        Me.btn_excluir_prov.Location = New System.Drawing.Point(445, 156)
        Me.btn_excluir_prov.Name = "btn_excluir_prov"
        Me.btn_excluir_prov.Size = New System.Drawing.Size(107, 37)
        Me.btn_excluir_prov.TabIndex = 5
        Me.btn_excluir_prov.Values.Text = "Excluir"
        Me.btn_excluir_prov.Visible = False
        'btn_incluir_prov
        Me.btn_incluir_prov.Location = New System.Drawing.Point(320, 156)
        Me.btn_incluir_prov.Name = "btn_incluir_prov"
        Me.btn_incluir_prov.Size = New System.Drawing.Size(107, 37)
        Me.btn_incluir_prov.TabIndex = 4
        Me.btn_incluir_prov.Values.Text = "Incluir"
        Me.btn_incluir_prov.Visible = False
        'KryptonGroupBox6
        Me.KryptonGroupBox6.Location = New System.Drawing.Point(12, 15)
        Me.KryptonGroupBox6.Name = "KryptonGroupBox6"
        'KryptonGroupBox6.Panel
        Me.KryptonGroupBox6.Panel.Controls.Add(Me.DataGridView_Provisorios)
        Me.KryptonGroupBox6.Size = New System.Drawing.Size(298, 261)
        Me.KryptonGroupBox6.TabIndex = 102
        Me.KryptonGroupBox6.Values.Heading = ""
        Me.KryptonGroupBox6.Visible = False
        'DataGridView_Provisorios
        Me.DataGridView_Provisorios.AllowUserToAddRows = False
        Me.DataGridView_Provisorios.AllowUserToDeleteRows = False
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView_Provisorios.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView_Provisorios.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DataGridView_Provisorios.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView_Provisorios.Name = "DataGridView_Provisorios"
        Me.DataGridView_Provisorios.ReadOnly = True
        Me.DataGridView_Provisorios.RowHeadersVisible = False
        Me.DataGridView_Provisorios.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_Provisorios.Size = New System.Drawing.Size(287, 241)
        Me.DataGridView_Provisorios.TabIndex = 98
        'btnCapturar
        Me.btnCapturar.Location = New System.Drawing.Point(3, 31)
        Me.btnCapturar.Name = "btnCapturar"
        Me.btnCapturar.Size = New System.Drawing.Size(60, 25)
        Me.btnCapturar.TabIndex = 1
        Me.btnCapturar.Values.Text = "Capturar"
        'btnImagem
        Me.btnImagem.Location = New System.Drawing.Point(3, 85)
        Me.btnImagem.Name = "btnImagem"
        Me.btnImagem.Size = New System.Drawing.Size(60, 25)
        Me.btnImagem.TabIndex = 3
        Me.btnImagem.Values.Text = "Imagem"
        'KryptonGroupBox1
        Me.KryptonGroupBox1.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ItalicControl
        Me.KryptonGroupBox1.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupToolFormInactive
        Me.KryptonGroupBox1.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupToolFormInactive
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(58, 58)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        Me.KryptonGroupBox1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        'KryptonGroupBox1.Panel
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.dgvFuncionariosCadastrados)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(308, 438)
        Me.KryptonGroupBox1.TabIndex = 4
        Me.KryptonGroupBox1.Values.Heading = ""
        'btnIniciar
        Me.btnIniciar.Location = New System.Drawing.Point(3, 4)
        Me.btnIniciar.Name = "btnIniciar"
        Me.btnIniciar.Size = New System.Drawing.Size(60, 25)
        Me.btnIniciar.TabIndex = 0
        Me.btnIniciar.Values.Text = "Iniciar"
        'KryptonPanel2
        Me.KryptonPanel2.Controls.Add(Me.chkOcultarDemitidos)
        Me.KryptonPanel2.Controls.Add(Me.btnBarra)
        Me.KryptonPanel2.Controls.Add(Me.txtPesquisa)
        Me.KryptonPanel2.Controls.Add(Me.btnFechar)
        Me.KryptonPanel2.Controls.Add(Me.hdkFuncionarios)
        Me.KryptonPanel2.Controls.Add(Me.txtfiltro)
        Me.KryptonPanel2.Controls.Add(Me.Panel1)
        Me.KryptonPanel2.Controls.Add(Me.KryptonGroupBox3)
        Me.KryptonPanel2.Controls.Add(Me.txtcracha)
        Me.KryptonPanel2.Controls.Add(Me.KryptonGroupBox2)
        Me.KryptonPanel2.Controls.Add(Me.lstDispositivos)
        Me.KryptonPanel2.Controls.Add(Me.KryptonGroupBox1)
        Me.KryptonPanel2.Controls.Add(Me.checkponto9)
        Me.KryptonPanel2.Location = New System.Drawing.Point(-1, -2)
        Me.KryptonPanel2.Name = "KryptonPanel2"
        Me.KryptonPanel2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.KryptonPanel2.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ControlToolTip
        Me.KryptonPanel2.Size = New System.Drawing.Size(968, 532)
        Me.KryptonPanel2.TabIndex = 81
        'chkOcultarDemitidos
        Me.chkOcultarDemitidos.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkOcultarDemitidos.Location = New System.Drawing.Point(248, 502)
        Me.chkOcultarDemitidos.Name = "chkOcultarDemitidos"
        Me.chkOcultarDemitidos.Size = New System.Drawing.Size(122, 20)
        Me.chkOcultarDemitidos.TabIndex = 86
        Me.chkOcultarDemitidos.Text = "Ocultar Demitidos"
        Me.chkOcultarDemitidos.Values.Text = "Ocultar Demitidos"
        'btnBarra
        Me.btnBarra.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Custom1
        Me.btnBarra.Location = New System.Drawing.Point(902, 14)
        Me.btnBarra.Name = "btnBarra"
        Me.btnBarra.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        Me.btnBarra.Size = New System.Drawing.Size(29, 23)
        Me.btnBarra.TabIndex = 7
        Me.btnBarra.Values.Image = Global.WelbeRa.My.Resources.Resources.navigate_down_icon
        Me.btnBarra.Values.Text = ""
        'txtPesquisa
        Me.txtPesquisa.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.btnPesquisa})
        Me.txtPesquisa.Location = New System.Drawing.Point(669, 14)
        Me.txtPesquisa.Name = "txtPesquisa"
        Me.txtPesquisa.Size = New System.Drawing.Size(227, 22)
        Me.txtPesquisa.StateActive.Content.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPesquisa.TabIndex = 6
        Me.txtPesquisa.Text = " Busca Avançada"
        'btnPesquisa
        Me.btnPesquisa.Image = CType(resources.GetObject("btnPesquisa.Image"), System.Drawing.Image)
        Me.btnPesquisa.UniqueName = "42C87DB9C8214E94E68E1590F98C3E9C"
        'btnFechar
        Me.btnFechar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Custom1
        Me.btnFechar.Location = New System.Drawing.Point(930, 14)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 8
        Me.btnFechar.Values.Image = Global.WelbeRa.My.Resources.Resources.Close
        Me.btnFechar.Values.Text = ""
        'hdkFuncionarios
        Me.hdkFuncionarios.AutoSize = False
        Me.hdkFuncionarios.Location = New System.Drawing.Point(0, 2)
        Me.hdkFuncionarios.Name = "hdkFuncionarios"
        Me.hdkFuncionarios.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.hdkFuncionarios.Size = New System.Drawing.Size(967, 52)
        Me.hdkFuncionarios.TabIndex = 5
        Me.hdkFuncionarios.Values.Description = ""
        Me.hdkFuncionarios.Values.Heading = "Funcionários"
        Me.hdkFuncionarios.Values.Image = CType(resources.GetObject("hdkFuncionarios.Values.Image"), System.Drawing.Image)
        'Panel1
        Me.Panel1.Location = New System.Drawing.Point(0, 54)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1066, 3)
        Me.Panel1.TabIndex = 2
        'KryptonGroupBox3
        Me.KryptonGroupBox3.Enabled = False
        Me.KryptonGroupBox3.Location = New System.Drawing.Point(372, 59)
        Me.KryptonGroupBox3.Name = "KryptonGroupBox3"
        'KryptonGroupBox3.Panel
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.lblCartao)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.lblNome)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.txtCodigo)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.lblStatus)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.txtNome)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.cmbCartao)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.cmbStatusFunc)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.checkAntiReEntrada)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.lblCodigo)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.KryptonGroupBox5)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.btnCadCartao)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.btnPesquisaCrachas)
        Me.KryptonGroupBox3.Size = New System.Drawing.Size(587, 139)
        Me.KryptonGroupBox3.TabIndex = 0
        Me.KryptonGroupBox3.Values.Heading = ""
        'lblCartao
        Me.lblCartao.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblCartao.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblCartao.Location = New System.Drawing.Point(8, 76)
        Me.lblCartao.Name = "lblCartao"
        Me.lblCartao.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.lblCartao.Size = New System.Drawing.Size(42, 15)
        Me.lblCartao.Text = "Cartão"
        'lblNome
        Me.lblNome.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblNome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblNome.Location = New System.Drawing.Point(12, 50)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.lblNome.Size = New System.Drawing.Size(40, 15)
        Me.lblNome.Text = "Nome"
        'txtCodigo
        Me.txtCodigo.Location = New System.Drawing.Point(52, 18)
        Me.txtCodigo.MaxLength = 8
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(155, 18)
        Me.txtCodigo.StateActive.Content.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.TabIndex = 0
        'lblStatus
        Me.lblStatus.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblStatus.Location = New System.Drawing.Point(10, 102)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.lblStatus.Size = New System.Drawing.Size(39, 15)
        Me.lblStatus.Text = "Status"
        'txtNome
        Me.txtNome.Location = New System.Drawing.Point(52, 44)
        Me.txtNome.MaxLength = 40
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(334, 20)
        Me.txtNome.TabIndex = 1
        'cmbCartao
        Me.cmbCartao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCartao.DropDownWidth = 155
        Me.cmbCartao.Location = New System.Drawing.Point(52, 70)
        Me.cmbCartao.Name = "cmbCartao"
        Me.cmbCartao.Size = New System.Drawing.Size(155, 21)
        Me.cmbCartao.Sorted = True
        Me.cmbCartao.TabIndex = 2
        'cmbStatusFunc
        Me.cmbStatusFunc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbStatusFunc.DropDownWidth = 155
        Me.cmbStatusFunc.Items.AddRange(New Object() {"Ativo", "Afastado", "Bloqueado", "Férias", "Desligado", "Outros"})
        Me.cmbStatusFunc.Location = New System.Drawing.Point(52, 96)
        Me.cmbStatusFunc.Name = "cmbStatusFunc"
        Me.cmbStatusFunc.Size = New System.Drawing.Size(155, 21)
        Me.cmbStatusFunc.TabIndex = 5
        'checkAntiReEntrada
        Me.checkAntiReEntrada.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkAntiReEntrada.Location = New System.Drawing.Point(214, 97)
        Me.checkAntiReEntrada.Name = "checkAntiReEntrada"
        Me.checkAntiReEntrada.Size = New System.Drawing.Size(118, 20)
        Me.checkAntiReEntrada.TabIndex = 6
        Me.checkAntiReEntrada.Text = "Anti - Re-Entrada"
        Me.checkAntiReEntrada.Values.Text = "Anti - Re-Entrada"
        'lblCodigo
        Me.lblCodigo.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblCodigo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(76, Byte), Integer), CType(CType(83, Byte), Integer), CType(CType(92, Byte), Integer))
        Me.lblCodigo.Location = New System.Drawing.Point(4, 24)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        Me.lblCodigo.Size = New System.Drawing.Size(46, 15)
        Me.lblCodigo.Text = "Código"
        'KryptonGroupBox5
        Me.KryptonGroupBox5.Location = New System.Drawing.Point(394, 5)
        Me.KryptonGroupBox5.Name = "KryptonGroupBox5"
        'KryptonGroupBox5.Panel
        Me.KryptonGroupBox5.Panel.Controls.Add(Me.btnCancel)
        Me.KryptonGroupBox5.Panel.Controls.Add(Me.KryptonGroupBox4)
        Me.KryptonGroupBox5.Panel.Controls.Add(Me.btnIniciar)
        Me.KryptonGroupBox5.Panel.Controls.Add(Me.btnImagem)
        Me.KryptonGroupBox5.Panel.Controls.Add(Me.btnCapturar)
        Me.KryptonGroupBox5.Size = New System.Drawing.Size(180, 121)
        Me.KryptonGroupBox5.TabIndex = 7
        Me.KryptonGroupBox5.Values.Heading = ""
        'btnCancel
        Me.btnCancel.Location = New System.Drawing.Point(3, 58)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(60, 25)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Values.Text = "Cancelar"
        'KryptonGroupBox4
        Me.KryptonGroupBox4.Location = New System.Drawing.Point(67, -3)
        Me.KryptonGroupBox4.Name = "KryptonGroupBox4"
        'KryptonGroupBox4.Panel
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.FotoFuncionario)
        Me.KryptonGroupBox4.Size = New System.Drawing.Size(111, 120)
        Me.KryptonGroupBox4.TabIndex = 80
        Me.KryptonGroupBox4.Values.Heading = ""
        'FotoFuncionario
        Me.FotoFuncionario.Image = Global.WelbeRa.My.Resources.Resources._000000
        Me.FotoFuncionario.Location = New System.Drawing.Point(4, 9)
        Me.FotoFuncionario.Name = "FotoFuncionario"
        Me.FotoFuncionario.Size = New System.Drawing.Size(100, 96)
        Me.FotoFuncionario.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FotoFuncionario.TabIndex = 0
        Me.FotoFuncionario.TabStop = False
        'KryptonGroupBox2
        Me.KryptonGroupBox2.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ItalicControl
        Me.KryptonGroupBox2.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GroupToolFormInactive
        Me.KryptonGroupBox2.GroupBorderStyle = ComponentFactory.Krypton.Toolkit.PaletteBorderStyle.GroupToolFormInactive
        Me.KryptonGroupBox2.Location = New System.Drawing.Point(371, 200)
        Me.KryptonGroupBox2.Name = "KryptonGroupBox2"
        Me.KryptonGroupBox2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        'KryptonGroupBox2.Panel
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.PageControl)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonPanel7)
        Me.KryptonGroupBox2.Size = New System.Drawing.Size(588, 327)
        Me.KryptonGroupBox2.TabIndex = 1
        Me.KryptonGroupBox2.Values.Heading = ""
        'PageControl
        Me.PageControl.Controls.Add(Me.Page1)
        Me.PageControl.Controls.Add(Me.Page2)
        Me.PageControl.Controls.Add(Me.Page3)
        Me.PageControl.Controls.Add(Me.Page4)
        Me.PageControl.Controls.Add(Me.Page5)
        Me.PageControl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PageControl.Location = New System.Drawing.Point(4, 3)
        Me.PageControl.Name = "PageControl"
        Me.PageControl.SelectedIndex = 0
        Me.PageControl.Size = New System.Drawing.Size(575, 315)
        Me.PageControl.TabIndex = 0
        'Page1
        Me.Page1.Controls.Add(Me.KryptonPanel1)
        Me.Page1.Location = New System.Drawing.Point(4, 22)
        Me.Page1.Name = "Page1"
        Me.Page1.Padding = New System.Windows.Forms.Padding(3)
        Me.Page1.Size = New System.Drawing.Size(567, 289)
        Me.Page1.TabIndex = 0
        Me.Page1.Text = "Dados"
        Me.Page1.UseVisualStyleBackColor = True
        'KryptonPanel1
        Me.KryptonPanel1.Controls.Add(Me.txtObservacao)
        Me.KryptonPanel1.Controls.Add(Me.cmbSetor)
        Me.KryptonPanel1.Controls.Add(Me.lblObservacao)
        Me.KryptonPanel1.Controls.Add(Me.checkRecisao)
        Me.KryptonPanel1.Controls.Add(Me.dtpDataIni)
        Me.KryptonPanel1.Controls.Add(Me.setores)
        Me.KryptonPanel1.Controls.Add(Me.checkRecebeVisita)
        Me.KryptonPanel1.Controls.Add(Me.lblInclusao)
        Me.KryptonPanel1.Controls.Add(Me.lblSetor)
        Me.KryptonPanel1.Controls.Add(Me.Btncad_setor)
        Me.KryptonPanel1.Location = New System.Drawing.Point(2, 2)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelLowProfile
        Me.KryptonPanel1.Size = New System.Drawing.Size(565, 290)
        Me.KryptonPanel1.TabIndex = 0
        'Page2
        Me.Page2.Controls.Add(Me.Krypiton)
        Me.Page2.Location = New System.Drawing.Point(4, 22)
        Me.Page2.Name = "Page2"
        Me.Page2.Padding = New System.Windows.Forms.Padding(3)
        Me.Page2.Size = New System.Drawing.Size(567, 289)
        Me.Page2.TabIndex = 1
        Me.Page2.Text = "Acesso"
        Me.Page2.UseVisualStyleBackColor = True
        'Krypiton
        Me.Krypiton.Controls.Add(Me.cmbEscalaAcesso10)
        Me.Krypiton.Controls.Add(Me.cmbEscalaAcesso6)
        Me.Krypiton.Controls.Add(Me.cmbEscalaAcesso5)
        Me.Krypiton.Controls.Add(Me.cmbEscalaAcesso9)
        Me.Krypiton.Controls.Add(Me.cmbEscalaAcesso4)
        Me.Krypiton.Controls.Add(Me.cmbEscalaAcesso2)
        Me.Krypiton.Controls.Add(Me.cmbEscalaAcesso7)
        Me.Krypiton.Controls.Add(Me.cmbEscalaAcesso8)
        Me.Krypiton.Controls.Add(Me.cmbEscalaAcesso3)
        Me.Krypiton.Controls.Add(Me.cmbEscalaAcesso1)
        Me.Krypiton.Controls.Add(Me.GroupBox1)
        Me.Krypiton.Controls.Add(Me.GroupBox2)
        Me.Krypiton.Controls.Add(Me.GroupBox3)
        Me.Krypiton.Controls.Add(Me.GroupBox4)
        Me.Krypiton.Controls.Add(Me.GroupBox5)
        Me.Krypiton.Controls.Add(Me.GroupBox6)
        Me.Krypiton.Controls.Add(Me.GroupBox7)
        Me.Krypiton.Controls.Add(Me.GroupBox8)
        Me.Krypiton.Controls.Add(Me.GroupBox9)
        Me.Krypiton.Controls.Add(Me.GroupBox10)
        Me.Krypiton.Controls.Add(Me.lblTipoAcesso)
        Me.Krypiton.Controls.Add(Me.cmbAcesso7)
        Me.Krypiton.Controls.Add(Me.checkEquipamento1)
        Me.Krypiton.Controls.Add(Me.checkTodos)
        Me.Krypiton.Controls.Add(Me.checkEquipamento2)
        Me.Krypiton.Controls.Add(Me.cmbQtdAcessos3)
        Me.Krypiton.Controls.Add(Me.cmbQtdAcessos1)
        Me.Krypiton.Controls.Add(Me.checkEquipamento3)
        Me.Krypiton.Controls.Add(Me.cmbQtdAcessos7)
        Me.Krypiton.Controls.Add(Me.cmbQtdAcessos6)
        Me.Krypiton.Controls.Add(Me.cmbAcesso1)
        Me.Krypiton.Controls.Add(Me.checkEquipamento10)
        Me.Krypiton.Controls.Add(Me.checkEquipamento4)
        Me.Krypiton.Controls.Add(Me.lblQtdAcessos)
        Me.Krypiton.Controls.Add(Me.cmbAcesso8)
        Me.Krypiton.Controls.Add(Me.cmbAcesso6)
        Me.Krypiton.Controls.Add(Me.checkEquipamento5)
        Me.Krypiton.Controls.Add(Me.cmbAcesso3)
        Me.Krypiton.Controls.Add(Me.cmbQtdAcessos10)
        Me.Krypiton.Controls.Add(Me.cmbAcesso2)
        Me.Krypiton.Controls.Add(Me.checkEquipamento9)
        Me.Krypiton.Controls.Add(Me.cmbQtdAcessos8)
        Me.Krypiton.Controls.Add(Me.cmbQtdAcessos5)
        Me.Krypiton.Controls.Add(Me.lblEscala)
        Me.Krypiton.Controls.Add(Me.checkEquipamento6)
        Me.Krypiton.Controls.Add(Me.cmbAcesso10)
        Me.Krypiton.Controls.Add(Me.cmbAcesso4)
        Me.Krypiton.Controls.Add(Me.cmbQtdAcessos2)
        Me.Krypiton.Controls.Add(Me.checkEquipamento8)
        Me.Krypiton.Controls.Add(Me.cmbAcesso9)
        Me.Krypiton.Controls.Add(Me.cmbAcesso5)
        Me.Krypiton.Controls.Add(Me.cmbQtdAcessos9)
        Me.Krypiton.Controls.Add(Me.checkEquipamento7)
        Me.Krypiton.Controls.Add(Me.cmbQtdAcessos4)
        Me.Krypiton.Location = New System.Drawing.Point(2, 0)
        Me.Krypiton.Name = "Krypiton"
        Me.Krypiton.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelLowProfile
        Me.Krypiton.Size = New System.Drawing.Size(565, 290)
        Me.Krypiton.TabIndex = 1
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.checkacesso1)
        Me.GroupBox1.Location = New System.Drawing.Point(399, 31)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(10, 27)
        Me.GroupBox1.TabIndex = 96
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.checkacesso2)
        Me.GroupBox2.Location = New System.Drawing.Point(399, 57)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(10, 27)
        Me.GroupBox2.TabIndex = 97
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Visible = False
        'GroupBox3
        Me.GroupBox3.Controls.Add(Me.checkacesso3)
        Me.GroupBox3.Location = New System.Drawing.Point(399, 82)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(10, 27)
        Me.GroupBox3.TabIndex = 97
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Visible = False
        'GroupBox4
        Me.GroupBox4.Controls.Add(Me.checkacesso4)
        Me.GroupBox4.Location = New System.Drawing.Point(399, 106)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(10, 27)
        Me.GroupBox4.TabIndex = 97
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Visible = False
        'GroupBox5
        Me.GroupBox5.Controls.Add(Me.checkacesso5)
        Me.GroupBox5.Location = New System.Drawing.Point(399, 130)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(10, 27)
        Me.GroupBox5.TabIndex = 97
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Visible = False
        'GroupBox6
        Me.GroupBox6.Controls.Add(Me.checkacesso6)
        Me.GroupBox6.Location = New System.Drawing.Point(399, 152)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(10, 27)
        Me.GroupBox6.TabIndex = 97
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Visible = False
        'GroupBox7
        Me.GroupBox7.Controls.Add(Me.checkacesso7)
        Me.GroupBox7.Location = New System.Drawing.Point(399, 176)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(10, 27)
        Me.GroupBox7.TabIndex = 97
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Visible = False
        'GroupBox8
        Me.GroupBox8.Controls.Add(Me.checkacesso8)
        Me.GroupBox8.Location = New System.Drawing.Point(399, 200)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(10, 27)
        Me.GroupBox8.TabIndex = 97
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Visible = False
        'GroupBox9
        Me.GroupBox9.Controls.Add(Me.checkacesso9)
        Me.GroupBox9.Location = New System.Drawing.Point(399, 224)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(10, 27)
        Me.GroupBox9.TabIndex = 97
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Visible = False
        'GroupBox10
        Me.GroupBox10.Controls.Add(Me.checkacesso10)
        Me.GroupBox10.Location = New System.Drawing.Point(399, 248)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(10, 27)
        Me.GroupBox10.TabIndex = 97
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Visible = False
        'Page3
        Me.Page3.Controls.Add(Me.KryptonPanel4)
        Me.Page3.Location = New System.Drawing.Point(4, 22)
        Me.Page3.Name = "Page3"
        Me.Page3.Size = New System.Drawing.Size(567, 289)
        Me.Page3.TabIndex = 2
        Me.Page3.Text = "Acesso Ocasional"
        Me.Page3.UseVisualStyleBackColor = True
        'KryptonPanel4
        Me.KryptonPanel4.Controls.Add(Me.lblQtdAcessoOcasional)
        Me.KryptonPanel4.Controls.Add(Me.dgvOcasional)
        Me.KryptonPanel4.Controls.Add(Me.lblHoraFimOcasional)
        Me.KryptonPanel4.Controls.Add(Me.txtanopesquisa)
        Me.KryptonPanel4.Controls.Add(Me.lblHoraIniOcasional)
        Me.KryptonPanel4.Controls.Add(Me.txtmesPesquisa)
        Me.KryptonPanel4.Controls.Add(Me.dtpDataOcasional)
        Me.KryptonPanel4.Controls.Add(Me.btnIncluirOcasional)
        Me.KryptonPanel4.Controls.Add(Me.dudQtdAcessos)
        Me.KryptonPanel4.Controls.Add(Me.txtHoraIniOcasional)
        Me.KryptonPanel4.Controls.Add(Me.cmbEquipamentos)
        Me.KryptonPanel4.Controls.Add(Me.checkLiberado)
        Me.KryptonPanel4.Controls.Add(Me.btnExcluirOcasional)
        Me.KryptonPanel4.Controls.Add(Me.checkBloqueado)
        Me.KryptonPanel4.Controls.Add(Me.txtHoraFimOcasional)
        Me.KryptonPanel4.Controls.Add(Me.checkControlado)
        Me.KryptonPanel4.Location = New System.Drawing.Point(2, 0)
        Me.KryptonPanel4.Name = "KryptonPanel4"
        Me.KryptonPanel4.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelLowProfile
        Me.KryptonPanel4.Size = New System.Drawing.Size(565, 290)
        Me.KryptonPanel4.TabIndex = 1
        'Page4
        Me.Page4.Controls.Add(Me.KryptonPanel5)
        Me.Page4.Location = New System.Drawing.Point(4, 22)
        Me.Page4.Name = "Page4"
        Me.Page4.Size = New System.Drawing.Size(567, 289)
        Me.Page4.TabIndex = 3
        Me.Page4.Text = "Dados Adicionais"
        Me.Page4.UseVisualStyleBackColor = True
        'KryptonPanel5
        Me.KryptonPanel5.Controls.Add(Me.lblSexo)
        Me.KryptonPanel5.Controls.Add(Me.txtEndereco)
        Me.KryptonPanel5.Controls.Add(Me.txtCelular2)
        Me.KryptonPanel5.Controls.Add(Me.cmbSexo)
        Me.KryptonPanel5.Controls.Add(Me.txtCep)
        Me.KryptonPanel5.Controls.Add(Me.txtPai)
        Me.KryptonPanel5.Controls.Add(Me.txtExpedicao)
        Me.KryptonPanel5.Controls.Add(Me.txtMae)
        Me.KryptonPanel5.Controls.Add(Me.txtCpf)
        Me.KryptonPanel5.Controls.Add(Me.dtpNascimento)
        Me.KryptonPanel5.Controls.Add(Me.lblPai)
        Me.KryptonPanel5.Controls.Add(Me.lblNascimento)
        Me.KryptonPanel5.Controls.Add(Me.lblMae)
        Me.KryptonPanel5.Controls.Add(Me.lblCidade)
        Me.KryptonPanel5.Controls.Add(Me.lblEstCivil)
        Me.KryptonPanel5.Controls.Add(Me.lblBairro)
        Me.KryptonPanel5.Controls.Add(Me.txtEstCivil)
        Me.KryptonPanel5.Controls.Add(Me.lblRg)
        Me.KryptonPanel5.Controls.Add(Me.txtRg)
        Me.KryptonPanel5.Controls.Add(Me.lblEmail)
        Me.KryptonPanel5.Controls.Add(Me.txtEmail)
        Me.KryptonPanel5.Controls.Add(Me.lblCep)
        Me.KryptonPanel5.Controls.Add(Me.txtPis)
        Me.KryptonPanel5.Controls.Add(Me.lblEstado)
        Me.KryptonPanel5.Controls.Add(Me.txtCelular1)
        Me.KryptonPanel5.Controls.Add(Me.lblEndereco)
        Me.KryptonPanel5.Controls.Add(Me.txtTelefone2)
        Me.KryptonPanel5.Controls.Add(Me.lblTelefone1)
        Me.KryptonPanel5.Controls.Add(Me.txtTelefone1)
        Me.KryptonPanel5.Controls.Add(Me.lblTelefone2)
        Me.KryptonPanel5.Controls.Add(Me.txtEstado)
        Me.KryptonPanel5.Controls.Add(Me.lblCelular1)
        Me.KryptonPanel5.Controls.Add(Me.txtCidade)
        Me.KryptonPanel5.Controls.Add(Me.lblCelular2)
        Me.KryptonPanel5.Controls.Add(Me.txtBairro)
        Me.KryptonPanel5.Controls.Add(Me.lblCpf)
        Me.KryptonPanel5.Controls.Add(Me.lblPis)
        Me.KryptonPanel5.Controls.Add(Me.lblExpedicao)
        Me.KryptonPanel5.Location = New System.Drawing.Point(2, 0)
        Me.KryptonPanel5.Name = "KryptonPanel5"
        Me.KryptonPanel5.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelLowProfile
        Me.KryptonPanel5.Size = New System.Drawing.Size(565, 290)
        Me.KryptonPanel5.TabIndex = 1
        'Page5
        Me.Page5.Controls.Add(Me.KryptonPanel6)
        Me.Page5.Location = New System.Drawing.Point(4, 22)
        Me.Page5.Name = "Page5"
        Me.Page5.Size = New System.Drawing.Size(567, 289)
        Me.Page5.TabIndex = 4
        Me.Page5.UseVisualStyleBackColor = True
        'KryptonPanel6
        Me.KryptonPanel6.Controls.Add(Me.KryptonWrapLabel27)
        Me.KryptonPanel6.Controls.Add(Me.txtcracha_oca)
        Me.KryptonPanel6.Controls.Add(Me.KryptonWrapLabel7)
        Me.KryptonPanel6.Controls.Add(Me.KryptonGroupBox6)
        Me.KryptonPanel6.Controls.Add(Me.KryptonWrapLabel6)
        Me.KryptonPanel6.Controls.Add(Me.btn_incluir_prov)
        Me.KryptonPanel6.Controls.Add(Me.btn_excluir_prov)
        Me.KryptonPanel6.Controls.Add(Me.txtdata_fim)
        Me.KryptonPanel6.Controls.Add(Me.txtdata_ini)
        Me.KryptonPanel6.Location = New System.Drawing.Point(2, 0)
        Me.KryptonPanel6.Name = "KryptonPanel6"
        Me.KryptonPanel6.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelLowProfile
        Me.KryptonPanel6.Size = New System.Drawing.Size(565, 290)
        Me.KryptonPanel6.TabIndex = 1
        'KryptonPanel7
        Me.KryptonPanel7.Location = New System.Drawing.Point(312, 4)
        Me.KryptonPanel7.Name = "KryptonPanel7"
        Me.KryptonPanel7.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.KryptonPanel7.Size = New System.Drawing.Size(254, 31)
        Me.KryptonPanel7.TabIndex = 96
        'lstDispositivos
        Me.lstDispositivos.FormattingEnabled = True
        Me.lstDispositivos.Location = New System.Drawing.Point(1012, 255)
        Me.lstDispositivos.Name = "lstDispositivos"
        Me.lstDispositivos.Size = New System.Drawing.Size(204, 82)
        Me.lstDispositivos.TabIndex = 83
        'checkponto9
        Me.checkponto9.AutoSize = True
        Me.checkponto9.Location = New System.Drawing.Point(357, 20)
        Me.checkponto9.Name = "checkponto9"
        Me.checkponto9.Size = New System.Drawing.Size(79, 17)
        Me.checkponto9.TabIndex = 85
        Me.checkponto9.Text = "CheckBox1"
        Me.checkponto9.UseVisualStyleBackColor = True
        Me.checkponto9.Visible = False
        'KryptonContextMenu1
        Me.KryptonContextMenu1.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuItems2})
        Me.KryptonContextMenu1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        'KryptonContextMenuItems2
        Me.KryptonContextMenuItems2.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuItem1, Me.KryptonContextMenuItem2})
        'KryptonContextMenuItem1
        Me.KryptonContextMenuItem1.Text = "Código"
        'KryptonContextMenuItem2
        Me.KryptonContextMenuItem2.Text = "Nome"
        'KryptonContextMenuCheckBox1
        Me.KryptonContextMenuCheckBox1.ExtraText = ""
        'Checkponto1
        Me.Checkponto1.AutoSize = True
        Me.Checkponto1.Location = New System.Drawing.Point(-1, 813)
        Me.Checkponto1.Name = "Checkponto1"
        Me.Checkponto1.Size = New System.Drawing.Size(79, 17)
        Me.Checkponto1.TabIndex = 84
        Me.Checkponto1.Text = "CheckBox1"
        Me.Checkponto1.UseVisualStyleBackColor = True
        Me.Checkponto1.Visible = False
        'Checkponto2
        Me.Checkponto2.AutoSize = True
        Me.Checkponto2.Location = New System.Drawing.Point(-1, 813)
        Me.Checkponto2.Name = "Checkponto2"
        Me.Checkponto2.Size = New System.Drawing.Size(79, 17)
        Me.Checkponto2.TabIndex = 85
        Me.Checkponto2.Text = "CheckBox1"
        Me.Checkponto2.UseVisualStyleBackColor = True
        Me.Checkponto2.Visible = False
        'Checkponto3
        Me.Checkponto3.AutoSize = True
        Me.Checkponto3.Location = New System.Drawing.Point(-1, 813)
        Me.Checkponto3.Name = "Checkponto3"
        Me.Checkponto3.Size = New System.Drawing.Size(79, 17)
        Me.Checkponto3.TabIndex = 86
        Me.Checkponto3.Text = "CheckBox1"
        Me.Checkponto3.UseVisualStyleBackColor = True
        Me.Checkponto3.Visible = False
        'CheckBox3
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(-1, 813)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(79, 17)
        Me.CheckBox3.TabIndex = 87
        Me.CheckBox3.Text = "CheckBox1"
        Me.CheckBox3.UseVisualStyleBackColor = True
        Me.CheckBox3.Visible = False
        'Checkponto4
        Me.Checkponto4.AutoSize = True
        Me.Checkponto4.Location = New System.Drawing.Point(-1, 813)
        Me.Checkponto4.Name = "Checkponto4"
        Me.Checkponto4.Size = New System.Drawing.Size(79, 17)
        Me.Checkponto4.TabIndex = 87
        Me.Checkponto4.Text = "CheckBox1"
        Me.Checkponto4.UseVisualStyleBackColor = True
        Me.Checkponto4.Visible = False
        'Checkponto5
        Me.Checkponto5.AutoSize = True
        Me.Checkponto5.Location = New System.Drawing.Point(-1, 813)
        Me.Checkponto5.Name = "Checkponto5"
        Me.Checkponto5.Size = New System.Drawing.Size(79, 17)
        Me.Checkponto5.TabIndex = 88
        Me.Checkponto5.Text = "CheckBox1"
        Me.Checkponto5.UseVisualStyleBackColor = True
        Me.Checkponto5.Visible = False
        'Checkponto6
        Me.Checkponto6.AutoSize = True
        Me.Checkponto6.Location = New System.Drawing.Point(-1, 813)
        Me.Checkponto6.Name = "Checkponto6"
        Me.Checkponto6.Size = New System.Drawing.Size(79, 17)
        Me.Checkponto6.TabIndex = 89
        Me.Checkponto6.Text = "CheckBox1"
        Me.Checkponto6.UseVisualStyleBackColor = True
        Me.Checkponto6.Visible = False
        'Checkponto8
        Me.Checkponto8.AutoSize = True
        Me.Checkponto8.Location = New System.Drawing.Point(-1, 813)
        Me.Checkponto8.Name = "Checkponto8"
        Me.Checkponto8.Size = New System.Drawing.Size(79, 17)
        Me.Checkponto8.TabIndex = 91
        Me.Checkponto8.Text = "CheckBox1"
        Me.Checkponto8.UseVisualStyleBackColor = True
        Me.Checkponto8.Visible = False
        'Checkponto10
        Me.Checkponto10.AutoSize = True
        Me.Checkponto10.Location = New System.Drawing.Point(-1, 813)
        Me.Checkponto10.Name = "Checkponto10"
        Me.Checkponto10.Size = New System.Drawing.Size(79, 17)
        Me.Checkponto10.TabIndex = 93
        Me.Checkponto10.Text = "CheckBox1"
        Me.Checkponto10.UseVisualStyleBackColor = True
        Me.Checkponto10.Visible = False
        'Checkpont9
        Me.Checkpont9.AutoSize = True
        Me.Checkpont9.Location = New System.Drawing.Point(-1, 813)
        Me.Checkpont9.Name = "Checkpont9"
        Me.Checkpont9.Size = New System.Drawing.Size(79, 17)
        Me.Checkpont9.TabIndex = 95
        Me.Checkpont9.Text = "CheckBox1"
        Me.Checkpont9.UseVisualStyleBackColor = True
        Me.Checkpont9.Visible = False
        'Checkponto7
        Me.Checkponto7.AutoSize = True
        Me.Checkponto7.Location = New System.Drawing.Point(-1, 813)
        Me.Checkponto7.Name = "Checkponto7"
        Me.Checkponto7.Size = New System.Drawing.Size(79, 17)
        Me.Checkponto7.TabIndex = 94
        Me.Checkponto7.Text = "CheckBox1"
        Me.Checkponto7.UseVisualStyleBackColor = True
        Me.Checkponto7.Visible = False
        'empresas
        Me.empresas.Image = CType(resources.GetObject("empresas.Image"), System.Drawing.Image)
        Me.empresas.Location = New System.Drawing.Point(466, 890)
        Me.empresas.Name = "empresas"
        Me.empresas.Size = New System.Drawing.Size(23, 23)
        Me.empresas.TabIndex = 71
        Me.empresas.UseVisualStyleBackColor = True
        Me.empresas.Visible = False
        'ButtonSpecAny1
        Me.ButtonSpecAny1.Image = CType(resources.GetObject("ButtonSpecAny1.Image"), System.Drawing.Image)
        Me.ButtonSpecAny1.UniqueName = "8516AF35B98444F302AB87564F1F7458"
        'Cad_Funcionarios
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(968, 523)
        Me.Controls.Add(Me.Checkpont9)
        Me.Controls.Add(Me.Checkponto7)
        Me.Controls.Add(Me.Checkponto10)
        Me.Controls.Add(Me.Checkponto8)
        Me.Controls.Add(Me.Checkponto6)
        Me.Controls.Add(Me.Checkponto5)
        Me.Controls.Add(Me.Checkponto4)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.Checkponto3)
        Me.Controls.Add(Me.Checkponto2)
        Me.Controls.Add(Me.Checkponto1)
        Me.Controls.Add(Me.empresas)
        Me.Controls.Add(Me.txtempresa)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txttrabalhaferiado)
        Me.Controls.Add(Me.CodigoEscala)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtescala)
        Me.Controls.Add(Me.GroupHOcasional)
        Me.Controls.Add(Me.KryptonPanel2)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Cad_Funcionarios"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Funcionarios"
        Me.GroupHOcasional.ResumeLayout(False)
        Me.GroupHOcasional.PerformLayout()
        Me.txtcracha.ResumeLayout(False)
        Me.txtcracha.PerformLayout()
        CType(Me.dgvFuncionariosCadastrados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSetor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEquipamentos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvOcasional, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmesPesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtanopesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSexo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcracha_oca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonGroupBox6.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox6.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox6.ResumeLayout(False)
        CType(Me.DataGridView_Provisorios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel2.ResumeLayout(False)
        Me.KryptonPanel2.PerformLayout()
        CType(Me.KryptonGroupBox3.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox3.Panel.ResumeLayout(False)
        Me.KryptonGroupBox3.Panel.PerformLayout()
        CType(Me.KryptonGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox3.ResumeLayout(False)
        CType(Me.cmbCartao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStatusFunc, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonGroupBox5.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox5.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox5.ResumeLayout(False)
        CType(Me.KryptonGroupBox4.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox4.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox4.ResumeLayout(False)
        CType(Me.FotoFuncionario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.ResumeLayout(False)
        Me.PageControl.ResumeLayout(False)
        Me.Page1.ResumeLayout(False)
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonPanel1.PerformLayout()
        Me.Page2.ResumeLayout(False)
        CType(Me.Krypiton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Krypiton.ResumeLayout(False)
        Me.Krypiton.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.Page3.ResumeLayout(False)
        CType(Me.KryptonPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel4.ResumeLayout(False)
        Me.KryptonPanel4.PerformLayout()
        Me.Page4.ResumeLayout(False)
        CType(Me.KryptonPanel5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel5.ResumeLayout(False)
        Me.KryptonPanel5.PerformLayout()
        Me.Page5.ResumeLayout(False)
        CType(Me.KryptonPanel6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel6.ResumeLayout(False)
        Me.KryptonPanel6.PerformLayout()
        CType(Me.KryptonPanel7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
