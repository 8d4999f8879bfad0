<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChamaRelatorioTotalRefeitorio
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVE: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlKReTotalEmpresa = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnGerar = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.imgRelatorio = New System.Windows.Forms.PictureBox
        Me.hdKRelTotalRefEmpresa = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.btnCancelar = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.khgSelecionarPeriodo = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.lblAData = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.imgSelecionar = New System.Windows.Forms.PictureBox
        Me.lblPeriodo = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.dtpDataIni = New System.Windows.Forms.DateTimePicker
        Me.dtpDataFim = New System.Windows.Forms.DateTimePicker
        CType(Me.pnlKReTotalEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKReTotalEmpresa.SuspendLayout()
        CType(Me.imgRelatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.khgSelecionarPeriodo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.khgSelecionarPeriodo.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.khgSelecionarPeriodo.Panel.SuspendLayout()
        Me.khgSelecionarPeriodo.SuspendLayout()
        CType(Me.imgSelecionar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlKReTotalEmpresa
        '
        Me.pnlKReTotalEmpresa.Controls.Add(Me.btnFechar)
        Me.pnlKReTotalEmpresa.Controls.Add(Me.btnGerar)
        Me.pnlKReTotalEmpresa.Controls.Add(Me.imgRelatorio)
        Me.pnlKReTotalEmpresa.Controls.Add(Me.hdKRelTotalRefEmpresa)
        Me.pnlKReTotalEmpresa.Controls.Add(Me.btnCancelar)
        Me.pnlKReTotalEmpresa.Controls.Add(Me.khgSelecionarPeriodo)
        Me.pnlKReTotalEmpresa.Location = New System.Drawing.Point(-7, -6)
        Me.pnlKReTotalEmpresa.Name = "pnlKReTotalEmpresa"
        Me.pnlKReTotalEmpresa.Size = New System.Drawing.Size(496, 246)
        Me.pnlKReTotalEmpresa.TabIndex = 0
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorMini
        Me.btnFechar.Location = New System.Drawing.Point(441, 17)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 4
        Me.btnFechar.Values.Image = Global.WelbeRa.My.Resources.Resources.Close
        Me.btnFechar.Values.Text = ""
        '
        'btnGerar
        '
        Me.btnGerar.Location = New System.Drawing.Point(373, 210)
        Me.btnGerar.Name = "btnGerar"
        Me.btnGerar.Size = New System.Drawing.Size(38, 19)
        Me.btnGerar.TabIndex = 1
        Me.btnGerar.Values.Text = "Gerar"
        '
        'imgRelatorio
        '
        Me.imgRelatorio.BackColor = System.Drawing.Color.Transparent
        Me.imgRelatorio.Image = Global.WelbeRa.My.Resources.Resources.custom_reports_icon1
        Me.imgRelatorio.Location = New System.Drawing.Point(17, 64)
        Me.imgRelatorio.Name = "imgRelatorio"
        Me.imgRelatorio.Size = New System.Drawing.Size(128, 128)
        Me.imgRelatorio.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgRelatorio.TabIndex = 158
        Me.imgRelatorio.TabStop = False
        '
        'hdKRelTotalRefEmpresa
        '
        Me.hdKRelTotalRefEmpresa.AutoSize = False
        Me.hdKRelTotalRefEmpresa.Location = New System.Drawing.Point(4, 6)
        Me.hdKRelTotalRefEmpresa.Name = "hdKRelTotalRefEmpresa"
        Me.hdKRelTotalRefEmpresa.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.hdKRelTotalRefEmpresa.Size = New System.Drawing.Size(566, 52)
        Me.hdKRelTotalRefEmpresa.TabIndex = 3
        Me.hdKRelTotalRefEmpresa.Values.Description = ""
        Me.hdKRelTotalRefEmpresa.Values.Heading = "Total Por Empresa"
        Me.hdKRelTotalRefEmpresa.Values.Image = Global.WelbeRa.My.Resources.Resources.custom_reports_icon
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(417, 210)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(53, 19)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Values.Text = "Cancelar"
        '
        'khgSelecionarPeriodo
        '
        Me.khgSelecionarPeriodo.Location = New System.Drawing.Point(151, 64)
        Me.khgSelecionarPeriodo.Name = "khgSelecionarPeriodo"
        '
        'khgSelecionarPeriodo.Panel
        '
        Me.khgSelecionarPeriodo.Panel.Controls.Add(Me.lblAData)
        Me.khgSelecionarPeriodo.Panel.Controls.Add(Me.imgSelecionar)
        Me.khgSelecionarPeriodo.Panel.Controls.Add(Me.lblPeriodo)
        Me.khgSelecionarPeriodo.Panel.Controls.Add(Me.dtpDataIni)
        Me.khgSelecionarPeriodo.Panel.Controls.Add(Me.dtpDataFim)
        Me.khgSelecionarPeriodo.Size = New System.Drawing.Size(319, 130)
        Me.khgSelecionarPeriodo.TabIndex = 0
        Me.khgSelecionarPeriodo.ValuesPrimary.Heading = "Selecionar Período"
        Me.khgSelecionarPeriodo.ValuesPrimary.Image = Nothing
        Me.khgSelecionarPeriodo.ValuesSecondary.Heading = ""
        '
        'lblAData
        '
        Me.lblAData.Location = New System.Drawing.Point(170, 30)
        Me.lblAData.Name = "lblAData"
        Me.lblAData.Size = New System.Drawing.Size(16, 19)
        Me.lblAData.TabIndex = 1
        Me.lblAData.Values.Text = "à"
        '
        'imgSelecionar
        '
        Me.imgSelecionar.BackColor = System.Drawing.Color.Transparent
        Me.imgSelecionar.Image = Global.WelbeRa.My.Resources.Resources.contacts_icon
        Me.imgSelecionar.Location = New System.Drawing.Point(11, 10)
        Me.imgSelecionar.Name = "imgSelecionar"
        Me.imgSelecionar.Size = New System.Drawing.Size(51, 57)
        Me.imgSelecionar.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgSelecionar.TabIndex = 32
        Me.imgSelecionar.TabStop = False
        '
        'lblPeriodo
        '
        Me.lblPeriodo.Location = New System.Drawing.Point(78, 10)
        Me.lblPeriodo.Name = "lblPeriodo"
        Me.lblPeriodo.Size = New System.Drawing.Size(49, 19)
        Me.lblPeriodo.TabIndex = 19
        Me.lblPeriodo.Values.Text = "Período"
        '
        'dtpDataIni
        '
        Me.dtpDataIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataIni.Location = New System.Drawing.Point(78, 29)
        Me.dtpDataIni.Name = "dtpDataIni"
        Me.dtpDataIni.Size = New System.Drawing.Size(86, 20)
        Me.dtpDataIni.TabIndex = 0
        '
        'dtpDataFim
        '
        Me.dtpDataFim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataFim.Location = New System.Drawing.Point(192, 29)
        Me.dtpDataFim.Name = "dtpDataFim"
        Me.dtpDataFim.Size = New System.Drawing.Size(86, 20)
        Me.dtpDataFim.TabIndex = 1
        '
        'ChamaRelatorioTotalRefeitorio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(481, 236)
        Me.Controls.Add(Me.pnlKReTotalEmpresa)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(481, 236)
        Me.MinimumSize = New System.Drawing.Size(481, 236)
        Me.Name = "ChamaRelatorioTotalRefeitorio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ChamaRelatorioTotalRefeitorio"
        CType(Me.pnlKReTotalEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKReTotalEmpresa.ResumeLayout(False)
        Me.pnlKReTotalEmpresa.PerformLayout()
        CType(Me.imgRelatorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.khgSelecionarPeriodo.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.khgSelecionarPeriodo.Panel.ResumeLayout(False)
        Me.khgSelecionarPeriodo.Panel.PerformLayout()
        CType(Me.khgSelecionarPeriodo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.khgSelecionarPeriodo.ResumeLayout(False)
        CType(Me.imgSelecionar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlKReTotalEmpresa As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnGerar As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents imgRelatorio As System.Windows.Forms.PictureBox
    Friend WithEvents hdKRelTotalRefEmpresa As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents btnCancelar As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents khgSelecionarPeriodo As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents imgSelecionar As System.Windows.Forms.PictureBox
    Friend WithEvents lblPeriodo As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents dtpDataIni As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDataFim As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblAData As ComponentFactory.Krypton.Toolkit.KryptonLabel
End Class
