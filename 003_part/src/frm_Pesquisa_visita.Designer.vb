<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Pesquisa_visita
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
        Me.GroupBusca = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btn_fechar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.FotoFuncionario = New System.Windows.Forms.PictureBox
        Me.picCaptura = New System.Windows.Forms.PictureBox
        Me.DataGridVisitante = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView
        Me.KryptonHeader1 = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.KryptonButton2 = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btn_close = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.txtbusca = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        CType(Me.GroupBusca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBusca.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBusca.Panel.SuspendLayout()
        Me.GroupBusca.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.FotoFuncionario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCaptura, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridVisitante, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBusca
        '
        Me.GroupBusca.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.GroupBusca.Location = New System.Drawing.Point(-3, 45)
        Me.GroupBusca.Name = "GroupBusca"
        '
        'GroupBusca.Panel
        '
        Me.GroupBusca.Panel.Controls.Add(Me.KryptonButton1)
        Me.GroupBusca.Panel.Controls.Add(Me.btn_fechar)
        Me.GroupBusca.Panel.Controls.Add(Me.GroupBox1)
        Me.GroupBusca.Panel.Controls.Add(Me.DataGridVisitante)
        Me.GroupBusca.Size = New System.Drawing.Size(574, 233)
        Me.GroupBusca.TabIndex = 119
        Me.GroupBusca.Values.Heading = ""
        Me.GroupBusca.Visible = False
        '
        'KryptonButton1
        '
        Me.KryptonButton1.Location = New System.Drawing.Point(410, 184)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(90, 23)
        Me.KryptonButton1.TabIndex = 118
        Me.KryptonButton1.Values.Text = "Cadastrar"
        '
        'btn_fechar
        '
        Me.btn_fechar.Location = New System.Drawing.Point(506, 184)
        Me.btn_fechar.Name = "btn_fechar"
        Me.btn_fechar.Size = New System.Drawing.Size(62, 23)
        Me.btn_fechar.TabIndex = 108
        Me.btn_fechar.Values.Text = "Fechar"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(201, 194)
        Me.GroupBox1.TabIndex = 31
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.FotoFuncionario)
        Me.GroupBox2.Controls.Add(Me.picCaptura)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 9)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(187, 179)
        Me.GroupBox2.TabIndex = 31
        Me.GroupBox2.TabStop = False
        '
        'FotoFuncionario
        '
        Me.FotoFuncionario.Location = New System.Drawing.Point(9, 14)
        Me.FotoFuncionario.Name = "FotoFuncionario"
        Me.FotoFuncionario.Size = New System.Drawing.Size(170, 159)
        Me.FotoFuncionario.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.FotoFuncionario.TabIndex = 0
        Me.FotoFuncionario.TabStop = False
        '
        'picCaptura
        '
        Me.picCaptura.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picCaptura.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.picCaptura.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCaptura.InitialImage = Nothing
        Me.picCaptura.Location = New System.Drawing.Point(9, 14)
        Me.picCaptura.Name = "picCaptura"
        Me.picCaptura.Size = New System.Drawing.Size(170, 159)
        Me.picCaptura.TabIndex = 0
        Me.picCaptura.TabStop = False
        '
        'DataGridVisitante
        '
        Me.DataGridVisitante.AllowUserToAddRows = False
        Me.DataGridVisitante.AllowUserToDeleteRows = False
        Me.DataGridVisitante.Location = New System.Drawing.Point(213, 25)
        Me.DataGridVisitante.Name = "DataGridVisitante"
        Me.DataGridVisitante.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.DataGridVisitante.ReadOnly = True
        Me.DataGridVisitante.RowHeadersVisible = False
        Me.DataGridVisitante.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridVisitante.Size = New System.Drawing.Size(343, 156)
        Me.DataGridVisitante.TabIndex = 107
        '
        'KryptonHeader1
        '
        Me.KryptonHeader1.AutoSize = False
        Me.KryptonHeader1.Location = New System.Drawing.Point(1, -1)
        Me.KryptonHeader1.Name = "KryptonHeader1"
        Me.KryptonHeader1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.KryptonHeader1.Size = New System.Drawing.Size(570, 51)
        Me.KryptonHeader1.TabIndex = 120
        Me.KryptonHeader1.Values.Description = "Visitantes                .      "
        Me.KryptonHeader1.Values.Heading = "Pesquisa"
        Me.KryptonHeader1.Values.Image = Global.My.Resources.Resources.Grupo_Equip_32x32
        '
        'KryptonButton2
        '
        Me.KryptonButton2.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorOverflow
        Me.KryptonButton2.Location = New System.Drawing.Point(516, 12)
        Me.KryptonButton2.Name = "KryptonButton2"
        Me.KryptonButton2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.KryptonButton2.Size = New System.Drawing.Size(29, 23)
        Me.KryptonButton2.TabIndex = 121
        Me.KryptonButton2.Values.Image = Global.My.Resources.Resources.navigate_down_icon
        Me.KryptonButton2.Values.Text = ""
        '
        'btn_close
        '
        Me.btn_close.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorOverflow
        Me.btn_close.Location = New System.Drawing.Point(544, 12)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btn_close.Size = New System.Drawing.Size(29, 23)
        Me.btn_close.TabIndex = 122
        Me.btn_close.Values.Image = Global.My.Resources.Resources.Close
        Me.btn_close.Values.Text = ""
        '
        'txtbusca
        '
        Me.txtbusca.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.txtbusca.Enabled = False
        Me.txtbusca.Location = New System.Drawing.Point(169, 287)
        Me.txtbusca.Name = "txtbusca"
        Me.txtbusca.Size = New System.Drawing.Size(205, 22)
        Me.txtbusca.TabIndex = 123
        Me.txtbusca.Visible = False
        '
        'frm_Pesquisa_visita
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(574, 357)
        Me.Controls.Add(Me.txtbusca)
        Me.Controls.Add(Me.KryptonButton2)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.KryptonHeader1)
        Me.Controls.Add(Me.GroupBusca)
        Me.Name = "frm_Pesquisa_visita"
        Me.Text = "frm_Pesquisa_visita"
        CType(Me.GroupBusca.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBusca.Panel.ResumeLayout(False)
        CType(Me.GroupBusca, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBusca.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.FotoFuncionario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCaptura, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridVisitante, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBusca As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonButton1 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btn_fechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents FotoFuncionario As System.Windows.Forms.PictureBox
    Friend WithEvents picCaptura As System.Windows.Forms.PictureBox
    Friend WithEvents DataGridVisitante As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents KryptonHeader1 As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents KryptonButton2 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btn_close As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtbusca As ComponentFactory.Krypton.Toolkit.KryptonTextBox
End Class
