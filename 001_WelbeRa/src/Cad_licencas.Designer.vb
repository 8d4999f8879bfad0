<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cad_licencas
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Cad_licencas))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.KryptonGroupBox2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.ListBox1 = New ComponentFactory.Krypton.Toolkit.KryptonListBox
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.btn_incluirLIC = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.Button1 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.Button2 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.Button3 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonGroupBox3 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.txtcaminho = New System.Windows.Forms.TextBox
        Me.btn_procurar = New System.Windows.Forms.Button
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox2.Panel.SuspendLayout()
        Me.KryptonGroupBox2.SuspendLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        CType(Me.KryptonGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox3.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox3.Panel.SuspendLayout()
        Me.KryptonGroupBox3.SuspendLayout()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'KryptonGroupBox2
        '
        Me.KryptonGroupBox2.Location = New System.Drawing.Point(13, 1)
        Me.KryptonGroupBox2.Name = "KryptonGroupBox2"
        Me.KryptonGroupBox2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        '
        'KryptonGroupBox2.Panel
        '
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.ListBox1)
        Me.KryptonGroupBox2.Size = New System.Drawing.Size(439, 112)
        Me.KryptonGroupBox2.TabIndex = 11
        Me.KryptonGroupBox2.Values.Heading = ""
        '
        'ListBox1
        '
        Me.ListBox1.Location = New System.Drawing.Point(12, 5)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(411, 96)
        Me.ListBox1.TabIndex = 12
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(13, 175)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        Me.KryptonGroupBox1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btn_incluirLIC)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.Button1)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.Button2)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.Button3)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(439, 36)
        Me.KryptonGroupBox1.TabIndex = 10
        Me.KryptonGroupBox1.Values.Heading = ""
        '
        'btn_incluirLIC
        '
        Me.btn_incluirLIC.Location = New System.Drawing.Point(-2, 2)
        Me.btn_incluirLIC.Name = "btn_incluirLIC"
        Me.btn_incluirLIC.Size = New System.Drawing.Size(115, 25)
        Me.btn_incluirLIC.TabIndex = 3
        Me.btn_incluirLIC.Values.Text = "Incluir Licença"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(160, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(115, 25)
        Me.Button1.TabIndex = 2
        Me.Button1.Values.Text = "Demonstração"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(317, 2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(115, 25)
        Me.Button2.TabIndex = 1
        Me.Button2.Values.Text = "Sair"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(317, 2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(115, 25)
        Me.Button3.TabIndex = 0
        Me.Button3.Values.Text = "Fechar"
        '
        'KryptonGroupBox3
        '
        Me.KryptonGroupBox3.Location = New System.Drawing.Point(13, 119)
        Me.KryptonGroupBox3.Name = "KryptonGroupBox3"
        Me.KryptonGroupBox3.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        '
        'KryptonGroupBox3.Panel
        '
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.txtcaminho)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.btn_procurar)
        Me.KryptonGroupBox3.Size = New System.Drawing.Size(439, 40)
        Me.KryptonGroupBox3.TabIndex = 12
        Me.KryptonGroupBox3.Values.Heading = ""
        '
        'txtcaminho
        '
        Me.txtcaminho.Location = New System.Drawing.Point(9, 8)
        Me.txtcaminho.Name = "txtcaminho"
        Me.txtcaminho.Size = New System.Drawing.Size(384, 20)
        Me.txtcaminho.TabIndex = 1
        '
        'btn_procurar
        '
        Me.btn_procurar.Image = CType(resources.GetObject("btn_procurar.Image"), System.Drawing.Image)
        Me.btn_procurar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_procurar.Location = New System.Drawing.Point(399, 4)
        Me.btn_procurar.Name = "btn_procurar"
        Me.btn_procurar.Size = New System.Drawing.Size(26, 26)
        Me.btn_procurar.TabIndex = 0
        Me.btn_procurar.UseVisualStyleBackColor = True
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Location = New System.Drawing.Point(-3, 0)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        Me.KryptonPanel1.PanelBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ControlGroupBox
        Me.KryptonPanel1.Size = New System.Drawing.Size(469, 221)
        Me.KryptonPanel1.TabIndex = 13
        '
        'Cad_licencas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(465, 218)
        Me.ControlBox = False
        Me.Controls.Add(Me.KryptonGroupBox3)
        Me.Controls.Add(Me.KryptonGroupBox2)
        Me.Controls.Add(Me.KryptonGroupBox1)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Cad_licencas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Licenças"
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.ResumeLayout(False)
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        CType(Me.KryptonGroupBox3.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox3.Panel.ResumeLayout(False)
        Me.KryptonGroupBox3.Panel.PerformLayout()
        CType(Me.KryptonGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox3.ResumeLayout(False)
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents KryptonGroupBox2 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents ListBox1 As ComponentFactory.Krypton.Toolkit.KryptonListBox
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonGroupBox3 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents txtcaminho As System.Windows.Forms.TextBox
    Friend WithEvents btn_procurar As System.Windows.Forms.Button
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents Button3 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents Button2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btn_incluirLIC As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents Button1 As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
