<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_inicial
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents SetoresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CartoesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EscalasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FuncionariosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FeriadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisitantesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BilhetesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AjudaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SobreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DorsanexRemoteAcessoRemotoParaSuporteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelatoriosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmpresasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SenhasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EquipamentosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfiguracoesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SairToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArquivoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CadastroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents txtempresa As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents MonitoramentoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcessosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CadastraisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FuncionáriosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EquipamentosToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PresençaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VisitantesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonitoramentoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CrachasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UsadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NãoUsadosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmpresaVisitantesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnEquipamentos As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEmpresasVisitantes As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEscalas As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSetores As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCartoes As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnFuncionarios As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton13 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnVisitantes As System.Windows.Forms.ToolStripButton
    Friend WithEvents UtilToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpcoesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlterarLicençasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GruposDeEquipamentosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EquipamentosToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents txtcaminhodabase As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents txtusuario As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txthora As System.Windows.Forms.TextBox
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents txtnomeversao As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents LogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImportarCartoesTopAcessoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EspelhoDePresençaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ROTAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefeitorioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelRefeitorioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesjejumToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefeiçãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CaféDaTardeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JantaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SimplificadoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetalhadoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimplificadoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetalhadoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimplificadoToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetalhadoToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimplificadoToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DetalhadoToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TotalDasRefeiçõesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PorEmpresaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PorFuncionárioToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CadastrarCartãoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AtualizarBaixaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DarBaixaVisitantesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManutencaoDeBiometriasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BaixaDaBalançaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConfigurarCaminhoDoBDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VeículosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MarcasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModelosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PortariaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LimparTabelaControleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AcessoOcasionalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CracháMestreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnGrpEquipamentos As System.Windows.Forms.ToolStripButton
End Class
