<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_log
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_log))
        Me.hdkLog = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.dgvLog = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView()
        Me.KryptonTextBox1 = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.btn_pesquisa = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.KryptonButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btn_close = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.txtUsuario = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.lblUsuario = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblTela = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblData = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblHora = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblDescricao = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtTela = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtData = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtHora = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.txtDescricao = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonGroupBox2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.btnBarra = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        CType(Me.dgvLog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox2.Panel.SuspendLayout()
        Me.KryptonGroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'hdkLog
        '
        Me.hdkLog.AutoSize = False
        Me.hdkLog.Location = New System.Drawing.Point(0, 0)
        Me.hdkLog.Name = "hdkLog"
        Me.hdkLog.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.hdkLog.Size = New System.Drawing.Size(831, 52)
        Me.hdkLog.TabIndex = 3
        Me.hdkLog.Values.Description = ""
        Me.hdkLog.Values.Heading = "Log  do Sistema"
        Me.hdkLog.Values.Image = Global.WelbeRa.My.Resources.Resources.ExportarBilhetes_48x48
        '
        'dgvLog
        '
        Me.dgvLog.AllowUserToAddRows = False
        Me.dgvLog.AllowUserToDeleteRows = False
        Me.dgvLog.AllowUserToResizeColumns = False
        Me.dgvLog.AllowUserToResizeRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvLog.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvLog.Location = New System.Drawing.Point(6, 5)
        Me.dgvLog.Name = "dgvLog"
        Me.dgvLog.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.dgvLog.ReadOnly = True
        Me.dgvLog.RowHeadersVisible = False
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvLog.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvLog.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvLog.Size = New System.Drawing.Size(394, 272)
        Me.dgvLog.TabIndex = 0
        '
        'KryptonTextBox1
        '
        Me.KryptonTextBox1.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.btn_pesquisa})
        Me.KryptonTextBox1.Location = New System.Drawing.Point(397, 12)
        Me.KryptonTextBox1.Name = "KryptonTextBox1"
        Me.KryptonTextBox1.Size = New System.Drawing.Size(227, 22)
        Me.KryptonTextBox1.StateActive.Content.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonTextBox1.TabIndex = 109
        Me.KryptonTextBox1.Text = " Busca Avançada"
        '
        'btn_pesquisa
        '
        Me.btn_pesquisa.Image = CType(resources.GetObject("btn_pesquisa.Image"), System.Drawing.Image)
        Me.btn_pesquisa.UniqueName = "42C87DB9C8214E94E68E1590F98C3E9C"
        '
        'KryptonButton4
        '
        Me.KryptonButton4.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorMini
        Me.KryptonButton4.Location = New System.Drawing.Point(630, 12)
        Me.KryptonButton4.Name = "KryptonButton4"
        Me.KryptonButton4.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.KryptonButton4.Size = New System.Drawing.Size(29, 23)
        Me.KryptonButton4.TabIndex = 129
        Me.KryptonButton4.Values.Image = Global.WelbeRa.My.Resources.Resources.navigate_down_icon
        Me.KryptonButton4.Values.Text = ""
        '
        'btn_close
        '
        Me.btn_close.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorMini
        Me.btn_close.Location = New System.Drawing.Point(658, 12)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btn_close.Size = New System.Drawing.Size(29, 23)
        Me.btn_close.TabIndex = 130
        Me.btn_close.Values.Image = Global.WelbeRa.My.Resources.Resources.Close
        Me.btn_close.Values.Text = ""
        '
        'txtUsuario
        '
        Me.txtUsuario.Enabled = False
        Me.txtUsuario.Location = New System.Drawing.Point(66, 7)
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Size = New System.Drawing.Size(164, 22)
        Me.txtUsuario.TabIndex = 0
        '
        'lblUsuario
        '
        Me.lblUsuario.Location = New System.Drawing.Point(18, 10)
        Me.lblUsuario.Name = "lblUsuario"
        Me.lblUsuario.Size = New System.Drawing.Size(48, 19)
        Me.lblUsuario.TabIndex = 132
        Me.lblUsuario.Values.Text = "Usuario"
        '
        'lblTela
        '
        Me.lblTela.Location = New System.Drawing.Point(35, 38)
        Me.lblTela.Name = "lblTela"
        Me.lblTela.Size = New System.Drawing.Size(31, 19)
        Me.lblTela.TabIndex = 133
        Me.lblTela.Values.Text = "Tela"
        '
        'lblData
        '
        Me.lblData.Location = New System.Drawing.Point(33, 66)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(33, 19)
        Me.lblData.TabIndex = 134
        Me.lblData.Values.Text = "Data"
        '
        'lblHora
        '
        Me.lblHora.Location = New System.Drawing.Point(31, 94)
        Me.lblHora.Name = "lblHora"
        Me.lblHora.Size = New System.Drawing.Size(35, 19)
        Me.lblHora.TabIndex = 135
        Me.lblHora.Values.Text = "Hora"
        '
        'lblDescricao
        '
        Me.lblDescricao.Location = New System.Drawing.Point(8, 119)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(58, 19)
        Me.lblDescricao.TabIndex = 136
        Me.lblDescricao.Values.Text = "Descrição"
        '
        'txtTela
        '
        Me.txtTela.Enabled = False
        Me.txtTela.Location = New System.Drawing.Point(66, 35)
        Me.txtTela.Name = "txtTela"
        Me.txtTela.Size = New System.Drawing.Size(164, 22)
        Me.txtTela.TabIndex = 1
        '
        'txtData
        '
        Me.txtData.Enabled = False
        Me.txtData.Location = New System.Drawing.Point(66, 63)
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(101, 22)
        Me.txtData.TabIndex = 2
        '
        'txtHora
        '
        Me.txtHora.Enabled = False
        Me.txtHora.Location = New System.Drawing.Point(66, 91)
        Me.txtHora.Name = "txtHora"
        Me.txtHora.Size = New System.Drawing.Size(101, 22)
        Me.txtHora.TabIndex = 3
        '
        'txtDescricao
        '
        Me.txtDescricao.Enabled = False
        Me.txtDescricao.Location = New System.Drawing.Point(66, 119)
        Me.txtDescricao.Multiline = True
        Me.txtDescricao.Name = "txtDescricao"
        Me.txtDescricao.Size = New System.Drawing.Size(346, 161)
        Me.txtDescricao.TabIndex = 4
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(407, 50)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtUsuario)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtDescricao)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.lblUsuario)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtHora)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.lblTela)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtData)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.lblData)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtTela)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.lblHora)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.lblDescricao)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(424, 293)
        Me.KryptonGroupBox1.TabIndex = 0
        Me.KryptonGroupBox1.Values.Heading = ""
        '
        'KryptonGroupBox2
        '
        Me.KryptonGroupBox2.Location = New System.Drawing.Point(-1, 50)
        Me.KryptonGroupBox2.Name = "KryptonGroupBox2"
        Me.KryptonGroupBox2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        '
        'KryptonGroupBox2.Panel
        '
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.dgvLog)
        Me.KryptonGroupBox2.Size = New System.Drawing.Size(407, 293)
        Me.KryptonGroupBox2.TabIndex = 1
        Me.KryptonGroupBox2.Values.Heading = ""
        '
        'btnBarra
        '
        Me.btnBarra.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorMini
        Me.btnBarra.Location = New System.Drawing.Point(765, 17)
        Me.btnBarra.Name = "btnBarra"
        Me.btnBarra.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btnBarra.Size = New System.Drawing.Size(29, 23)
        Me.btnBarra.TabIndex = 4
        Me.btnBarra.Values.Image = Global.WelbeRa.My.Resources.Resources.navigate_down_icon
        Me.btnBarra.Values.Text = ""
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorMini
        Me.btnFechar.Location = New System.Drawing.Point(793, 17)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 5
        Me.btnFechar.Values.Image = Global.WelbeRa.My.Resources.Resources.Close
        Me.btnFechar.Values.Text = ""
        '
        'frm_log
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(828, 343)
        Me.Controls.Add(Me.btnBarra)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.hdkLog)
        Me.Controls.Add(Me.KryptonGroupBox2)
        Me.Controls.Add(Me.KryptonGroupBox1)
        Me.Controls.Add(Me.KryptonButton4)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.KryptonTextBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm_log"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Log do Sistema"
        CType(Me.dgvLog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        Me.KryptonGroupBox1.Panel.PerformLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents hdkLog As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents dgvLog As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents KryptonTextBox1 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents btn_pesquisa As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents KryptonButton4 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btn_close As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtUsuario As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblUsuario As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblTela As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblData As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblHora As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblDescricao As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtTela As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtData As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtHora As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtDescricao As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonGroupBox2 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents btnBarra As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
