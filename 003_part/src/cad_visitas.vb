' Holds the designer-managed half of a Windows Forms form. The constructor builds the controls
' through InitializeComponent, and the Friend WithEvents fields expose the Krypton text boxes,
' masked box, combo boxes, buttons, labels, group boxes and header to handlers in the rest of the
' class. Dispose releases the components container before the base form.
Imports System.Drawing.Imaging

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class cad_visitas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run before any code reads the WithEvents fields, because until it
    ''' assigns them they hold Nothing.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the container throws, so the
        ' form's own resources are still released.
        Try
            ' The container is disposed only when disposing is True, which is explicit disposal;
            ' on a False call, managed objects are left alone. The Nothing check covers a form
            ' that never created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new instance to a
    ''' field moves those handlers to it.
    ''' </summary>
    Friend WithEvents txtdocumento As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtnome As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtandar As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel9 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonGroupBox4 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents txtcracha As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonGroupBox5 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents txtempresa As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonButton7 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonLabel7 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel16 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel14 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel13 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel11 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    ''' <summary>
    ''' A masked text box, so input is constrained by its mask rather than free text.
    ''' </summary>
    Friend WithEvents txtTelefone2 As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents KryptonLabel6 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonHeader3 As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents btn_novo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btn_gravar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btn_cancelar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonLabel15 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtAssunto As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonLabel17 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cmbModelo As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cmbMarca As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents btnPesquisaModelo As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnPesquisaMarca As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtModelo As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtMarca As ComponentFactory.Krypton.Toolkit.KryptonTextBox

    ''' <summary>
    ''' Class-level Dim makes this Private, and it starts at 0.
    ''' </summary>
    Dim Mover As Integer
    ''' <summary>
    ''' Private field that stays Nothing until code assigns it.
    ''' </summary>
    Dim cam As Capture

End Class
