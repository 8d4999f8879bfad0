<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Exportar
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
        Me.txtcoleta = New System.Windows.Forms.TextBox
        Me.txtcodigo = New System.Windows.Forms.TextBox
        Me.txtbuscadatafinal = New System.Windows.Forms.DateTimePicker
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtbuscadatainicial = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.btncaminho = New System.Windows.Forms.Button
        Me.txtcaminho = New System.Windows.Forms.TextBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Button1 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.KryptonGroupBox2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.KryptonGroupBox3 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.KryptonButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btn_close = New ComponentFactory.Krypton.Toolkit.KryptonButton
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox2.Panel.SuspendLayout()
        Me.KryptonGroupBox2.SuspendLayout()
        CType(Me.KryptonGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox3.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox3.Panel.SuspendLayout()
        Me.KryptonGroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtcoleta
        '
        Me.txtcoleta.Location = New System.Drawing.Point(-99, 124)
        Me.txtcoleta.Multiline = True
        Me.txtcoleta.Name = "txtcoleta"
        Me.txtcoleta.Size = New System.Drawing.Size(100, 20)
        Me.txtcoleta.TabIndex = 12
        Me.txtcoleta.Visible = False
        '
        'txtcodigo
        '
        Me.txtcodigo.Location = New System.Drawing.Point(360, 255)
        Me.txtcodigo.Name = "txtcodigo"
        Me.txtcodigo.Size = New System.Drawing.Size(100, 20)
        Me.txtcodigo.TabIndex = 11
        Me.txtcodigo.Visible = False
        '
        'txtbuscadatafinal
        '
        Me.txtbuscadatafinal.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtbuscadatafinal.Location = New System.Drawing.Point(203, 6)
        Me.txtbuscadatafinal.Name = "txtbuscadatafinal"
        Me.txtbuscadatafinal.Size = New System.Drawing.Size(99, 20)
        Me.txtbuscadatafinal.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(183, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "a"
        '
        'txtbuscadatainicial
        '
        Me.txtbuscadatainicial.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtbuscadatainicial.Location = New System.Drawing.Point(78, 6)
        Me.txtbuscadatainicial.Name = "txtbuscadatainicial"
        Me.txtbuscadatainicial.Size = New System.Drawing.Size(99, 20)
        Me.txtbuscadatainicial.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(21, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Periodo"
        '
        'btncaminho
        '
        Me.btncaminho.BackColor = System.Drawing.Color.Transparent
        Me.btncaminho.FlatAppearance.BorderSize = 0
        Me.btncaminho.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btncaminho.Image = My.Resources.Resources.Download_Folder_icon1
        Me.btncaminho.Location = New System.Drawing.Point(286, 5)
        Me.btncaminho.Name = "btncaminho"
        Me.btncaminho.Size = New System.Drawing.Size(32, 32)
        Me.btncaminho.TabIndex = 1
        Me.btncaminho.UseVisualStyleBackColor = False
        '
        'txtcaminho
        '
        Me.txtcaminho.Location = New System.Drawing.Point(5, 10)
        Me.txtcaminho.Name = "txtcaminho"
        Me.txtcaminho.Size = New System.Drawing.Size(276, 20)
        Me.txtcaminho.TabIndex = 0
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(140, 130)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(117, 30)
        Me.Button1.TabIndex = 1
        Me.Button1.Values.Text = "EXPORTAR"
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(35, 66)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        Me.KryptonGroupBox1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtcaminho)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btncaminho)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(326, 49)
        Me.KryptonGroupBox1.TabIndex = 1
        Me.KryptonGroupBox1.Values.Heading = ""
        '
        'KryptonGroupBox2
        '
        Me.KryptonGroupBox2.Location = New System.Drawing.Point(35, 26)
        Me.KryptonGroupBox2.Name = "KryptonGroupBox2"
        Me.KryptonGroupBox2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        '
        'KryptonGroupBox2.Panel
        '
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtbuscadatafinal)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.Label2)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.Label3)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtbuscadatainicial)
        Me.KryptonGroupBox2.Size = New System.Drawing.Size(326, 39)
        Me.KryptonGroupBox2.TabIndex = 0
        Me.KryptonGroupBox2.Values.Heading = ""
        '
        'KryptonGroupBox3
        '
        Me.KryptonGroupBox3.Location = New System.Drawing.Point(-3, -5)
        Me.KryptonGroupBox3.Name = "KryptonGroupBox3"
        '
        'KryptonGroupBox3.Panel
        '
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.KryptonButton4)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.btn_close)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.KryptonGroupBox2)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.Button1)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.KryptonGroupBox1)
        Me.KryptonGroupBox3.Size = New System.Drawing.Size(400, 192)
        Me.KryptonGroupBox3.TabIndex = 0
        Me.KryptonGroupBox3.Values.Heading = ""
        '
        'KryptonButton4
        '
        Me.KryptonButton4.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorStack
        Me.KryptonButton4.Location = New System.Drawing.Point(336, 1)
        Me.KryptonButton4.Name = "KryptonButton4"
        Me.KryptonButton4.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.KryptonButton4.Size = New System.Drawing.Size(29, 23)
        Me.KryptonButton4.TabIndex = 2
        Me.KryptonButton4.Values.Image = My.Resources.Resources.navigate_down_icon
        Me.KryptonButton4.Values.Text = ""
        '
        'btn_close
        '
        Me.btn_close.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorStack
        Me.btn_close.Location = New System.Drawing.Point(364, 1)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btn_close.Size = New System.Drawing.Size(29, 23)
        Me.btn_close.TabIndex = 3
        Me.btn_close.Values.Image = My.Resources.Resources.Close
        Me.btn_close.Values.Text = ""
        '
        'Exportar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.MenuHighlight
        Me.ClientSize = New System.Drawing.Size(394, 184)
        Me.Controls.Add(Me.KryptonGroupBox3)
        Me.Controls.Add(Me.txtcoleta)
        Me.Controls.Add(Me.txtcodigo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.Name = "Exportar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Exportar"
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        Me.KryptonGroupBox1.Panel.PerformLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.Panel.ResumeLayout(False)
        Me.KryptonGroupBox2.Panel.PerformLayout()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.ResumeLayout(False)
        CType(Me.KryptonGroupBox3.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox3.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtcoleta As System.Windows.Forms.TextBox
    Friend WithEvents txtcodigo As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btncaminho As System.Windows.Forms.Button
    Friend WithEvents txtcaminho As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtbuscadatafinal As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtbuscadatainicial As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonGroupBox2 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonGroupBox3 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonButton4 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btn_close As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
