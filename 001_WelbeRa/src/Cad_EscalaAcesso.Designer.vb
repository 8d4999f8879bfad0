<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cad_EscalaAcesso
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Cad_EscalaAcesso))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnNovo = New System.Windows.Forms.ToolStripButton()
        Me.btnAlterar = New System.Windows.Forms.ToolStripButton()
        Me.btnSalvar = New System.Windows.Forms.ToolStripButton()
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton()
        Me.btnExcluir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtfiltro = New System.Windows.Forms.ComboBox()
        Me.txtHoraFim = New System.Windows.Forms.MaskedTextBox()
        Me.txtHoraIni = New System.Windows.Forms.MaskedTextBox()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.txtDescricao = New System.Windows.Forms.TextBox()
        Me.hdkEscalas = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.checkSegunda = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.checkTerca = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.checkQuarta = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.checkQuinta = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.checkSexta = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.checkSabado = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.checkDomingo = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.lblAte = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.btnAdicionar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnRetirar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnTestar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.checkAcessoBloqueado = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.checkAcessoLivre = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.checkAcessoControlado = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.GroupCadastro = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.GroupBox2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.GroupFeriado = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.lblFeriado = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.Groupdescricao = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.lblDescricao = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblCodigo = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.GroupPesquisa = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.dgvEscalasCadastradas = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.dgvHorarios = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.txtPesquisa = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.btnPesquisa = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.btnBarra = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip1.SuspendLayout()
        CType(Me.GroupCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupCadastro.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupCadastro.Panel.SuspendLayout()
        Me.GroupCadastro.SuspendLayout()
        CType(Me.GroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.Panel.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GroupFeriado, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupFeriado.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupFeriado.Panel.SuspendLayout()
        Me.GroupFeriado.SuspendLayout()
        CType(Me.Groupdescricao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Groupdescricao.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Groupdescricao.Panel.SuspendLayout()
        Me.Groupdescricao.SuspendLayout()
        CType(Me.GroupPesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPesquisa.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPesquisa.Panel.SuspendLayout()
        Me.GroupPesquisa.SuspendLayout()
        CType(Me.dgvEscalasCadastradas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvHorarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator3, Me.ToolStripSeparator4, Me.btnNovo, Me.btnAlterar, Me.btnSalvar, Me.btnCancelar, Me.btnExcluir, Me.ToolStripDropDownButton2})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 46)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(51, 454)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(49, 6)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(49, 6)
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
        'btnExcluir
        '
        Me.btnExcluir.Image = CType(resources.GetObject("btnExcluir.Image"), System.Drawing.Image)
        Me.btnExcluir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.Size = New System.Drawing.Size(49, 33)
        Me.btnExcluir.Text = "Excluir"
        Me.btnExcluir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4})
        Me.ToolStripDropDownButton2.Image = CType(resources.GetObject("ToolStripDropDownButton2.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(49, 20)
        Me.ToolStripDropDownButton2.Text = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton2.Visible = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.CheckOnClick = True
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(174, 22)
        Me.ToolStripMenuItem1.Text = "Teste"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.ShortcutKeyDisplayString = "F3"
        Me.ToolStripMenuItem2.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(174, 22)
        Me.ToolStripMenuItem2.Text = "HAHA"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.ShortcutKeyDisplayString = "F1"
        Me.ToolStripMenuItem3.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(174, 22)
        Me.ToolStripMenuItem3.Text = "KSOPAKS"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(174, 22)
        Me.ToolStripMenuItem4.Text = "HAHAHHA"
        '
        'txtfiltro
        '
        Me.txtfiltro.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtfiltro.FormattingEnabled = True
        Me.txtfiltro.Items.AddRange(New Object() {"Descrição", "Código"})
        Me.txtfiltro.Location = New System.Drawing.Point(146, 12)
        Me.txtfiltro.Name = "txtfiltro"
        Me.txtfiltro.Size = New System.Drawing.Size(79, 21)
        Me.txtfiltro.TabIndex = 48
        Me.txtfiltro.Visible = False
        '
        'txtHoraFim
        '
        Me.txtHoraFim.Location = New System.Drawing.Point(161, 5)
        Me.txtHoraFim.Mask = "00:00"
        Me.txtHoraFim.Name = "txtHoraFim"
        Me.txtHoraFim.Size = New System.Drawing.Size(40, 21)
        Me.txtHoraFim.TabIndex = 1
        Me.txtHoraFim.ValidatingType = GetType(Date)
        '
        'txtHoraIni
        '
        Me.txtHoraIni.Location = New System.Drawing.Point(32, 5)
        Me.txtHoraIni.Mask = "00:00"
        Me.txtHoraIni.Name = "txtHoraIni"
        Me.txtHoraIni.Size = New System.Drawing.Size(40, 21)
        Me.txtHoraIni.TabIndex = 0
        Me.txtHoraIni.ValidatingType = GetType(Date)
        '
        'txtCodigo
        '
        Me.txtCodigo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(4, 29)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.ReadOnly = True
        Me.txtCodigo.Size = New System.Drawing.Size(64, 21)
        Me.txtCodigo.TabIndex = 0
        '
        'txtDescricao
        '
        Me.txtDescricao.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescricao.Location = New System.Drawing.Point(74, 29)
        Me.txtDescricao.MaxLength = 50
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Size = New System.Drawing.Size(301, 21)
        Me.txtDescricao.TabIndex = 1
        '
        'hdkEscalas
        '
        Me.hdkEscalas.AutoSize = False
        Me.hdkEscalas.Location = New System.Drawing.Point(0, 0)
        Me.hdkEscalas.Name = "hdkEscalas"
        Me.hdkEscalas.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.hdkEscalas.Size = New System.Drawing.Size(759, 52)
        Me.hdkEscalas.TabIndex = 5
        Me.hdkEscalas.Values.Description = ""
        Me.hdkEscalas.Values.Heading = "Escalas"
        Me.hdkEscalas.Values.Image = My.Resources.Resources.Escalas_48x481
        '
        'checkSegunda
        '
        Me.checkSegunda.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkSegunda.Location = New System.Drawing.Point(32, 33)
        Me.checkSegunda.Name = "checkSegunda"
        Me.checkSegunda.Size = New System.Drawing.Size(67, 19)
        Me.checkSegunda.TabIndex = 2
        Me.checkSegunda.Text = "Segunda"
        Me.checkSegunda.Values.Text = "Segunda"
        '
        'checkTerca
        '
        Me.checkTerca.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkTerca.Location = New System.Drawing.Point(32, 58)
        Me.checkTerca.Name = "checkTerca"
        Me.checkTerca.Size = New System.Drawing.Size(50, 19)
        Me.checkTerca.TabIndex = 3
        Me.checkTerca.Text = "Terça"
        Me.checkTerca.Values.Text = "Terça"
        '
        'checkQuarta
        '
        Me.checkQuarta.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkQuarta.Location = New System.Drawing.Point(32, 83)
        Me.checkQuarta.Name = "checkQuarta"
        Me.checkQuarta.Size = New System.Drawing.Size(57, 19)
        Me.checkQuarta.TabIndex = 4
        Me.checkQuarta.Text = "Quarta"
        Me.checkQuarta.Values.Text = "Quarta"
        '
        'checkQuinta
        '
        Me.checkQuinta.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkQuinta.Location = New System.Drawing.Point(32, 108)
        Me.checkQuinta.Name = "checkQuinta"
        Me.checkQuinta.Size = New System.Drawing.Size(57, 19)
        Me.checkQuinta.TabIndex = 5
        Me.checkQuinta.Text = "Quinta"
        Me.checkQuinta.Values.Text = "Quinta"
        '
        'checkSexta
        '
        Me.checkSexta.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkSexta.Location = New System.Drawing.Point(32, 133)
        Me.checkSexta.Name = "checkSexta"
        Me.checkSexta.Size = New System.Drawing.Size(50, 19)
        Me.checkSexta.TabIndex = 6
        Me.checkSexta.Text = "Sexta"
        Me.checkSexta.Values.Text = "Sexta"
        '
        'checkSabado
        '
        Me.checkSabado.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkSabado.Location = New System.Drawing.Point(32, 158)
        Me.checkSabado.Name = "checkSabado"
        Me.checkSabado.Size = New System.Drawing.Size(61, 19)
        Me.checkSabado.TabIndex = 7
        Me.checkSabado.Text = "Sabado"
        Me.checkSabado.Values.Text = "Sabado"
        '
        'checkDomingo
        '
        Me.checkDomingo.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkDomingo.Location = New System.Drawing.Point(32, 183)
        Me.checkDomingo.Name = "checkDomingo"
        Me.checkDomingo.Size = New System.Drawing.Size(70, 19)
        Me.checkDomingo.TabIndex = 8
        Me.checkDomingo.Text = "Domingo"
        Me.checkDomingo.Values.Text = "Domingo"
        '
        'lblAte
        '
        Me.lblAte.Location = New System.Drawing.Point(101, 6)
        Me.lblAte.Name = "lblAte"
        Me.lblAte.Size = New System.Drawing.Size(27, 19)
        Me.lblAte.TabIndex = 1
        Me.lblAte.Values.Text = "Até"
        '
        'btnAdicionar
        '
        Me.btnAdicionar.Location = New System.Drawing.Point(111, 31)
        Me.btnAdicionar.Name = "btnAdicionar"
        Me.btnAdicionar.Size = New System.Drawing.Size(90, 25)
        Me.btnAdicionar.TabIndex = 9
        Me.btnAdicionar.Values.Text = "Adicionar"
        '
        'btnRetirar
        '
        Me.btnRetirar.Location = New System.Drawing.Point(111, 58)
        Me.btnRetirar.Name = "btnRetirar"
        Me.btnRetirar.Size = New System.Drawing.Size(90, 25)
        Me.btnRetirar.TabIndex = 10
        Me.btnRetirar.Values.Text = "Retirar"
        '
        'btnTestar
        '
        Me.btnTestar.Location = New System.Drawing.Point(111, 169)
        Me.btnTestar.Name = "btnTestar"
        Me.btnTestar.Size = New System.Drawing.Size(90, 25)
        Me.btnTestar.TabIndex = 11
        Me.btnTestar.Tag = ""
        Me.ToolTip1.SetToolTip(Me.btnTestar, "Realiza o teste , dos horários cadastrados")
        Me.btnTestar.Values.Text = "Testar"
        '
        'checkAcessoBloqueado
        '
        Me.checkAcessoBloqueado.Location = New System.Drawing.Point(4, 67)
        Me.checkAcessoBloqueado.Name = "checkAcessoBloqueado"
        Me.checkAcessoBloqueado.Size = New System.Drawing.Size(114, 19)
        Me.checkAcessoBloqueado.TabIndex = 0
        Me.checkAcessoBloqueado.Values.Text = "Acesso Bloqueado"
        '
        'checkAcessoLivre
        '
        Me.checkAcessoLivre.Location = New System.Drawing.Point(4, 117)
        Me.checkAcessoLivre.Name = "checkAcessoLivre"
        Me.checkAcessoLivre.Size = New System.Drawing.Size(83, 19)
        Me.checkAcessoLivre.TabIndex = 2
        Me.checkAcessoLivre.Values.Text = "Acesso Livre"
        '
        'checkAcessoControlado
        '
        Me.checkAcessoControlado.Location = New System.Drawing.Point(4, 92)
        Me.checkAcessoControlado.Name = "checkAcessoControlado"
        Me.checkAcessoControlado.Size = New System.Drawing.Size(116, 19)
        Me.checkAcessoControlado.TabIndex = 1
        Me.checkAcessoControlado.Values.Text = "Acesso Controlado"
        '
        'GroupCadastro
        '
        Me.GroupCadastro.Location = New System.Drawing.Point(368, 246)
        Me.GroupCadastro.Name = "GroupCadastro"
        '
        'GroupCadastro.Panel
        '
        Me.GroupCadastro.Panel.Controls.Add(Me.GroupBox2)
        Me.GroupCadastro.Panel.Controls.Add(Me.GroupFeriado)
        Me.GroupCadastro.Size = New System.Drawing.Size(383, 247)
        Me.GroupCadastro.TabIndex = 2
        Me.GroupCadastro.Values.Heading = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(4, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        '
        'GroupBox2.Panel
        '
        Me.GroupBox2.Panel.Controls.Add(Me.btnAdicionar)
        Me.GroupBox2.Panel.Controls.Add(Me.lblAte)
        Me.GroupBox2.Panel.Controls.Add(Me.checkSegunda)
        Me.GroupBox2.Panel.Controls.Add(Me.checkTerca)
        Me.GroupBox2.Panel.Controls.Add(Me.txtHoraFim)
        Me.GroupBox2.Panel.Controls.Add(Me.checkQuarta)
        Me.GroupBox2.Panel.Controls.Add(Me.checkQuinta)
        Me.GroupBox2.Panel.Controls.Add(Me.txtHoraIni)
        Me.GroupBox2.Panel.Controls.Add(Me.checkSexta)
        Me.GroupBox2.Panel.Controls.Add(Me.checkSabado)
        Me.GroupBox2.Panel.Controls.Add(Me.btnTestar)
        Me.GroupBox2.Panel.Controls.Add(Me.checkDomingo)
        Me.GroupBox2.Panel.Controls.Add(Me.btnRetirar)
        Me.GroupBox2.Size = New System.Drawing.Size(237, 209)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.Values.Heading = ""
        '
        'GroupFeriado
        '
        Me.GroupFeriado.Location = New System.Drawing.Point(247, 16)
        Me.GroupFeriado.Name = "GroupFeriado"
        Me.GroupFeriado.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        '
        'GroupFeriado.Panel
        '
        Me.GroupFeriado.Panel.Controls.Add(Me.lblFeriado)
        Me.GroupFeriado.Panel.Controls.Add(Me.checkAcessoBloqueado)
        Me.GroupFeriado.Panel.Controls.Add(Me.checkAcessoControlado)
        Me.GroupFeriado.Panel.Controls.Add(Me.checkAcessoLivre)
        Me.GroupFeriado.Size = New System.Drawing.Size(128, 209)
        Me.GroupFeriado.TabIndex = 1
        Me.GroupFeriado.Values.Heading = ""
        '
        'lblFeriado
        '
        Me.lblFeriado.Location = New System.Drawing.Point(4, 19)
        Me.lblFeriado.Name = "lblFeriado"
        Me.lblFeriado.Size = New System.Drawing.Size(47, 19)
        Me.lblFeriado.TabIndex = 0
        Me.lblFeriado.Values.Text = "Feriado"
        '
        'Groupdescricao
        '
        Me.Groupdescricao.Enabled = False
        Me.Groupdescricao.Location = New System.Drawing.Point(368, 52)
        Me.Groupdescricao.Name = "Groupdescricao"
        Me.Groupdescricao.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        '
        'Groupdescricao.Panel
        '
        Me.Groupdescricao.Panel.Controls.Add(Me.txtCodigo)
        Me.Groupdescricao.Panel.Controls.Add(Me.lblDescricao)
        Me.Groupdescricao.Panel.Controls.Add(Me.lblCodigo)
        Me.Groupdescricao.Panel.Controls.Add(Me.txtDescricao)
        Me.Groupdescricao.Size = New System.Drawing.Size(383, 63)
        Me.Groupdescricao.TabIndex = 0
        Me.Groupdescricao.Values.Heading = ""
        '
        'lblDescricao
        '
        Me.lblDescricao.Location = New System.Drawing.Point(73, 9)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(58, 19)
        Me.lblDescricao.TabIndex = 1
        Me.lblDescricao.Values.Text = "Descrição"
        '
        'lblCodigo
        '
        Me.lblCodigo.Location = New System.Drawing.Point(3, 9)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(47, 19)
        Me.lblCodigo.TabIndex = 0
        Me.lblCodigo.Values.Text = "Código"
        '
        'GroupPesquisa
        '
        Me.GroupPesquisa.Location = New System.Drawing.Point(54, 52)
        Me.GroupPesquisa.Name = "GroupPesquisa"
        Me.GroupPesquisa.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        '
        'GroupPesquisa.Panel
        '
        Me.GroupPesquisa.Panel.Controls.Add(Me.dgvEscalasCadastradas)
        Me.GroupPesquisa.Size = New System.Drawing.Size(313, 441)
        Me.GroupPesquisa.TabIndex = 4
        Me.GroupPesquisa.Values.Heading = ""
        '
        'dgvEscalasCadastradas
        '
        Me.dgvEscalasCadastradas.AllowUserToAddRows = False
        Me.dgvEscalasCadastradas.AllowUserToDeleteRows = False
        Me.dgvEscalasCadastradas.AllowUserToResizeColumns = False
        Me.dgvEscalasCadastradas.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvEscalasCadastradas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvEscalasCadastradas.Location = New System.Drawing.Point(6, 6)
        Me.dgvEscalasCadastradas.Name = "dgvEscalasCadastradas"
        Me.dgvEscalasCadastradas.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.dgvEscalasCadastradas.ReadOnly = True
        Me.dgvEscalasCadastradas.RowHeadersVisible = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvEscalasCadastradas.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvEscalasCadastradas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvEscalasCadastradas.Size = New System.Drawing.Size(296, 424)
        Me.dgvEscalasCadastradas.TabIndex = 0
        '
        'dgvHorarios
        '
        Me.dgvHorarios.AllowUserToAddRows = False
        Me.dgvHorarios.AllowUserToDeleteRows = False
        Me.dgvHorarios.AllowUserToResizeColumns = False
        Me.dgvHorarios.AllowUserToResizeRows = False
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvHorarios.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvHorarios.Location = New System.Drawing.Point(370, 119)
        Me.dgvHorarios.Name = "dgvHorarios"
        Me.dgvHorarios.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.dgvHorarios.ReadOnly = True
        Me.dgvHorarios.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvHorarios.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvHorarios.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvHorarios.Size = New System.Drawing.Size(383, 123)
        Me.dgvHorarios.TabIndex = 1
        '
        'txtPesquisa
        '
        Me.txtPesquisa.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.btnPesquisa})
        Me.txtPesquisa.Location = New System.Drawing.Point(454, 12)
        Me.txtPesquisa.Name = "txtPesquisa"
        Me.txtPesquisa.Size = New System.Drawing.Size(227, 22)
        Me.txtPesquisa.StateActive.Content.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPesquisa.TabIndex = 6
        Me.txtPesquisa.Text = " Busca Avançada"
        '
        'btnPesquisa
        '
        Me.btnPesquisa.Image = CType(resources.GetObject("btnPesquisa.Image"), System.Drawing.Image)
        Me.btnPesquisa.UniqueName = "42C87DB9C8214E94E68E1590F98C3E9C"
        '
        'btnBarra
        '
        Me.btnBarra.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorMini
        Me.btnBarra.Location = New System.Drawing.Point(687, 12)
        Me.btnBarra.Name = "btnBarra"
        Me.btnBarra.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btnBarra.Size = New System.Drawing.Size(29, 23)
        Me.btnBarra.TabIndex = 7
        Me.btnBarra.Values.Image = My.Resources.Resources.navigate_down_icon
        Me.btnBarra.Values.Text = ""
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorMini
        Me.btnFechar.Location = New System.Drawing.Point(715, 12)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 8
        Me.btnFechar.Values.Image = My.Resources.Resources.Close
        Me.btnFechar.Values.Text = ""
        '
        'Cad_EscalaAcesso
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(754, 498)
        Me.Controls.Add(Me.btnBarra)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.txtPesquisa)
        Me.Controls.Add(Me.dgvHorarios)
        Me.Controls.Add(Me.txtfiltro)
        Me.Controls.Add(Me.GroupPesquisa)
        Me.Controls.Add(Me.Groupdescricao)
        Me.Controls.Add(Me.GroupCadastro)
        Me.Controls.Add(Me.hdkEscalas)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Cad_EscalaAcesso"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro Escala de Acesso"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.GroupCadastro.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupCadastro.Panel.ResumeLayout(False)
        CType(Me.GroupCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupCadastro.ResumeLayout(False)
        CType(Me.GroupBox2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.Panel.ResumeLayout(False)
        Me.GroupBox2.Panel.PerformLayout()
        CType(Me.GroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.GroupFeriado.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupFeriado.Panel.ResumeLayout(False)
        Me.GroupFeriado.Panel.PerformLayout()
        CType(Me.GroupFeriado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupFeriado.ResumeLayout(False)
        CType(Me.Groupdescricao.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Groupdescricao.Panel.ResumeLayout(False)
        Me.Groupdescricao.Panel.PerformLayout()
        CType(Me.Groupdescricao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Groupdescricao.ResumeLayout(False)
        CType(Me.GroupPesquisa.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPesquisa.Panel.ResumeLayout(False)
        CType(Me.GroupPesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPesquisa.ResumeLayout(False)
        CType(Me.dgvEscalasCadastradas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvHorarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnNovo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAlterar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSalvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnExcluir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDropDownButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtHoraFim As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtHoraIni As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents txtDescricao As System.Windows.Forms.TextBox
    Friend WithEvents txtfiltro As System.Windows.Forms.ComboBox
    Friend WithEvents hdkEscalas As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents lblAte As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents checkSegunda As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkTerca As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkQuarta As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkQuinta As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkSexta As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkSabado As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkDomingo As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents btnAdicionar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnRetirar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnTestar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents checkAcessoBloqueado As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents checkAcessoLivre As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents checkAcessoControlado As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents GroupCadastro As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents GroupBox2 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents GroupFeriado As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents Groupdescricao As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblCodigo As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblDescricao As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents GroupPesquisa As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents dgvEscalasCadastradas As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents dgvHorarios As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents txtPesquisa As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents btnPesquisa As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents btnBarra As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblFeriado As ComponentFactory.Krypton.Toolkit.KryptonLabel
End Class
