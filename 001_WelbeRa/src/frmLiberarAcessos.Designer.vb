<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLiberarAcessos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLiberarAcessos))
        Me.btnBarra = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.hdkAcessos = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.checkTodasOpcoes = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.gpbCadEquip = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.checkTodosEquipamentos = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkGruposEquip = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkInclusaoEquip = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkRota = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.btnSalvar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnCancelar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.gpbExpoteConfig = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.checkConfiguracoes = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkExportarBilhetes = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.gpbUtil = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.chkExBioBD = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.chkExBioEquip = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.chkBaixaBalanca = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.chkManutBio = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkImportarCartoes = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkTodosUtil = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkLog = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkOpcoes = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.gpbRelatorios = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.checkRelRefeitorio = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkRelCrachas = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkRelVisitantes = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkRelCadastrais = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkRelMonitoramento = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkTodosRelatorios = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.gpbCadastro = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.checkRefeitorio = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkSenhas = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkVisitantes = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkEmpresasVisitantes = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkFuncionarios = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkCartoes = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkSetores = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkEscalas = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkFeriados = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkEmpresas = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkCadastro = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox4 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox5 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox6 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox7 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox8 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox9 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox10 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox11 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox12 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox13 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox14 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox15 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox16 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox17 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox18 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox19 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox20 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox21 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox22 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox23 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox24 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox25 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox26 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox27 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox28 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox29 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox30 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox31 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox32 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.chkExcluirFuncVis = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.gpbCadEquip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbCadEquip.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbCadEquip.Panel.SuspendLayout()
        Me.gpbCadEquip.SuspendLayout()
        CType(Me.gpbExpoteConfig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbExpoteConfig.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbExpoteConfig.Panel.SuspendLayout()
        Me.gpbExpoteConfig.SuspendLayout()
        CType(Me.gpbUtil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbUtil.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbUtil.Panel.SuspendLayout()
        Me.gpbUtil.SuspendLayout()
        CType(Me.gpbRelatorios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbRelatorios.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbRelatorios.Panel.SuspendLayout()
        Me.gpbRelatorios.SuspendLayout()
        CType(Me.gpbCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbCadastro.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbCadastro.Panel.SuspendLayout()
        Me.gpbCadastro.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnBarra
        '
        Me.btnBarra.ButtonStyle = CType(10, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.btnBarra.Location = New System.Drawing.Point(483, 13)
        Me.btnBarra.Name = "btnBarra"
        Me.btnBarra.PaletteMode = CType(9, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.btnBarra.Size = New System.Drawing.Size(29, 23)
        Me.btnBarra.TabIndex = 7
        Me.btnBarra.Values.Image = CType(resources.GetObject("btnBarra.Values.Image"), System.Drawing.Image)
        Me.btnBarra.Values.Text = ""
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = CType(10, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.btnFechar.Location = New System.Drawing.Point(511, 13)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = CType(9, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 8
        Me.btnFechar.Values.Image = My.Resources.Resources.Close
        Me.btnFechar.Values.Text = ""
        '
        'hdkAcessos
        '
        Me.hdkAcessos.AutoSize = False
        Me.hdkAcessos.Location = New System.Drawing.Point(0, -2)
        Me.hdkAcessos.Name = "hdkAcessos"
        Me.hdkAcessos.PaletteMode = CType(8, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.hdkAcessos.Size = New System.Drawing.Size(558, 56)
        Me.hdkAcessos.TabIndex = 6
        Me.hdkAcessos.Values.Description = ""
        Me.hdkAcessos.Values.Heading = "Acessos"
        Me.hdkAcessos.Values.Image = CType(resources.GetObject("hdkAcessos.Values.Image"), System.Drawing.Image)
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.checkTodasOpcoes)
        Me.KryptonPanel1.Controls.Add(Me.gpbCadEquip)
        Me.KryptonPanel1.Controls.Add(Me.btnSalvar)
        Me.KryptonPanel1.Controls.Add(Me.btnCancelar)
        Me.KryptonPanel1.Controls.Add(Me.gpbExpoteConfig)
        Me.KryptonPanel1.Controls.Add(Me.gpbUtil)
        Me.KryptonPanel1.Controls.Add(Me.gpbRelatorios)
        Me.KryptonPanel1.Controls.Add(Me.gpbCadastro)
        Me.KryptonPanel1.Controls.Add(Me.btnBarra)
        Me.KryptonPanel1.Controls.Add(Me.btnFechar)
        Me.KryptonPanel1.Controls.Add(Me.hdkAcessos)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(549, 621)
        Me.KryptonPanel1.TabIndex = 9
        '
        'checkTodasOpcoes
        '
        Me.checkTodasOpcoes.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkTodasOpcoes.Location = New System.Drawing.Point(433, 562)
        Me.checkTodasOpcoes.Name = "checkTodasOpcoes"
        Me.checkTodasOpcoes.Size = New System.Drawing.Size(116, 20)
        Me.checkTodasOpcoes.TabIndex = 6
        Me.checkTodasOpcoes.Text = "Todas as Opções"
        Me.checkTodasOpcoes.Values.Text = "Todas as Opções"
        '
        'gpbCadEquip
        '
        Me.gpbCadEquip.Location = New System.Drawing.Point(12, 434)
        Me.gpbCadEquip.Name = "gpbCadEquip"
        '
        'gpbCadEquip.Panel
        '
        Me.gpbCadEquip.Panel.Controls.Add(Me.checkTodosEquipamentos)
        Me.gpbCadEquip.Panel.Controls.Add(Me.checkGruposEquip)
        Me.gpbCadEquip.Panel.Controls.Add(Me.checkInclusaoEquip)
        Me.gpbCadEquip.Panel.Controls.Add(Me.checkRota)
        Me.gpbCadEquip.Size = New System.Drawing.Size(261, 125)
        Me.gpbCadEquip.TabIndex = 14
        Me.gpbCadEquip.Text = "Cadastro de Equipamentos"
        Me.gpbCadEquip.Values.Heading = "Cadastro de Equipamentos"
        '
        'checkTodosEquipamentos
        '
        Me.checkTodosEquipamentos.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkTodosEquipamentos.Location = New System.Drawing.Point(3, 3)
        Me.checkTodosEquipamentos.Name = "checkTodosEquipamentos"
        Me.checkTodosEquipamentos.Size = New System.Drawing.Size(146, 20)
        Me.checkTodosEquipamentos.TabIndex = 2
        Me.checkTodosEquipamentos.Text = "Equipamentos (Todos)"
        Me.checkTodosEquipamentos.Values.Text = "Equipamentos (Todos)"
        '
        'checkGruposEquip
        '
        Me.checkGruposEquip.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkGruposEquip.Location = New System.Drawing.Point(13, 28)
        Me.checkGruposEquip.Name = "checkGruposEquip"
        Me.checkGruposEquip.Size = New System.Drawing.Size(161, 20)
        Me.checkGruposEquip.TabIndex = 3
        Me.checkGruposEquip.Text = "Grupos de Equipamentos"
        Me.checkGruposEquip.Values.Text = "Grupos de Equipamentos"
        '
        'checkInclusaoEquip
        '
        Me.checkInclusaoEquip.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkInclusaoEquip.Location = New System.Drawing.Point(13, 53)
        Me.checkInclusaoEquip.Name = "checkInclusaoEquip"
        Me.checkInclusaoEquip.Size = New System.Drawing.Size(230, 20)
        Me.checkInclusaoEquip.TabIndex = 4
        Me.checkInclusaoEquip.Text = "Inclusão e alteração de equipamentos"
        Me.checkInclusaoEquip.Values.Text = "Inclusão e alteração de equipamentos"
        '
        'checkRota
        '
        Me.checkRota.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkRota.Location = New System.Drawing.Point(13, 78)
        Me.checkRota.Name = "checkRota"
        Me.checkRota.Size = New System.Drawing.Size(49, 20)
        Me.checkRota.TabIndex = 5
        Me.checkRota.Text = "Rota"
        Me.checkRota.Values.Text = "Rota"
        '
        'btnSalvar
        '
        Me.btnSalvar.Location = New System.Drawing.Point(354, 588)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(90, 25)
        Me.btnSalvar.TabIndex = 13
        Me.btnSalvar.Values.Text = "Salvar"
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(450, 588)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(90, 25)
        Me.btnCancelar.TabIndex = 10
        Me.btnCancelar.Values.Text = "Cancelar"
        '
        'gpbExpoteConfig
        '
        Me.gpbExpoteConfig.Location = New System.Drawing.Point(279, 473)
        Me.gpbExpoteConfig.Name = "gpbExpoteConfig"
        '
        'gpbExpoteConfig.Panel
        '
        Me.gpbExpoteConfig.Panel.Controls.Add(Me.checkConfiguracoes)
        Me.gpbExpoteConfig.Panel.Controls.Add(Me.checkExportarBilhetes)
        Me.gpbExpoteConfig.Size = New System.Drawing.Size(261, 86)
        Me.gpbExpoteConfig.TabIndex = 12
        Me.gpbExpoteConfig.Text = "Configurações e Exportar"
        Me.gpbExpoteConfig.Values.Heading = "Configurações e Exportar"
        '
        'checkConfiguracoes
        '
        Me.checkConfiguracoes.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkConfiguracoes.Location = New System.Drawing.Point(8, 11)
        Me.checkConfiguracoes.Name = "checkConfiguracoes"
        Me.checkConfiguracoes.Size = New System.Drawing.Size(102, 20)
        Me.checkConfiguracoes.TabIndex = 0
        Me.checkConfiguracoes.Text = "Configurações"
        Me.checkConfiguracoes.Values.Text = "Configurações"
        '
        'checkExportarBilhetes
        '
        Me.checkExportarBilhetes.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkExportarBilhetes.Location = New System.Drawing.Point(8, 37)
        Me.checkExportarBilhetes.Name = "checkExportarBilhetes"
        Me.checkExportarBilhetes.Size = New System.Drawing.Size(115, 20)
        Me.checkExportarBilhetes.TabIndex = 6
        Me.checkExportarBilhetes.Text = "Exportar Bilhetes"
        Me.checkExportarBilhetes.Values.Text = "Exportar Bilhetes"
        '
        'gpbUtil
        '
        Me.gpbUtil.Location = New System.Drawing.Point(279, 232)
        Me.gpbUtil.Name = "gpbUtil"
        '
        'gpbUtil.Panel
        '
        Me.gpbUtil.Panel.Controls.Add(Me.chkExBioBD)
        Me.gpbUtil.Panel.Controls.Add(Me.chkExBioEquip)
        Me.gpbUtil.Panel.Controls.Add(Me.chkBaixaBalanca)
        Me.gpbUtil.Panel.Controls.Add(Me.chkManutBio)
        Me.gpbUtil.Panel.Controls.Add(Me.checkImportarCartoes)
        Me.gpbUtil.Panel.Controls.Add(Me.checkTodosUtil)
        Me.gpbUtil.Panel.Controls.Add(Me.checkLog)
        Me.gpbUtil.Panel.Controls.Add(Me.checkOpcoes)
        Me.gpbUtil.Size = New System.Drawing.Size(261, 235)
        Me.gpbUtil.TabIndex = 11
        Me.gpbUtil.Text = "Útil"
        Me.gpbUtil.Values.Heading = "Útil"
        '
        'chkExBioBD
        '
        Me.chkExBioBD.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkExBioBD.Location = New System.Drawing.Point(31, 185)
        Me.chkExBioBD.Name = "chkExBioBD"
        Me.chkExBioBD.Size = New System.Drawing.Size(124, 20)
        Me.chkExBioBD.TabIndex = 14
        Me.chkExBioBD.Text = "Excluir Bio. do B.D."
        Me.chkExBioBD.Values.Text = "Excluir Bio. do B.D."
        '
        'chkExBioEquip
        '
        Me.chkExBioEquip.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkExBioEquip.Location = New System.Drawing.Point(31, 159)
        Me.chkExBioEquip.Name = "chkExBioEquip"
        Me.chkExBioEquip.Size = New System.Drawing.Size(137, 20)
        Me.chkExBioEquip.TabIndex = 13
        Me.chkExBioEquip.Text = "Excluir Bio. do Equip."
        Me.chkExBioEquip.Values.Text = "Excluir Bio. do Equip."
        '
        'chkBaixaBalanca
        '
        Me.chkBaixaBalanca.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkBaixaBalanca.Location = New System.Drawing.Point(20, 107)
        Me.chkBaixaBalanca.Name = "chkBaixaBalanca"
        Me.chkBaixaBalanca.Size = New System.Drawing.Size(114, 20)
        Me.chkBaixaBalanca.TabIndex = 12
        Me.chkBaixaBalanca.Text = "Baixa da Balança"
        Me.chkBaixaBalanca.Values.Text = "Baixa da Balança"
        '
        'chkManutBio
        '
        Me.chkManutBio.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkManutBio.Location = New System.Drawing.Point(20, 133)
        Me.chkManutBio.Name = "chkManutBio"
        Me.chkManutBio.Size = New System.Drawing.Size(170, 20)
        Me.chkManutBio.TabIndex = 11
        Me.chkManutBio.Text = "Manutenção de Biometrias"
        Me.chkManutBio.Values.Text = "Manutenção de Biometrias"
        '
        'checkImportarCartoes
        '
        Me.checkImportarCartoes.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkImportarCartoes.Location = New System.Drawing.Point(20, 81)
        Me.checkImportarCartoes.Name = "checkImportarCartoes"
        Me.checkImportarCartoes.Size = New System.Drawing.Size(181, 20)
        Me.checkImportarCartoes.TabIndex = 10
        Me.checkImportarCartoes.Text = "Importar Cartões Top Acesso"
        Me.checkImportarCartoes.Values.Text = "Importar Cartões Top Acesso"
        '
        'checkTodosUtil
        '
        Me.checkTodosUtil.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkTodosUtil.Location = New System.Drawing.Point(8, 9)
        Me.checkTodosUtil.Name = "checkTodosUtil"
        Me.checkTodosUtil.Size = New System.Drawing.Size(86, 20)
        Me.checkTodosUtil.TabIndex = 7
        Me.checkTodosUtil.Text = "Útil (Todos)"
        Me.checkTodosUtil.Values.Text = "Útil (Todos)"
        '
        'checkLog
        '
        Me.checkLog.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkLog.Location = New System.Drawing.Point(20, 57)
        Me.checkLog.Name = "checkLog"
        Me.checkLog.Size = New System.Drawing.Size(44, 20)
        Me.checkLog.TabIndex = 9
        Me.checkLog.Text = "Log"
        Me.checkLog.Values.Text = "Log"
        '
        'checkOpcoes
        '
        Me.checkOpcoes.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkOpcoes.Location = New System.Drawing.Point(20, 33)
        Me.checkOpcoes.Name = "checkOpcoes"
        Me.checkOpcoes.Size = New System.Drawing.Size(65, 20)
        Me.checkOpcoes.TabIndex = 8
        Me.checkOpcoes.Text = "Opções"
        Me.checkOpcoes.Values.Text = "Opções"
        '
        'gpbRelatorios
        '
        Me.gpbRelatorios.Location = New System.Drawing.Point(279, 60)
        Me.gpbRelatorios.Name = "gpbRelatorios"
        '
        'gpbRelatorios.Panel
        '
        Me.gpbRelatorios.Panel.Controls.Add(Me.checkRelRefeitorio)
        Me.gpbRelatorios.Panel.Controls.Add(Me.checkRelCrachas)
        Me.gpbRelatorios.Panel.Controls.Add(Me.checkRelVisitantes)
        Me.gpbRelatorios.Panel.Controls.Add(Me.checkRelCadastrais)
        Me.gpbRelatorios.Panel.Controls.Add(Me.checkRelMonitoramento)
        Me.gpbRelatorios.Panel.Controls.Add(Me.checkTodosRelatorios)
        Me.gpbRelatorios.Size = New System.Drawing.Size(261, 166)
        Me.gpbRelatorios.TabIndex = 10
        Me.gpbRelatorios.Text = "Relatórios"
        Me.gpbRelatorios.Values.Heading = "Relatórios"
        '
        'checkRelRefeitorio
        '
        Me.checkRelRefeitorio.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkRelRefeitorio.Location = New System.Drawing.Point(15, 116)
        Me.checkRelRefeitorio.Name = "checkRelRefeitorio"
        Me.checkRelRefeitorio.Size = New System.Drawing.Size(77, 20)
        Me.checkRelRefeitorio.TabIndex = 5
        Me.checkRelRefeitorio.Text = "Refeitório"
        Me.checkRelRefeitorio.Values.Text = "Refeitório"
        '
        'checkRelCrachas
        '
        Me.checkRelCrachas.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkRelCrachas.Location = New System.Drawing.Point(15, 94)
        Me.checkRelCrachas.Name = "checkRelCrachas"
        Me.checkRelCrachas.Size = New System.Drawing.Size(66, 20)
        Me.checkRelCrachas.TabIndex = 4
        Me.checkRelCrachas.Text = "Crachás"
        Me.checkRelCrachas.Values.Text = "Crachás"
        '
        'checkRelVisitantes
        '
        Me.checkRelVisitantes.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkRelVisitantes.Location = New System.Drawing.Point(15, 72)
        Me.checkRelVisitantes.Name = "checkRelVisitantes"
        Me.checkRelVisitantes.Size = New System.Drawing.Size(76, 20)
        Me.checkRelVisitantes.TabIndex = 3
        Me.checkRelVisitantes.Text = "Visitantes"
        Me.checkRelVisitantes.Values.Text = "Visitantes"
        '
        'checkRelCadastrais
        '
        Me.checkRelCadastrais.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkRelCadastrais.Location = New System.Drawing.Point(15, 50)
        Me.checkRelCadastrais.Name = "checkRelCadastrais"
        Me.checkRelCadastrais.Size = New System.Drawing.Size(79, 20)
        Me.checkRelCadastrais.TabIndex = 2
        Me.checkRelCadastrais.Text = "Cadastrais"
        Me.checkRelCadastrais.Values.Text = "Cadastrais"
        '
        'checkRelMonitoramento
        '
        Me.checkRelMonitoramento.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkRelMonitoramento.Location = New System.Drawing.Point(15, 28)
        Me.checkRelMonitoramento.Name = "checkRelMonitoramento"
        Me.checkRelMonitoramento.Size = New System.Drawing.Size(109, 20)
        Me.checkRelMonitoramento.TabIndex = 1
        Me.checkRelMonitoramento.Text = "Monitoramento"
        Me.checkRelMonitoramento.Values.Text = "Monitoramento"
        '
        'checkTodosRelatorios
        '
        Me.checkTodosRelatorios.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkTodosRelatorios.Location = New System.Drawing.Point(3, 6)
        Me.checkTodosRelatorios.Name = "checkTodosRelatorios"
        Me.checkTodosRelatorios.Size = New System.Drawing.Size(122, 20)
        Me.checkTodosRelatorios.TabIndex = 0
        Me.checkTodosRelatorios.Text = "Relatórios (Todos)"
        Me.checkTodosRelatorios.Values.Text = "Relatórios (Todos)"
        '
        'gpbCadastro
        '
        Me.gpbCadastro.Location = New System.Drawing.Point(12, 59)
        Me.gpbCadastro.Name = "gpbCadastro"
        '
        'gpbCadastro.Panel
        '
        Me.gpbCadastro.Panel.Controls.Add(Me.chkExcluirFuncVis)
        Me.gpbCadastro.Panel.Controls.Add(Me.checkRefeitorio)
        Me.gpbCadastro.Panel.Controls.Add(Me.checkSenhas)
        Me.gpbCadastro.Panel.Controls.Add(Me.checkVisitantes)
        Me.gpbCadastro.Panel.Controls.Add(Me.checkEmpresasVisitantes)
        Me.gpbCadastro.Panel.Controls.Add(Me.checkFuncionarios)
        Me.gpbCadastro.Panel.Controls.Add(Me.checkCartoes)
        Me.gpbCadastro.Panel.Controls.Add(Me.checkSetores)
        Me.gpbCadastro.Panel.Controls.Add(Me.checkEscalas)
        Me.gpbCadastro.Panel.Controls.Add(Me.checkFeriados)
        Me.gpbCadastro.Panel.Controls.Add(Me.checkEmpresas)
        Me.gpbCadastro.Panel.Controls.Add(Me.checkCadastro)
        Me.gpbCadastro.Size = New System.Drawing.Size(261, 369)
        Me.gpbCadastro.TabIndex = 9
        Me.gpbCadastro.Text = "Cadastro"
        Me.gpbCadastro.Values.Heading = "Cadastro"
        '
        'checkRefeitorio
        '
        Me.checkRefeitorio.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkRefeitorio.Location = New System.Drawing.Point(13, 249)
        Me.checkRefeitorio.Name = "checkRefeitorio"
        Me.checkRefeitorio.Size = New System.Drawing.Size(77, 20)
        Me.checkRefeitorio.TabIndex = 15
        Me.checkRefeitorio.Text = "Refeitório"
        Me.checkRefeitorio.Values.Text = "Refeitório"
        '
        'checkSenhas
        '
        Me.checkSenhas.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkSenhas.Location = New System.Drawing.Point(13, 225)
        Me.checkSenhas.Name = "checkSenhas"
        Me.checkSenhas.Size = New System.Drawing.Size(62, 20)
        Me.checkSenhas.TabIndex = 14
        Me.checkSenhas.Text = "Senhas"
        Me.checkSenhas.Values.Text = "Senhas"
        '
        'checkVisitantes
        '
        Me.checkVisitantes.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkVisitantes.Location = New System.Drawing.Point(13, 201)
        Me.checkVisitantes.Name = "checkVisitantes"
        Me.checkVisitantes.Size = New System.Drawing.Size(76, 20)
        Me.checkVisitantes.TabIndex = 13
        Me.checkVisitantes.Text = "Visitantes"
        Me.checkVisitantes.Values.Text = "Visitantes"
        '
        'checkEmpresasVisitantes
        '
        Me.checkEmpresasVisitantes.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkEmpresasVisitantes.Location = New System.Drawing.Point(13, 177)
        Me.checkEmpresasVisitantes.Name = "checkEmpresasVisitantes"
        Me.checkEmpresasVisitantes.Size = New System.Drawing.Size(131, 20)
        Me.checkEmpresasVisitantes.TabIndex = 12
        Me.checkEmpresasVisitantes.Text = "Empresas Visitantes"
        Me.checkEmpresasVisitantes.Values.Text = "Empresas Visitantes"
        '
        'checkFuncionarios
        '
        Me.checkFuncionarios.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkFuncionarios.Location = New System.Drawing.Point(13, 153)
        Me.checkFuncionarios.Name = "checkFuncionarios"
        Me.checkFuncionarios.Size = New System.Drawing.Size(93, 20)
        Me.checkFuncionarios.TabIndex = 11
        Me.checkFuncionarios.Text = "Funcionários"
        Me.checkFuncionarios.Values.Text = "Funcionários"
        '
        'checkCartoes
        '
        Me.checkCartoes.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkCartoes.Location = New System.Drawing.Point(13, 129)
        Me.checkCartoes.Name = "checkCartoes"
        Me.checkCartoes.Size = New System.Drawing.Size(65, 20)
        Me.checkCartoes.TabIndex = 10
        Me.checkCartoes.Text = "Cartões"
        Me.checkCartoes.Values.Text = "Cartões"
        '
        'checkSetores
        '
        Me.checkSetores.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkSetores.Location = New System.Drawing.Point(13, 105)
        Me.checkSetores.Name = "checkSetores"
        Me.checkSetores.Size = New System.Drawing.Size(64, 20)
        Me.checkSetores.TabIndex = 9
        Me.checkSetores.Text = "Setores"
        Me.checkSetores.Values.Text = "Setores"
        '
        'checkEscalas
        '
        Me.checkEscalas.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkEscalas.Location = New System.Drawing.Point(13, 81)
        Me.checkEscalas.Name = "checkEscalas"
        Me.checkEscalas.Size = New System.Drawing.Size(62, 20)
        Me.checkEscalas.TabIndex = 8
        Me.checkEscalas.Text = "Escalas"
        Me.checkEscalas.Values.Text = "Escalas"
        '
        'checkFeriados
        '
        Me.checkFeriados.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkFeriados.Location = New System.Drawing.Point(13, 57)
        Me.checkFeriados.Name = "checkFeriados"
        Me.checkFeriados.Size = New System.Drawing.Size(69, 20)
        Me.checkFeriados.TabIndex = 7
        Me.checkFeriados.Text = "Feriados"
        Me.checkFeriados.Values.Text = "Feriados"
        '
        'checkEmpresas
        '
        Me.checkEmpresas.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkEmpresas.Location = New System.Drawing.Point(13, 33)
        Me.checkEmpresas.Name = "checkEmpresas"
        Me.checkEmpresas.Size = New System.Drawing.Size(75, 20)
        Me.checkEmpresas.TabIndex = 6
        Me.checkEmpresas.Text = "Empresas"
        Me.checkEmpresas.Values.Text = "Empresas"
        '
        'checkCadastro
        '
        Me.checkCadastro.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkCadastro.Location = New System.Drawing.Point(3, 8)
        Me.checkCadastro.Name = "checkCadastro"
        Me.checkCadastro.Size = New System.Drawing.Size(116, 20)
        Me.checkCadastro.TabIndex = 1
        Me.checkCadastro.Text = "Cadastro (Todos)"
        Me.checkCadastro.Values.Text = "Cadastro (Todos)"
        '
        'KryptonCheckBox1
        '
        Me.KryptonCheckBox1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox1.Location = New System.Drawing.Point(16, 367)
        Me.KryptonCheckBox1.Name = "KryptonCheckBox1"
        Me.KryptonCheckBox1.Size = New System.Drawing.Size(72, 19)
        Me.KryptonCheckBox1.TabIndex = 15
        Me.KryptonCheckBox1.Text = "Refeitório"
        Me.KryptonCheckBox1.Values.Text = "Refeitório"
        '
        'KryptonCheckBox2
        '
        Me.KryptonCheckBox2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox2.Location = New System.Drawing.Point(17, 343)
        Me.KryptonCheckBox2.Name = "KryptonCheckBox2"
        Me.KryptonCheckBox2.Size = New System.Drawing.Size(59, 19)
        Me.KryptonCheckBox2.TabIndex = 14
        Me.KryptonCheckBox2.Text = "Senhas"
        Me.KryptonCheckBox2.Values.Text = "Senhas"
        '
        'KryptonCheckBox3
        '
        Me.KryptonCheckBox3.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox3.Location = New System.Drawing.Point(17, 319)
        Me.KryptonCheckBox3.Name = "KryptonCheckBox3"
        Me.KryptonCheckBox3.Size = New System.Drawing.Size(71, 19)
        Me.KryptonCheckBox3.TabIndex = 13
        Me.KryptonCheckBox3.Text = "Visitantes"
        Me.KryptonCheckBox3.Values.Text = "Visitantes"
        '
        'KryptonCheckBox4
        '
        Me.KryptonCheckBox4.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox4.Location = New System.Drawing.Point(17, 295)
        Me.KryptonCheckBox4.Name = "KryptonCheckBox4"
        Me.KryptonCheckBox4.Size = New System.Drawing.Size(122, 19)
        Me.KryptonCheckBox4.TabIndex = 12
        Me.KryptonCheckBox4.Text = "Empresas Visitantes"
        Me.KryptonCheckBox4.Values.Text = "Empresas Visitantes"
        '
        'KryptonCheckBox5
        '
        Me.KryptonCheckBox5.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox5.Location = New System.Drawing.Point(17, 271)
        Me.KryptonCheckBox5.Name = "KryptonCheckBox5"
        Me.KryptonCheckBox5.Size = New System.Drawing.Size(86, 19)
        Me.KryptonCheckBox5.TabIndex = 11
        Me.KryptonCheckBox5.Text = "Funcionários"
        Me.KryptonCheckBox5.Values.Text = "Funcionários"
        '
        'KryptonCheckBox6
        '
        Me.KryptonCheckBox6.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox6.Location = New System.Drawing.Point(17, 247)
        Me.KryptonCheckBox6.Name = "KryptonCheckBox6"
        Me.KryptonCheckBox6.Size = New System.Drawing.Size(61, 19)
        Me.KryptonCheckBox6.TabIndex = 10
        Me.KryptonCheckBox6.Text = "Cartões"
        Me.KryptonCheckBox6.Values.Text = "Cartões"
        '
        'KryptonCheckBox7
        '
        Me.KryptonCheckBox7.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox7.Location = New System.Drawing.Point(17, 223)
        Me.KryptonCheckBox7.Name = "KryptonCheckBox7"
        Me.KryptonCheckBox7.Size = New System.Drawing.Size(60, 19)
        Me.KryptonCheckBox7.TabIndex = 9
        Me.KryptonCheckBox7.Text = "Setores"
        Me.KryptonCheckBox7.Values.Text = "Setores"
        '
        'KryptonCheckBox8
        '
        Me.KryptonCheckBox8.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox8.Location = New System.Drawing.Point(17, 199)
        Me.KryptonCheckBox8.Name = "KryptonCheckBox8"
        Me.KryptonCheckBox8.Size = New System.Drawing.Size(58, 19)
        Me.KryptonCheckBox8.TabIndex = 8
        Me.KryptonCheckBox8.Text = "Escalas"
        Me.KryptonCheckBox8.Values.Text = "Escalas"
        '
        'KryptonCheckBox9
        '
        Me.KryptonCheckBox9.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox9.Location = New System.Drawing.Point(17, 175)
        Me.KryptonCheckBox9.Name = "KryptonCheckBox9"
        Me.KryptonCheckBox9.Size = New System.Drawing.Size(65, 19)
        Me.KryptonCheckBox9.TabIndex = 7
        Me.KryptonCheckBox9.Text = "Feriados"
        Me.KryptonCheckBox9.Values.Text = "Feriados"
        '
        'KryptonCheckBox10
        '
        Me.KryptonCheckBox10.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox10.Location = New System.Drawing.Point(17, 151)
        Me.KryptonCheckBox10.Name = "KryptonCheckBox10"
        Me.KryptonCheckBox10.Size = New System.Drawing.Size(71, 19)
        Me.KryptonCheckBox10.TabIndex = 6
        Me.KryptonCheckBox10.Text = "Empresas"
        Me.KryptonCheckBox10.Values.Text = "Empresas"
        '
        'KryptonCheckBox11
        '
        Me.KryptonCheckBox11.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox11.Location = New System.Drawing.Point(37, 127)
        Me.KryptonCheckBox11.Name = "KryptonCheckBox11"
        Me.KryptonCheckBox11.Size = New System.Drawing.Size(46, 19)
        Me.KryptonCheckBox11.TabIndex = 5
        Me.KryptonCheckBox11.Text = "Rota"
        Me.KryptonCheckBox11.Values.Text = "Rota"
        '
        'KryptonCheckBox12
        '
        Me.KryptonCheckBox12.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox12.Location = New System.Drawing.Point(37, 103)
        Me.KryptonCheckBox12.Name = "KryptonCheckBox12"
        Me.KryptonCheckBox12.Size = New System.Drawing.Size(212, 19)
        Me.KryptonCheckBox12.TabIndex = 4
        Me.KryptonCheckBox12.Text = "Inclusão e alteração de equipamentos"
        Me.KryptonCheckBox12.Values.Text = "Inclusão e alteração de equipamentos"
        '
        'KryptonCheckBox13
        '
        Me.KryptonCheckBox13.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox13.Location = New System.Drawing.Point(37, 79)
        Me.KryptonCheckBox13.Name = "KryptonCheckBox13"
        Me.KryptonCheckBox13.Size = New System.Drawing.Size(150, 19)
        Me.KryptonCheckBox13.TabIndex = 3
        Me.KryptonCheckBox13.Text = "Grupos de Equipamentos"
        Me.KryptonCheckBox13.Values.Text = "Grupos de Equipamentos"
        '
        'KryptonCheckBox14
        '
        Me.KryptonCheckBox14.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox14.Location = New System.Drawing.Point(17, 55)
        Me.KryptonCheckBox14.Name = "KryptonCheckBox14"
        Me.KryptonCheckBox14.Size = New System.Drawing.Size(95, 19)
        Me.KryptonCheckBox14.TabIndex = 2
        Me.KryptonCheckBox14.Text = "Equipamentos"
        Me.KryptonCheckBox14.Values.Text = "Equipamentos"
        '
        'KryptonCheckBox15
        '
        Me.KryptonCheckBox15.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox15.Location = New System.Drawing.Point(3, 31)
        Me.KryptonCheckBox15.Name = "KryptonCheckBox15"
        Me.KryptonCheckBox15.Size = New System.Drawing.Size(108, 19)
        Me.KryptonCheckBox15.TabIndex = 1
        Me.KryptonCheckBox15.Text = "Cadastro (Todos)"
        Me.KryptonCheckBox15.Values.Text = "Cadastro (Todos)"
        '
        'KryptonCheckBox16
        '
        Me.KryptonCheckBox16.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox16.Location = New System.Drawing.Point(3, 7)
        Me.KryptonCheckBox16.Name = "KryptonCheckBox16"
        Me.KryptonCheckBox16.Size = New System.Drawing.Size(95, 19)
        Me.KryptonCheckBox16.TabIndex = 0
        Me.KryptonCheckBox16.Text = "Configurações"
        Me.KryptonCheckBox16.Values.Text = "Configurações"
        '
        'KryptonCheckBox17
        '
        Me.KryptonCheckBox17.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox17.Location = New System.Drawing.Point(16, 367)
        Me.KryptonCheckBox17.Name = "KryptonCheckBox17"
        Me.KryptonCheckBox17.Size = New System.Drawing.Size(72, 19)
        Me.KryptonCheckBox17.TabIndex = 15
        Me.KryptonCheckBox17.Text = "Refeitório"
        Me.KryptonCheckBox17.Values.Text = "Refeitório"
        '
        'KryptonCheckBox18
        '
        Me.KryptonCheckBox18.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox18.Location = New System.Drawing.Point(17, 343)
        Me.KryptonCheckBox18.Name = "KryptonCheckBox18"
        Me.KryptonCheckBox18.Size = New System.Drawing.Size(59, 19)
        Me.KryptonCheckBox18.TabIndex = 14
        Me.KryptonCheckBox18.Text = "Senhas"
        Me.KryptonCheckBox18.Values.Text = "Senhas"
        '
        'KryptonCheckBox19
        '
        Me.KryptonCheckBox19.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox19.Location = New System.Drawing.Point(17, 319)
        Me.KryptonCheckBox19.Name = "KryptonCheckBox19"
        Me.KryptonCheckBox19.Size = New System.Drawing.Size(71, 19)
        Me.KryptonCheckBox19.TabIndex = 13
        Me.KryptonCheckBox19.Text = "Visitantes"
        Me.KryptonCheckBox19.Values.Text = "Visitantes"
        '
        'KryptonCheckBox20
        '
        Me.KryptonCheckBox20.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox20.Location = New System.Drawing.Point(17, 295)
        Me.KryptonCheckBox20.Name = "KryptonCheckBox20"
        Me.KryptonCheckBox20.Size = New System.Drawing.Size(122, 19)
        Me.KryptonCheckBox20.TabIndex = 12
        Me.KryptonCheckBox20.Text = "Empresas Visitantes"
        Me.KryptonCheckBox20.Values.Text = "Empresas Visitantes"
        '
        'KryptonCheckBox21
        '
        Me.KryptonCheckBox21.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox21.Location = New System.Drawing.Point(17, 271)
        Me.KryptonCheckBox21.Name = "KryptonCheckBox21"
        Me.KryptonCheckBox21.Size = New System.Drawing.Size(86, 19)
        Me.KryptonCheckBox21.TabIndex = 11
        Me.KryptonCheckBox21.Text = "Funcionários"
        Me.KryptonCheckBox21.Values.Text = "Funcionários"
        '
        'KryptonCheckBox22
        '
        Me.KryptonCheckBox22.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox22.Location = New System.Drawing.Point(17, 247)
        Me.KryptonCheckBox22.Name = "KryptonCheckBox22"
        Me.KryptonCheckBox22.Size = New System.Drawing.Size(61, 19)
        Me.KryptonCheckBox22.TabIndex = 10
        Me.KryptonCheckBox22.Text = "Cartões"
        Me.KryptonCheckBox22.Values.Text = "Cartões"
        '
        'KryptonCheckBox23
        '
        Me.KryptonCheckBox23.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox23.Location = New System.Drawing.Point(17, 223)
        Me.KryptonCheckBox23.Name = "KryptonCheckBox23"
        Me.KryptonCheckBox23.Size = New System.Drawing.Size(60, 19)
        Me.KryptonCheckBox23.TabIndex = 9
        Me.KryptonCheckBox23.Text = "Setores"
        Me.KryptonCheckBox23.Values.Text = "Setores"
        '
        'KryptonCheckBox24
        '
        Me.KryptonCheckBox24.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox24.Location = New System.Drawing.Point(17, 199)
        Me.KryptonCheckBox24.Name = "KryptonCheckBox24"
        Me.KryptonCheckBox24.Size = New System.Drawing.Size(58, 19)
        Me.KryptonCheckBox24.TabIndex = 8
        Me.KryptonCheckBox24.Text = "Escalas"
        Me.KryptonCheckBox24.Values.Text = "Escalas"
        '
        'KryptonCheckBox25
        '
        Me.KryptonCheckBox25.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox25.Location = New System.Drawing.Point(17, 175)
        Me.KryptonCheckBox25.Name = "KryptonCheckBox25"
        Me.KryptonCheckBox25.Size = New System.Drawing.Size(65, 19)
        Me.KryptonCheckBox25.TabIndex = 7
        Me.KryptonCheckBox25.Text = "Feriados"
        Me.KryptonCheckBox25.Values.Text = "Feriados"
        '
        'KryptonCheckBox26
        '
        Me.KryptonCheckBox26.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox26.Location = New System.Drawing.Point(17, 151)
        Me.KryptonCheckBox26.Name = "KryptonCheckBox26"
        Me.KryptonCheckBox26.Size = New System.Drawing.Size(71, 19)
        Me.KryptonCheckBox26.TabIndex = 6
        Me.KryptonCheckBox26.Text = "Empresas"
        Me.KryptonCheckBox26.Values.Text = "Empresas"
        '
        'KryptonCheckBox27
        '
        Me.KryptonCheckBox27.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox27.Location = New System.Drawing.Point(37, 127)
        Me.KryptonCheckBox27.Name = "KryptonCheckBox27"
        Me.KryptonCheckBox27.Size = New System.Drawing.Size(46, 19)
        Me.KryptonCheckBox27.TabIndex = 5
        Me.KryptonCheckBox27.Text = "Rota"
        Me.KryptonCheckBox27.Values.Text = "Rota"
        '
        'KryptonCheckBox28
        '
        Me.KryptonCheckBox28.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox28.Location = New System.Drawing.Point(37, 103)
        Me.KryptonCheckBox28.Name = "KryptonCheckBox28"
        Me.KryptonCheckBox28.Size = New System.Drawing.Size(212, 19)
        Me.KryptonCheckBox28.TabIndex = 4
        Me.KryptonCheckBox28.Text = "Inclusão e alteração de equipamentos"
        Me.KryptonCheckBox28.Values.Text = "Inclusão e alteração de equipamentos"
        '
        'KryptonCheckBox29
        '
        Me.KryptonCheckBox29.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox29.Location = New System.Drawing.Point(37, 79)
        Me.KryptonCheckBox29.Name = "KryptonCheckBox29"
        Me.KryptonCheckBox29.Size = New System.Drawing.Size(150, 19)
        Me.KryptonCheckBox29.TabIndex = 3
        Me.KryptonCheckBox29.Text = "Grupos de Equipamentos"
        Me.KryptonCheckBox29.Values.Text = "Grupos de Equipamentos"
        '
        'KryptonCheckBox30
        '
        Me.KryptonCheckBox30.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox30.Location = New System.Drawing.Point(17, 55)
        Me.KryptonCheckBox30.Name = "KryptonCheckBox30"
        Me.KryptonCheckBox30.Size = New System.Drawing.Size(95, 19)
        Me.KryptonCheckBox30.TabIndex = 2
        Me.KryptonCheckBox30.Text = "Equipamentos"
        Me.KryptonCheckBox30.Values.Text = "Equipamentos"
        '
        'KryptonCheckBox31
        '
        Me.KryptonCheckBox31.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox31.Location = New System.Drawing.Point(3, 31)
        Me.KryptonCheckBox31.Name = "KryptonCheckBox31"
        Me.KryptonCheckBox31.Size = New System.Drawing.Size(108, 19)
        Me.KryptonCheckBox31.TabIndex = 1
        Me.KryptonCheckBox31.Text = "Cadastro (Todos)"
        Me.KryptonCheckBox31.Values.Text = "Cadastro (Todos)"
        '
        'KryptonCheckBox32
        '
        Me.KryptonCheckBox32.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox32.Location = New System.Drawing.Point(3, 7)
        Me.KryptonCheckBox32.Name = "KryptonCheckBox32"
        Me.KryptonCheckBox32.Size = New System.Drawing.Size(95, 19)
        Me.KryptonCheckBox32.TabIndex = 0
        Me.KryptonCheckBox32.Text = "Configurações"
        Me.KryptonCheckBox32.Values.Text = "Configurações"
        '
        'chkExcluirFuncVis
        '
        Me.chkExcluirFuncVis.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkExcluirFuncVis.Location = New System.Drawing.Point(13, 275)
        Me.chkExcluirFuncVis.Name = "chkExcluirFuncVis"
        Me.chkExcluirFuncVis.Size = New System.Drawing.Size(196, 20)
        Me.chkExcluirFuncVis.TabIndex = 16
        Me.chkExcluirFuncVis.Text = "Excluir Funcionários e Visitantes"
        Me.chkExcluirFuncVis.Values.Text = "Excluir Funcionários e Visitantes"
        '
        'frmLiberarAcessos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(549, 621)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.Name = "frmLiberarAcessos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmLiberarAcessos"
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonPanel1.PerformLayout()
        CType(Me.gpbCadEquip.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbCadEquip.Panel.ResumeLayout(False)
        Me.gpbCadEquip.Panel.PerformLayout()
        CType(Me.gpbCadEquip, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbCadEquip.ResumeLayout(False)
        CType(Me.gpbExpoteConfig.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbExpoteConfig.Panel.ResumeLayout(False)
        Me.gpbExpoteConfig.Panel.PerformLayout()
        CType(Me.gpbExpoteConfig, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbExpoteConfig.ResumeLayout(False)
        CType(Me.gpbUtil.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbUtil.Panel.ResumeLayout(False)
        Me.gpbUtil.Panel.PerformLayout()
        CType(Me.gpbUtil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbUtil.ResumeLayout(False)
        CType(Me.gpbRelatorios.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbRelatorios.Panel.ResumeLayout(False)
        Me.gpbRelatorios.Panel.PerformLayout()
        CType(Me.gpbRelatorios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbRelatorios.ResumeLayout(False)
        CType(Me.gpbCadastro.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbCadastro.Panel.ResumeLayout(False)
        Me.gpbCadastro.Panel.PerformLayout()
        CType(Me.gpbCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbCadastro.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnBarra As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents hdkAcessos As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents gpbCadastro As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents checkRota As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkInclusaoEquip As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkGruposEquip As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkTodosEquipamentos As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkCadastro As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkConfiguracoes As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkEmpresasVisitantes As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkFuncionarios As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkCartoes As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkSetores As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkEscalas As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkFeriados As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkEmpresas As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkSenhas As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkVisitantes As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkRefeitorio As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents gpbRelatorios As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonCheckBox1 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox2 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox3 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox4 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox5 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox6 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox7 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox8 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox9 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox10 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox11 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox12 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox13 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox14 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox15 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox16 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox17 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox18 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox19 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox20 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox21 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox22 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox23 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox24 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox25 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox26 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox27 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox28 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox29 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox30 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox31 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox32 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkOpcoes As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkTodosUtil As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkExportarBilhetes As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkRelRefeitorio As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkRelCrachas As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkRelVisitantes As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkRelCadastrais As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkRelMonitoramento As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkTodosRelatorios As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkImportarCartoes As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkLog As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents gpbUtil As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents gpbExpoteConfig As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents btnSalvar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnCancelar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents gpbCadEquip As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents checkTodasOpcoes As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents chkManutBio As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents chkBaixaBalanca As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents chkExBioEquip As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents chkExBioBD As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents chkExcluirFuncVis As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
End Class
