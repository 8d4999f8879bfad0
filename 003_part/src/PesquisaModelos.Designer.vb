<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PesquisaModelos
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PesquisaModelos))
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtpesquisa = New System.Windows.Forms.TextBox
        Me.KryptonHeader3 = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.dgvModelos = New System.Windows.Forms.DataGridView
        Me.btn_novo = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgvModelos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.txtpesquisa)
        Me.GroupBox3.Controls.Add(Me.KryptonHeader3)
        Me.GroupBox3.Controls.Add(Me.dgvModelos)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(435, 434)
        Me.GroupBox3.TabIndex = 73
        Me.GroupBox3.TabStop = False
        '
        'txtpesquisa
        '
        Me.txtpesquisa.Location = New System.Drawing.Point(225, 27)
        Me.txtpesquisa.Name = "txtpesquisa"
        Me.txtpesquisa.Size = New System.Drawing.Size(204, 20)
        Me.txtpesquisa.TabIndex = 1
        '
        'KryptonHeader3
        '
        Me.KryptonHeader3.AutoSize = False
        Me.KryptonHeader3.Location = New System.Drawing.Point(1, 6)
        Me.KryptonHeader3.Name = "KryptonHeader3"
        Me.KryptonHeader3.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        Me.KryptonHeader3.Size = New System.Drawing.Size(434, 60)
        Me.KryptonHeader3.TabIndex = 50
        Me.KryptonHeader3.Values.Description = ""
        Me.KryptonHeader3.Values.Heading = "Pesquisa"
        Me.KryptonHeader3.Values.Image = Nothing
        '
        'dgvModelos
        '
        Me.dgvModelos.AllowUserToAddRows = False
        Me.dgvModelos.AllowUserToDeleteRows = False
        Me.dgvModelos.AllowUserToResizeColumns = False
        Me.dgvModelos.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgvModelos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvModelos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvModelos.Location = New System.Drawing.Point(6, 90)
        Me.dgvModelos.Name = "dgvModelos"
        Me.dgvModelos.ReadOnly = True
        Me.dgvModelos.RowHeadersVisible = False
        Me.dgvModelos.RowTemplate.Height = 18
        Me.dgvModelos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvModelos.Size = New System.Drawing.Size(423, 338)
        Me.dgvModelos.TabIndex = 46
        '
        'btn_novo
        '
        Me.btn_novo.Location = New System.Drawing.Point(267, 458)
        Me.btn_novo.Name = "btn_novo"
        Me.btn_novo.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        Me.btn_novo.Size = New System.Drawing.Size(171, 32)
        Me.btn_novo.TabIndex = 222
        Me.btn_novo.Values.Image = CType(resources.GetObject("btn_novo.Values.Image"), System.Drawing.Image)
        Me.btn_novo.Values.Text = "&Incluir Novo Modelo"
        '
        'PesquisaModelos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(450, 502)
        Me.Controls.Add(Me.btn_novo)
        Me.Controls.Add(Me.GroupBox3)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(466, 540)
        Me.MinimumSize = New System.Drawing.Size(466, 540)
        Me.Name = "PesquisaModelos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa Modelos"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.dgvModelos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtpesquisa As System.Windows.Forms.TextBox
    Friend WithEvents KryptonHeader3 As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents dgvModelos As System.Windows.Forms.DataGridView
    Friend WithEvents btn_novo As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
