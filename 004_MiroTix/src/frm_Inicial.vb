Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Inicial
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents Header As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents btn_Iniciar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btn_Offline As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonGroupBox2 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdIniciar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents cmdParar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLinkLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents TimerlngTempo As System.Windows.Forms.Timer
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtLog As System.Windows.Forms.ListBox
    Friend WithEvents GridEquipamentos As System.Windows.Forms.DataGridView
    Friend WithEvents KryptonLinkLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents Rele As System.Windows.Forms.Timer
    Friend WithEvents KryptonLabel6 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel8 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel7 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtTotalHoras As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents KryptonLabel9 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    ''' <summary>
    ''' Variaveis declaradas para contagem de horas dos equipamentos
    ''' </summary>
    Friend WithEvents TimerEquip1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Like TimerEquip1, these are Windows Forms timers, so their Tick handlers run one at a time
    ''' on the UI thread, and a slow handler delays all the others.
    ''' </summary>
    Friend WithEvents TimerEquip2 As System.Windows.Forms.Timer
    Friend WithEvents TimerEquip3 As System.Windows.Forms.Timer
    Friend WithEvents TimerEquip4 As System.Windows.Forms.Timer
    Friend WithEvents TimerEquip5 As System.Windows.Forms.Timer
    Friend WithEvents TimerEquip6 As System.Windows.Forms.Timer
    Friend WithEvents TimerEquip7 As System.Windows.Forms.Timer
    Friend WithEvents TimerEquip8 As System.Windows.Forms.Timer
    Friend WithEvents TimerEquip9 As System.Windows.Forms.Timer
    Friend WithEvents TimerEquip10 As System.Windows.Forms.Timer
    Friend WithEvents TimerInicial As System.Windows.Forms.Timer
    Friend WithEvents btnOnlineAuto As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents TimerRele2 As System.Windows.Forms.Timer
    Friend WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents TimerAguardar As System.Windows.Forms.Timer

    ''' <summary>
    ''' Stays Nothing until it is ReDim'd, so indexing it before that throws NullReferenceException.
    ''' </summary>
    Private typInnersCadastrados() As typeInner
    'INICIO DECLARACAO DE VARIAVEIS GLOBAL DO FORMULARIO

    Private lngInnerAtual As Integer 'Qual inner estou trabalahdno no momento?
    ' valida onde acontece o loop de pesquisa de cartões
    Private Parar As Boolean 'Boleana para parar o loop do THREAD

    Dim intTentativas As Short
    Dim lngTempo As Integer

    Dim TemplateCapturado As String
    'Strings carregadas com a hora atual de cada um dos equipamentos.
    Public TimerRelogio(99) As String
    ''' <summary>
    ''' A bound of 99 gives 100 slots, indices 0 to 99. Each slot starts as Nothing, not as an empty
    ''' string.
    ''' </summary>
    Public TimerCartao(99) As String
    Private TerminouPesquisa(99) As Boolean
    'Array para contar qtd de erro no libera giro da catraca.
    Dim Erro_LiberaGiroCatraca(99) As Integer
    Private ComandoSql As String

    'Matriz caso a placa seja reseta ou desconectada, logar e ligar ela novamente.
    Private Reconectou(255) As Boolean
    Private PlacaNova(255) As Boolean

    Private Contadorlinhas As Long
    Private V_Rele2Desativa As Integer
    Private DATATROCA As String
    Private testem As String
    'VARIAVEL PARA CONTROLE DE TEMPO DO ONLINE AUTO
    Dim Variavel As Integer = 0
    'VARIAVEL PARA CORTES DE POWER NO ONLINE AUTO
    Dim ContOnlineAuto As Byte = 5
    'acheiu para gravar no banco
    Dim Achou As String
    'Variável para controlar qual timer está ativ1o
    Dim TimerAberto As Integer

    ''' <summary>
    ''' Sleep blocks the calling thread for the given milliseconds. Called from the UI thread, it
    ''' freezes the form and holds back every Windows Forms timer until it returns.
    ''' </summary>
    Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' InitializeComponent must run before any control is touched, because until then every
    ''' WithEvents field is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' The Nothing check covers the case where the components container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
