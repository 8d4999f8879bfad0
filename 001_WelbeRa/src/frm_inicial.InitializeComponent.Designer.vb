Partial Class frm_inicial
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_inicial))
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.AjudaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RelatoriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MonitoramentoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AcessosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PresençaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EspelhoDePresençaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CadastraisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FuncionáriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EquipamentosToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.VisitantesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MonitoramentoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CrachasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UsadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NãoUsadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RelRefeitorioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DesjejumToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SimplificadoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DetalhadoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RefeiçãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SimplificadoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.DetalhadoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.CaféDaTardeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SimplificadoToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.DetalhadoToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.JantaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SimplificadoToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.DetalhadoToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.TotalDasRefeiçõesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PorEmpresaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PorFuncionárioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ArquivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ConfigurarCaminhoDoBDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CadastroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.UtilToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.txtempresa = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.txtcaminhodabase = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.txtusuario = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.txtnomeversao = New System.Windows.Forms.ToolStripStatusLabel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.txthora = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.btnGrpEquipamentos = New System.Windows.Forms.ToolStripButton
        Me.btnEquipamentos = New System.Windows.Forms.ToolStripButton
        Me.btnCartoes = New System.Windows.Forms.ToolStripButton
        Me.btnEscalas = New System.Windows.Forms.ToolStripButton
        Me.btnSetores = New System.Windows.Forms.ToolStripButton
        Me.btnFuncionarios = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton
        Me.btnEmpresasVisitantes = New System.Windows.Forms.ToolStripButton
        Me.btnVisitantes = New System.Windows.Forms.ToolStripButton
        Me.ConfiguracoesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SairToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EquipamentosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GruposDeEquipamentosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EquipamentosToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ROTAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmpresasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FeriadosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EscalasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SetoresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CartoesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CadastrarCartãoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AtualizarBaixaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DarBaixaVisitantesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CracháMestreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FuncionariosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AcessoOcasionalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EmpresaVisitantesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VisitantesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VeículosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MarcasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ModelosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SenhasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RefeitorioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BilhetesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpcoesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AlterarLicençasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PortariaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LimparTabelaControleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImportarCartoesTopAcessoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ManutencaoDeBiometriasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BaixaDaBalançaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SobreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DorsanexRemoteAcessoRemotoParaSuporteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(210, 6)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(210, 6)
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(210, 6)
        '
        'AjudaToolStripMenuItem
        '
        Me.AjudaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SobreToolStripMenuItem, Me.DorsanexRemoteAcessoRemotoParaSuporteToolStripMenuItem})
        Me.AjudaToolStripMenuItem.Name = "AjudaToolStripMenuItem"
        Me.AjudaToolStripMenuItem.Size = New System.Drawing.Size(50, 23)
        Me.AjudaToolStripMenuItem.Text = "Ajuda"
        '
        'ExportarToolStripMenuItem
        '
        Me.ExportarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BilhetesToolStripMenuItem})
        Me.ExportarToolStripMenuItem.Name = "ExportarToolStripMenuItem"
        Me.ExportarToolStripMenuItem.Size = New System.Drawing.Size(62, 23)
        Me.ExportarToolStripMenuItem.Text = "Exportar"
        '
        'RelatoriosToolStripMenuItem
        '
        Me.RelatoriosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MonitoramentoToolStripMenuItem, Me.CadastraisToolStripMenuItem, Me.VisitantesToolStripMenuItem1, Me.CrachasToolStripMenuItem, Me.RelRefeitorioToolStripMenuItem})
        Me.RelatoriosToolStripMenuItem.Name = "RelatoriosToolStripMenuItem"
        Me.RelatoriosToolStripMenuItem.Size = New System.Drawing.Size(71, 23)
        Me.RelatoriosToolStripMenuItem.Text = "Relatorios"
        '
        'MonitoramentoToolStripMenuItem
        '
        Me.MonitoramentoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AcessosToolStripMenuItem, Me.PresençaToolStripMenuItem, Me.EspelhoDePresençaToolStripMenuItem})
        Me.MonitoramentoToolStripMenuItem.Name = "MonitoramentoToolStripMenuItem"
        Me.MonitoramentoToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.MonitoramentoToolStripMenuItem.Text = "Monitoramento"
        '
        'AcessosToolStripMenuItem
        '
        Me.AcessosToolStripMenuItem.Name = "AcessosToolStripMenuItem"
        Me.AcessosToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.AcessosToolStripMenuItem.Text = "Acessos"
        '
        'PresençaToolStripMenuItem
        '
        Me.PresençaToolStripMenuItem.Name = "PresençaToolStripMenuItem"
        Me.PresençaToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.PresençaToolStripMenuItem.Text = "Presença"
        '
        'EspelhoDePresençaToolStripMenuItem
        '
        Me.EspelhoDePresençaToolStripMenuItem.Name = "EspelhoDePresençaToolStripMenuItem"
        Me.EspelhoDePresençaToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.EspelhoDePresençaToolStripMenuItem.Text = "Espelho de Presença"
        '
        'CadastraisToolStripMenuItem
        '
        Me.CadastraisToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FuncionáriosToolStripMenuItem, Me.EquipamentosToolStripMenuItem1})
        Me.CadastraisToolStripMenuItem.Name = "CadastraisToolStripMenuItem"
        Me.CadastraisToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.CadastraisToolStripMenuItem.Text = "Cadastrais"
        '
        'FuncionáriosToolStripMenuItem
        '
        Me.FuncionáriosToolStripMenuItem.Name = "FuncionáriosToolStripMenuItem"
        Me.FuncionáriosToolStripMenuItem.Size = New System.Drawing.Size(150, 22)
        Me.FuncionáriosToolStripMenuItem.Text = "Funcionários"
        '
        'EquipamentosToolStripMenuItem1
        '
        Me.EquipamentosToolStripMenuItem1.Name = "EquipamentosToolStripMenuItem1"
        Me.EquipamentosToolStripMenuItem1.Size = New System.Drawing.Size(150, 22)
        Me.EquipamentosToolStripMenuItem1.Text = "Equipamentos"
        '
        'VisitantesToolStripMenuItem1
        '
        Me.VisitantesToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MonitoramentoToolStripMenuItem1})
        Me.VisitantesToolStripMenuItem1.Name = "VisitantesToolStripMenuItem1"
        Me.VisitantesToolStripMenuItem1.Size = New System.Drawing.Size(158, 22)
        Me.VisitantesToolStripMenuItem1.Text = "Visitantes"
        '
        'MonitoramentoToolStripMenuItem1
        '
        Me.MonitoramentoToolStripMenuItem1.Name = "MonitoramentoToolStripMenuItem1"
        Me.MonitoramentoToolStripMenuItem1.Size = New System.Drawing.Size(158, 22)
        Me.MonitoramentoToolStripMenuItem1.Text = "Monitoramento"
        '
        'CrachasToolStripMenuItem
        '
        Me.CrachasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UsadosToolStripMenuItem, Me.NãoUsadosToolStripMenuItem})
        Me.CrachasToolStripMenuItem.Name = "CrachasToolStripMenuItem"
        Me.CrachasToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.CrachasToolStripMenuItem.Text = "Crachas"
        '
        'UsadosToolStripMenuItem
        '
        Me.UsadosToolStripMenuItem.Name = "UsadosToolStripMenuItem"
        Me.UsadosToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.UsadosToolStripMenuItem.Text = "Usados"
        '
        'NãoUsadosToolStripMenuItem
        '
        Me.NãoUsadosToolStripMenuItem.Name = "NãoUsadosToolStripMenuItem"
        Me.NãoUsadosToolStripMenuItem.Size = New System.Drawing.Size(137, 22)
        Me.NãoUsadosToolStripMenuItem.Text = "Não Usados"
        '
        'RelRefeitorioToolStripMenuItem
        '
        Me.RelRefeitorioToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DesjejumToolStripMenuItem, Me.RefeiçãoToolStripMenuItem, Me.CaféDaTardeToolStripMenuItem, Me.JantaToolStripMenuItem, Me.TotalDasRefeiçõesToolStripMenuItem})
        Me.RelRefeitorioToolStripMenuItem.Name = "RelRefeitorioToolStripMenuItem"
        Me.RelRefeitorioToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.RelRefeitorioToolStripMenuItem.Text = "Refeitório"
        '
        'DesjejumToolStripMenuItem
        '
        Me.DesjejumToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SimplificadoToolStripMenuItem, Me.DetalhadoToolStripMenuItem})
        Me.DesjejumToolStripMenuItem.Name = "DesjejumToolStripMenuItem"
        Me.DesjejumToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.DesjejumToolStripMenuItem.Text = "Desjejum"
        '
        'SimplificadoToolStripMenuItem
        '
        Me.SimplificadoToolStripMenuItem.Name = "SimplificadoToolStripMenuItem"
        Me.SimplificadoToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.SimplificadoToolStripMenuItem.Text = "Simplificado"
        '
        'DetalhadoToolStripMenuItem
        '
        Me.DetalhadoToolStripMenuItem.Name = "DetalhadoToolStripMenuItem"
        Me.DetalhadoToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.DetalhadoToolStripMenuItem.Text = "Detalhado"
        '
        'RefeiçãoToolStripMenuItem
        '
        Me.RefeiçãoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SimplificadoToolStripMenuItem1, Me.DetalhadoToolStripMenuItem1})
        Me.RefeiçãoToolStripMenuItem.Name = "RefeiçãoToolStripMenuItem"
        Me.RefeiçãoToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.RefeiçãoToolStripMenuItem.Text = "Refeição"
        '
        'SimplificadoToolStripMenuItem1
        '
        Me.SimplificadoToolStripMenuItem1.Name = "SimplificadoToolStripMenuItem1"
        Me.SimplificadoToolStripMenuItem1.Size = New System.Drawing.Size(140, 22)
        Me.SimplificadoToolStripMenuItem1.Text = "Simplificado"
        '
        'DetalhadoToolStripMenuItem1
        '
        Me.DetalhadoToolStripMenuItem1.Name = "DetalhadoToolStripMenuItem1"
        Me.DetalhadoToolStripMenuItem1.Size = New System.Drawing.Size(140, 22)
        Me.DetalhadoToolStripMenuItem1.Text = "Detalhado"
        '
        'CaféDaTardeToolStripMenuItem
        '
        Me.CaféDaTardeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SimplificadoToolStripMenuItem2, Me.DetalhadoToolStripMenuItem2})
        Me.CaféDaTardeToolStripMenuItem.Name = "CaféDaTardeToolStripMenuItem"
        Me.CaféDaTardeToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.CaféDaTardeToolStripMenuItem.Text = "Café da Tarde"
        '
        'SimplificadoToolStripMenuItem2
        '
        Me.SimplificadoToolStripMenuItem2.Name = "SimplificadoToolStripMenuItem2"
        Me.SimplificadoToolStripMenuItem2.Size = New System.Drawing.Size(140, 22)
        Me.SimplificadoToolStripMenuItem2.Text = "Simplificado"
        '
        'DetalhadoToolStripMenuItem2
        '
        Me.DetalhadoToolStripMenuItem2.Name = "DetalhadoToolStripMenuItem2"
        Me.DetalhadoToolStripMenuItem2.Size = New System.Drawing.Size(140, 22)
        Me.DetalhadoToolStripMenuItem2.Text = "Detalhado"
        '
        'JantaToolStripMenuItem
        '
        Me.JantaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SimplificadoToolStripMenuItem3, Me.DetalhadoToolStripMenuItem3})
        Me.JantaToolStripMenuItem.Name = "JantaToolStripMenuItem"
        Me.JantaToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.JantaToolStripMenuItem.Text = "Janta"
        '
        'SimplificadoToolStripMenuItem3
        '
        Me.SimplificadoToolStripMenuItem3.Name = "SimplificadoToolStripMenuItem3"
        Me.SimplificadoToolStripMenuItem3.Size = New System.Drawing.Size(140, 22)
        Me.SimplificadoToolStripMenuItem3.Text = "Simplificado"
        '
        'DetalhadoToolStripMenuItem3
        '
        Me.DetalhadoToolStripMenuItem3.Name = "DetalhadoToolStripMenuItem3"
        Me.DetalhadoToolStripMenuItem3.Size = New System.Drawing.Size(140, 22)
        Me.DetalhadoToolStripMenuItem3.Text = "Detalhado"
        '
        'TotalDasRefeiçõesToolStripMenuItem
        '
        Me.TotalDasRefeiçõesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PorEmpresaToolStripMenuItem, Me.PorFuncionárioToolStripMenuItem})
        Me.TotalDasRefeiçõesToolStripMenuItem.Name = "TotalDasRefeiçõesToolStripMenuItem"
        Me.TotalDasRefeiçõesToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.TotalDasRefeiçõesToolStripMenuItem.Text = "Total das Refeições"
        '
        'PorEmpresaToolStripMenuItem
        '
        Me.PorEmpresaToolStripMenuItem.Name = "PorEmpresaToolStripMenuItem"
        Me.PorEmpresaToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.PorEmpresaToolStripMenuItem.Text = "Por empresa"
        '
        'PorFuncionárioToolStripMenuItem
        '
        Me.PorFuncionárioToolStripMenuItem.Name = "PorFuncionárioToolStripMenuItem"
        Me.PorFuncionárioToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
        Me.PorFuncionárioToolStripMenuItem.Text = "Por funcionário"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(210, 6)
        '
        'ArquivoToolStripMenuItem
        '
        Me.ArquivoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfiguracoesToolStripMenuItem, Me.ConfigurarCaminhoDoBDToolStripMenuItem, Me.SairToolStripMenuItem})
        Me.ArquivoToolStripMenuItem.Name = "ArquivoToolStripMenuItem"
        Me.ArquivoToolStripMenuItem.Size = New System.Drawing.Size(61, 23)
        Me.ArquivoToolStripMenuItem.Text = "Arquivo"
        '
        'ConfigurarCaminhoDoBDToolStripMenuItem
        '
        Me.ConfigurarCaminhoDoBDToolStripMenuItem.Name = "ConfigurarCaminhoDoBDToolStripMenuItem"
        Me.ConfigurarCaminhoDoBDToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.ConfigurarCaminhoDoBDToolStripMenuItem.Text = "Configurar Caminho do BD"
        '
        'CadastroToolStripMenuItem
        '
        Me.CadastroToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EquipamentosToolStripMenuItem, Me.ToolStripSeparator1, Me.EmpresasToolStripMenuItem, Me.ToolStripSeparator2, Me.FeriadosToolStripMenuItem, Me.ToolStripSeparator3, Me.EscalasToolStripMenuItem, Me.SetoresToolStripMenuItem, Me.CartoesToolStripMenuItem, Me.FuncionariosToolStripMenuItem, Me.AcessoOcasionalToolStripMenuItem, Me.ToolStripSeparator4, Me.EmpresaVisitantesToolStripMenuItem, Me.VisitantesToolStripMenuItem, Me.VeículosToolStripMenuItem, Me.ToolStripSeparator12, Me.SenhasToolStripMenuItem, Me.ToolStripSeparator5, Me.RefeitorioToolStripMenuItem})
        Me.CadastroToolStripMenuItem.Name = "CadastroToolStripMenuItem"
        Me.CadastroToolStripMenuItem.Size = New System.Drawing.Size(66, 23)
        Me.CadastroToolStripMenuItem.Text = "Cadastro"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(210, 6)
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(210, 6)
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArquivoToolStripMenuItem, Me.CadastroToolStripMenuItem, Me.RelatoriosToolStripMenuItem, Me.ExportarToolStripMenuItem, Me.UtilToolStripMenuItem, Me.AjudaToolStripMenuItem, Me.txtempresa})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1028, 27)
        Me.MenuStrip1.TabIndex = 10
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'UtilToolStripMenuItem
        '
        Me.UtilToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpcoesToolStripMenuItem, Me.LogToolStripMenuItem, Me.ImportarCartoesTopAcessoToolStripMenuItem, Me.ManutencaoDeBiometriasToolStripMenuItem, Me.BaixaDaBalançaToolStripMenuItem})
        Me.UtilToolStripMenuItem.Name = "UtilToolStripMenuItem"
        Me.UtilToolStripMenuItem.Size = New System.Drawing.Size(37, 23)
        Me.UtilToolStripMenuItem.Text = "Util"
        '
        'txtempresa
        '
        Me.txtempresa.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.txtempresa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtempresa.Name = "txtempresa"
        Me.txtempresa.Size = New System.Drawing.Size(349, 23)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnGrpEquipamentos, Me.btnEquipamentos, Me.btnCartoes, Me.btnEscalas, Me.btnSetores, Me.btnFuncionarios, Me.ToolStripButton13, Me.btnEmpresasVisitantes, Me.btnVisitantes})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 26)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(1190, 52)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 14
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.txtcaminhodabase, Me.ToolStripStatusLabel1, Me.txtusuario, Me.ToolStripStatusLabel2, Me.txtnomeversao})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 706)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.StatusStrip1.Size = New System.Drawing.Size(1028, 22)
        Me.StatusStrip1.TabIndex = 133
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'txtcaminhodabase
        '
        Me.txtcaminhodabase.Name = "txtcaminhodabase"
        Me.txtcaminhodabase.Size = New System.Drawing.Size(53, 17)
        Me.txtcaminhodabase.Text = "Caminho"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(91, 17)
        Me.ToolStripStatusLabel1.Text = "                 l          "
        '
        'txtusuario
        '
        Me.txtusuario.Name = "txtusuario"
        Me.txtusuario.Size = New System.Drawing.Size(50, 17)
        Me.txtusuario.Text = "Usuario:"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(361, 17)
        Me.ToolStripStatusLabel2.Text = "                                                                                                                      "
        '
        'txtnomeversao
        '
        Me.txtnomeversao.Name = "txtnomeversao"
        Me.txtnomeversao.Size = New System.Drawing.Size(0, 17)
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'txthora
        '
        Me.txthora.Location = New System.Drawing.Point(947, 630)
        Me.txthora.Name = "txthora"
        Me.txthora.Size = New System.Drawing.Size(100, 21)
        Me.txthora.TabIndex = 135
        Me.txthora.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(1053, 628)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 137
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'btnGrpEquipamentos
        '
        Me.btnGrpEquipamentos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGrpEquipamentos.Image = My.Resources.Resources.Grupo_Equip_32x32
        Me.btnGrpEquipamentos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGrpEquipamentos.Name = "btnGrpEquipamentos"
        Me.btnGrpEquipamentos.Size = New System.Drawing.Size(93, 49)
        Me.btnGrpEquipamentos.Text = "Grupos de Equip."
        Me.btnGrpEquipamentos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnEquipamentos
        '
        Me.btnEquipamentos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEquipamentos.Image = My.Resources.Resources.Equipamentos_ComCracha_48x48
        Me.btnEquipamentos.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEquipamentos.Name = "btnEquipamentos"
        Me.btnEquipamentos.Size = New System.Drawing.Size(78, 49)
        Me.btnEquipamentos.Text = "Equipamentos"
        Me.btnEquipamentos.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnCartoes
        '
        Me.btnCartoes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCartoes.Image = My.Resources.Resources.Cartoes_48x48
        Me.btnCartoes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCartoes.Name = "btnCartoes"
        Me.btnCartoes.Size = New System.Drawing.Size(49, 49)
        Me.btnCartoes.Text = "Cartões"
        Me.btnCartoes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnEscalas
        '
        Me.btnEscalas.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEscalas.Image = My.Resources.Resources.Escalas_48x48
        Me.btnEscalas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEscalas.Name = "btnEscalas"
        Me.btnEscalas.Size = New System.Drawing.Size(46, 49)
        Me.btnEscalas.Text = "Escalas"
        Me.btnEscalas.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnSetores
        '
        Me.btnSetores.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetores.Image = My.Resources.Resources.Setores_48x48
        Me.btnSetores.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSetores.Name = "btnSetores"
        Me.btnSetores.Size = New System.Drawing.Size(48, 49)
        Me.btnSetores.Text = "Setores"
        Me.btnSetores.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnFuncionarios
        '
        Me.btnFuncionarios.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFuncionarios.Image = My.Resources.Resources.Funcionarios_48x48
        Me.btnFuncionarios.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnFuncionarios.Name = "btnFuncionarios"
        Me.btnFuncionarios.Size = New System.Drawing.Size(71, 49)
        Me.btnFuncionarios.Text = "Funcionarios"
        Me.btnFuncionarios.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton13.Image = CType(resources.GetObject("ToolStripButton13.Image"), System.Drawing.Image)
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(80, 49)
        Me.ToolStripButton13.Text = "Configurações"
        Me.ToolStripButton13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton13.Visible = False
        '
        'btnEmpresasVisitantes
        '
        Me.btnEmpresasVisitantes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmpresasVisitantes.Image = My.Resources.Resources.EmpresasVisitantes_48x48
        Me.btnEmpresasVisitantes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEmpresasVisitantes.Name = "btnEmpresasVisitantes"
        Me.btnEmpresasVisitantes.Size = New System.Drawing.Size(106, 49)
        Me.btnEmpresasVisitantes.Text = "Empresas Visitantes"
        Me.btnEmpresasVisitantes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnVisitantes
        '
        Me.btnVisitantes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVisitantes.Image = My.Resources.Resources.Visitantes_48x48
        Me.btnVisitantes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnVisitantes.Name = "btnVisitantes"
        Me.btnVisitantes.Size = New System.Drawing.Size(57, 49)
        Me.btnVisitantes.Text = "Visitantes"
        Me.btnVisitantes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ConfiguracoesToolStripMenuItem
        '
        Me.ConfiguracoesToolStripMenuItem.Image = My.Resources.Resources.Configuração_16x16
        Me.ConfiguracoesToolStripMenuItem.Name = "ConfiguracoesToolStripMenuItem"
        Me.ConfiguracoesToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.ConfiguracoesToolStripMenuItem.Text = "Configurações"
        '
        'SairToolStripMenuItem
        '
        Me.SairToolStripMenuItem.Image = My.Resources.Resources.Close1
        Me.SairToolStripMenuItem.Name = "SairToolStripMenuItem"
        Me.SairToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.SairToolStripMenuItem.Text = "Sair"
        '
        'EquipamentosToolStripMenuItem
        '
        Me.EquipamentosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GruposDeEquipamentosToolStripMenuItem, Me.EquipamentosToolStripMenuItem2, Me.ROTAToolStripMenuItem})
        Me.EquipamentosToolStripMenuItem.Image = My.Resources.Resources.Equipamentos_ComCracha_16x161
        Me.EquipamentosToolStripMenuItem.Name = "EquipamentosToolStripMenuItem"
        Me.EquipamentosToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.EquipamentosToolStripMenuItem.Text = "Equipamentos"
        '
        'GruposDeEquipamentosToolStripMenuItem
        '
        Me.GruposDeEquipamentosToolStripMenuItem.Image = My.Resources.Resources.Grupo_Equip_16x16
        Me.GruposDeEquipamentosToolStripMenuItem.Name = "GruposDeEquipamentosToolStripMenuItem"
        Me.GruposDeEquipamentosToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.GruposDeEquipamentosToolStripMenuItem.Text = "Grupos de Equipamentos"
        '
        'EquipamentosToolStripMenuItem2
        '
        Me.EquipamentosToolStripMenuItem2.Image = My.Resources.Resources.Equipamentos_ComCracha_16x16
        Me.EquipamentosToolStripMenuItem2.Name = "EquipamentosToolStripMenuItem2"
        Me.EquipamentosToolStripMenuItem2.Size = New System.Drawing.Size(273, 22)
        Me.EquipamentosToolStripMenuItem2.Text = "Inclusão e alteração de Equipamentos"
        '
        'ROTAToolStripMenuItem
        '
        Me.ROTAToolStripMenuItem.Image = My.Resources.Resources.Add_icon16
        Me.ROTAToolStripMenuItem.Name = "ROTAToolStripMenuItem"
        Me.ROTAToolStripMenuItem.Size = New System.Drawing.Size(273, 22)
        Me.ROTAToolStripMenuItem.Text = "ROTA"
        '
        'EmpresasToolStripMenuItem
        '
        Me.EmpresasToolStripMenuItem.Image = My.Resources.Resources.Empresas_16x16
        Me.EmpresasToolStripMenuItem.Name = "EmpresasToolStripMenuItem"
        Me.EmpresasToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.EmpresasToolStripMenuItem.Text = "Empresas"
        '
        'FeriadosToolStripMenuItem
        '
        Me.FeriadosToolStripMenuItem.Image = My.Resources.Resources.Feriados_16x16
        Me.FeriadosToolStripMenuItem.Name = "FeriadosToolStripMenuItem"
        Me.FeriadosToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.FeriadosToolStripMenuItem.Text = "Feriados"
        '
        'EscalasToolStripMenuItem
        '
        Me.EscalasToolStripMenuItem.Image = My.Resources.Resources.Escalas_16x16
        Me.EscalasToolStripMenuItem.Name = "EscalasToolStripMenuItem"
        Me.EscalasToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.EscalasToolStripMenuItem.Text = "Escalas"
        '
        'SetoresToolStripMenuItem
        '
        Me.SetoresToolStripMenuItem.Image = My.Resources.Resources.Setores_16x16
        Me.SetoresToolStripMenuItem.Name = "SetoresToolStripMenuItem"
        Me.SetoresToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.SetoresToolStripMenuItem.Text = "Setores"
        '
        'CartoesToolStripMenuItem
        '
        Me.CartoesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadastrarCartãoToolStripMenuItem, Me.AtualizarBaixaToolStripMenuItem, Me.DarBaixaVisitantesToolStripMenuItem, Me.CracháMestreToolStripMenuItem})
        Me.CartoesToolStripMenuItem.Image = My.Resources.Resources.Cartoes_16x16
        Me.CartoesToolStripMenuItem.Name = "CartoesToolStripMenuItem"
        Me.CartoesToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.CartoesToolStripMenuItem.Text = "Cartões"
        '
        'CadastrarCartãoToolStripMenuItem
        '
        Me.CadastrarCartãoToolStripMenuItem.Name = "CadastrarCartãoToolStripMenuItem"
        Me.CadastrarCartãoToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.CadastrarCartãoToolStripMenuItem.Text = "Cadastrar Cartão"
        '
        'AtualizarBaixaToolStripMenuItem
        '
        Me.AtualizarBaixaToolStripMenuItem.Name = "AtualizarBaixaToolStripMenuItem"
        Me.AtualizarBaixaToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.AtualizarBaixaToolStripMenuItem.Text = "Atualizar Baixas"
        '
        'DarBaixaVisitantesToolStripMenuItem
        '
        Me.DarBaixaVisitantesToolStripMenuItem.Name = "DarBaixaVisitantesToolStripMenuItem"
        Me.DarBaixaVisitantesToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.DarBaixaVisitantesToolStripMenuItem.Text = "Dar Baixa Visitantes"
        '
        'CracháMestreToolStripMenuItem
        '
        Me.CracháMestreToolStripMenuItem.Name = "CracháMestreToolStripMenuItem"
        Me.CracháMestreToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.CracháMestreToolStripMenuItem.Text = "Crachá Mestre"
        '
        'FuncionariosToolStripMenuItem
        '
        Me.FuncionariosToolStripMenuItem.Image = My.Resources.Resources.Funcionarios_16x16
        Me.FuncionariosToolStripMenuItem.Name = "FuncionariosToolStripMenuItem"
        Me.FuncionariosToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.FuncionariosToolStripMenuItem.Text = "Funcionarios"
        '
        'AcessoOcasionalToolStripMenuItem
        '
        Me.AcessoOcasionalToolStripMenuItem.Image = CType(resources.GetObject("AcessoOcasionalToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AcessoOcasionalToolStripMenuItem.Name = "AcessoOcasionalToolStripMenuItem"
        Me.AcessoOcasionalToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.AcessoOcasionalToolStripMenuItem.Text = "Acesso Ocasional Coletivo"
        '
        'EmpresaVisitantesToolStripMenuItem
        '
        Me.EmpresaVisitantesToolStripMenuItem.Image = My.Resources.Resources.EmpresasVisitantes_16x16
        Me.EmpresaVisitantesToolStripMenuItem.Name = "EmpresaVisitantesToolStripMenuItem"
        Me.EmpresaVisitantesToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.EmpresaVisitantesToolStripMenuItem.Text = "Empresa Visitantes"
        '
        'VisitantesToolStripMenuItem
        '
        Me.VisitantesToolStripMenuItem.Image = My.Resources.Resources.Visitantes_16x16
        Me.VisitantesToolStripMenuItem.Name = "VisitantesToolStripMenuItem"
        Me.VisitantesToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.VisitantesToolStripMenuItem.Text = "Visitantes"
        '
        'VeículosToolStripMenuItem
        '
        Me.VeículosToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MarcasToolStripMenuItem, Me.ModelosToolStripMenuItem})
        Me.VeículosToolStripMenuItem.Image = My.Resources.Resources.car_icon
        Me.VeículosToolStripMenuItem.Name = "VeículosToolStripMenuItem"
        Me.VeículosToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.VeículosToolStripMenuItem.Text = "Veículos"
        '
        'MarcasToolStripMenuItem
        '
        Me.MarcasToolStripMenuItem.Name = "MarcasToolStripMenuItem"
        Me.MarcasToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.MarcasToolStripMenuItem.Text = "Marcas"
        '
        'ModelosToolStripMenuItem
        '
        Me.ModelosToolStripMenuItem.Name = "ModelosToolStripMenuItem"
        Me.ModelosToolStripMenuItem.Size = New System.Drawing.Size(120, 22)
        Me.ModelosToolStripMenuItem.Text = "Modelos"
        '
        'SenhasToolStripMenuItem
        '
        Me.SenhasToolStripMenuItem.Image = My.Resources.Resources.Senhas_16x16
        Me.SenhasToolStripMenuItem.Name = "SenhasToolStripMenuItem"
        Me.SenhasToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.SenhasToolStripMenuItem.Text = "Senhas"
        '
        'RefeitorioToolStripMenuItem
        '
        Me.RefeitorioToolStripMenuItem.Image = My.Resources.Resources.Pot_icon2
        Me.RefeitorioToolStripMenuItem.Name = "RefeitorioToolStripMenuItem"
        Me.RefeitorioToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.RefeitorioToolStripMenuItem.Text = "Refeitório"
        '
        'BilhetesToolStripMenuItem
        '
        Me.BilhetesToolStripMenuItem.Image = My.Resources.Resources.ExportarBilhetes_16x16
        Me.BilhetesToolStripMenuItem.Name = "BilhetesToolStripMenuItem"
        Me.BilhetesToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.BilhetesToolStripMenuItem.Text = "Bilhetes"
        '
        'OpcoesToolStripMenuItem
        '
        Me.OpcoesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AlterarLicençasToolStripMenuItem, Me.PortariaToolStripMenuItem, Me.LimparTabelaControleToolStripMenuItem})
        Me.OpcoesToolStripMenuItem.Image = My.Resources.Resources.Folder_icon16
        Me.OpcoesToolStripMenuItem.Name = "OpcoesToolStripMenuItem"
        Me.OpcoesToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.OpcoesToolStripMenuItem.Text = "Opções"
        '
        'AlterarLicençasToolStripMenuItem
        '
        Me.AlterarLicençasToolStripMenuItem.Image = My.Resources.Resources.Configuração_16x161
        Me.AlterarLicençasToolStripMenuItem.Name = "AlterarLicençasToolStripMenuItem"
        Me.AlterarLicençasToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.AlterarLicençasToolStripMenuItem.Text = "Alterar licenças"
        '
        'PortariaToolStripMenuItem
        '
        Me.PortariaToolStripMenuItem.Name = "PortariaToolStripMenuItem"
        Me.PortariaToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.PortariaToolStripMenuItem.Text = "Portaria - Validação Completa"
        '
        'LimparTabelaControleToolStripMenuItem
        '
        Me.LimparTabelaControleToolStripMenuItem.Name = "LimparTabelaControleToolStripMenuItem"
        Me.LimparTabelaControleToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.LimparTabelaControleToolStripMenuItem.Text = "Limpar tabela controle"
        '
        'LogToolStripMenuItem
        '
        Me.LogToolStripMenuItem.Image = My.Resources.Resources.ExportarBilhetes_16x162
        Me.LogToolStripMenuItem.Name = "LogToolStripMenuItem"
        Me.LogToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.LogToolStripMenuItem.Text = "Log"
        '
        'ImportarCartoesTopAcessoToolStripMenuItem
        '
        Me.ImportarCartoesTopAcessoToolStripMenuItem.Image = My.Resources.Resources.Cartoes_16x161
        Me.ImportarCartoesTopAcessoToolStripMenuItem.Name = "ImportarCartoesTopAcessoToolStripMenuItem"
        Me.ImportarCartoesTopAcessoToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.ImportarCartoesTopAcessoToolStripMenuItem.Text = "Importar Cartões Top Acesso"
        '
        'ManutencaoDeBiometriasToolStripMenuItem
        '
        Me.ManutencaoDeBiometriasToolStripMenuItem.Image = My.Resources.Resources.ManutBio_256x256
        Me.ManutencaoDeBiometriasToolStripMenuItem.Name = "ManutencaoDeBiometriasToolStripMenuItem"
        Me.ManutencaoDeBiometriasToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.ManutencaoDeBiometriasToolStripMenuItem.Text = "Manutenção de Biometrias"
        '
        'BaixaDaBalançaToolStripMenuItem
        '
        Me.BaixaDaBalançaToolStripMenuItem.Image = My.Resources.Resources.balance_48
        Me.BaixaDaBalançaToolStripMenuItem.Name = "BaixaDaBalançaToolStripMenuItem"
        Me.BaixaDaBalançaToolStripMenuItem.Size = New System.Drawing.Size(227, 22)
        Me.BaixaDaBalançaToolStripMenuItem.Text = "Baixa da Balança"
        '
        'SobreToolStripMenuItem
        '
        Me.SobreToolStripMenuItem.Image = My.Resources.Resources.Sobre_16x16
        Me.SobreToolStripMenuItem.Name = "SobreToolStripMenuItem"
        Me.SobreToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.SobreToolStripMenuItem.Text = "Sobre"
        '
        'DorsanexRemoteAcessoRemotoParaSuporteToolStripMenuItem
        '
        Me.DorsanexRemoteAcessoRemotoParaSuporteToolStripMenuItem.Image = My.Resources.Resources.AbrirMenu16x16
        Me.DorsanexRemoteAcessoRemotoParaSuporteToolStripMenuItem.Name = "DorsanexRemoteAcessoRemotoParaSuporteToolStripMenuItem"
        Me.DorsanexRemoteAcessoRemotoParaSuporteToolStripMenuItem.Size = New System.Drawing.Size(302, 22)
        Me.DorsanexRemoteAcessoRemotoParaSuporteToolStripMenuItem.Text = "Dorsanex Remote (Acesso Remoto Para Suporte)"
        '
        'frm_inicial
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 728)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.txthora)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frm_inicial"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WelbeRa - Sistema de Controle de Acesso v."
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
