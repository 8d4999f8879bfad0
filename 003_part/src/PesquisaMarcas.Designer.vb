<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PesquisaMarcas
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
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PesquisaMarcas))
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtpesquisa = New System.Windows.Forms.TextBox
        Me.KryptonHeader3 = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.dgvMarcas = New System.Windows.Forms.DataGridView
        Me.btn_novo = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.GroupBox3.SuspendLayout()
        CType(Me.dgvMarcas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.txtpesquisa)
        Me.GroupBox3.Controls.Add(Me.KryptonHeader3)
        Me.GroupBox3.Controls.Add(Me.dgvMarcas)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(435, 434)
        Me.GroupBox3.TabIndex = 72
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
        'dgvMarcas
        '
        Me.dgvMarcas.AllowUserToAddRows = False
        Me.dgvMarcas.AllowUserToDeleteRows = False
        Me.dgvMarcas.AllowUserToResizeColumns = False
        Me.dgvMarcas.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgvMarcas.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvMarcas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMarcas.Location = New System.Drawing.Point(6, 90)
        Me.dgvMarcas.Name = "dgvMarcas"
        Me.dgvMarcas.ReadOnly = True
        Me.dgvMarcas.RowHeadersVisible = False
        Me.dgvMarcas.RowTemplate.Height = 18
        Me.dgvMarcas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvMarcas.Size = New System.Drawing.Size(423, 338)
        Me.dgvMarcas.TabIndex = 46
        '
        'btn_novo
        '
        Me.btn_novo.Location = New System.Drawing.Point(267, 458)
        Me.btn_novo.Name = "btn_novo"
        Me.btn_novo.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        Me.btn_novo.Size = New System.Drawing.Size(171, 32)
        Me.btn_novo.TabIndex = 222
        Me.btn_novo.Values.Image = CType(resources.GetObject("btn_novo.Values.Image"), System.Drawing.Image)
        Me.btn_novo.Values.Text = "&Incluir Nova Marca"
        '
        'PesquisaMarcas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(450, 502)
        Me.Controls.Add(Me.btn_novo)
        Me.Controls.Add(Me.GroupBox3)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(466, 540)
        Me.MinimumSize = New System.Drawing.Size(466, 540)
        Me.Name = "PesquisaMarcas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pesquisa Marcas"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.dgvMarcas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtpesquisa As System.Windows.Forms.TextBox
    Friend WithEvents KryptonHeader3 As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents dgvMarcas As System.Windows.Forms.DataGridView
    Friend WithEvents btn_novo As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
