' Designer-managed partial of a Windows Forms form. It declares its controls as WithEvents fields:
' text boxes, radio buttons, group boxes, tab pages, Krypton check boxes and group box, and a save
' dialog. It releases the form's component container when the form is disposed. The constructor's
' only step is InitializeComponent.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Cad_Equipamentos
    Inherits System.Windows.Forms.Form

#Region "Código gerado pelo Windows Form Designer"

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the container throws.
        Try
            ' A False disposing value leaves the container untouched, and a Nothing container is
            ' skipped rather than dereferenced.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '''<summary>
    '''Necessário para suporte do Windows Form Designer
    '''</summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These fields have no initializers, so each stays Nothing until assigned; WithEvents lets
    ''' Handles clauses follow a field when it is reassigned.
    ''' </summary>
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents MaskedTextBox1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents txtCaminhoSaida As System.Windows.Forms.TextBox
    Friend WithEvents btnCaminhoSaida As System.Windows.Forms.Button
    Friend WithEvents gpbCaminhoSaida As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A SaveFileDialog accepts a file name that does not exist yet.
    ''' </summary>
    Friend WithEvents ofdCaminho As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ckBiometrico As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMestre As System.Windows.Forms.TextBox
    Friend WithEvents ckSomenteEnt As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkCancela As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents txtMensagemOff As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents chkPlacaNova As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
#End Region

    ''' <summary>
    ''' This field sits outside the designer region, so the designer leaves it alone; it starts at
    ''' 0.
    ''' </summary>
    Private Mover As Integer

End Class
