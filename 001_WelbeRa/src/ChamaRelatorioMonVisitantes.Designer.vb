<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChamaRelatorioMonVisitantes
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
        Me.txtDataFim = New System.Windows.Forms.DateTimePicker
        Me.dtpDataIni = New System.Windows.Forms.DateTimePicker
        Me.lblAData = New System.Windows.Forms.Label
        Me.lblPeriodo = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonGroupBox2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.imgRelatorio = New System.Windows.Forms.PictureBox
        Me.btnCancelar = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.btnGerar = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.khgSelecao = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.imgSelecao = New System.Windows.Forms.PictureBox
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.hdkRelVisitantes = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox2.Panel.SuspendLayout()
        Me.KryptonGroupBox2.SuspendLayout()
        CType(Me.imgRelatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.khgSelecao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.khgSelecao.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.khgSelecao.Panel.SuspendLayout()
        Me.khgSelecao.SuspendLayout()
        CType(Me.imgSelecao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtDataFim
        '
        Me.txtDataFim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtDataFim.Location = New System.Drawing.Point(199, 38)
        Me.txtDataFim.Name = "txtDataFim"
        Me.txtDataFim.Size = New System.Drawing.Size(100, 20)
        Me.txtDataFim.TabIndex = 1
        '
        'dtpDataIni
        '
        Me.dtpDataIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataIni.Location = New System.Drawing.Point(74, 38)
        Me.dtpDataIni.Name = "dtpDataIni"
        Me.dtpDataIni.Size = New System.Drawing.Size(100, 20)
        Me.dtpDataIni.TabIndex = 0
        '
        'lblAData
        '
        Me.lblAData.AutoSize = True
        Me.lblAData.BackColor = System.Drawing.Color.Transparent
        Me.lblAData.Location = New System.Drawing.Point(180, 42)
        Me.lblAData.Name = "lblAData"
        Me.lblAData.Size = New System.Drawing.Size(13, 13)
        Me.lblAData.TabIndex = 16
        Me.lblAData.Text = "a"
        '
        'lblPeriodo
        '
        Me.lblPeriodo.Location = New System.Drawing.Point(74, 17)
        Me.lblPeriodo.Name = "lblPeriodo"
        Me.lblPeriodo.Size = New System.Drawing.Size(53, 20)
        Me.lblPeriodo.TabIndex = 31
        Me.lblPeriodo.Values.Text = "Periodo"
        '
        'KryptonGroupBox2
        '
        Me.KryptonGroupBox2.Location = New System.Drawing.Point(-3, -5)
        Me.KryptonGroupBox2.Name = "KryptonGroupBox2"
        '
        'KryptonGroupBox2.Panel
        '
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.imgRelatorio)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.btnCancelar)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.btnGerar)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.khgSelecao)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.btnFechar)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.hdkRelVisitantes)
        Me.KryptonGroupBox2.Size = New System.Drawing.Size(483, 401)
        Me.KryptonGroupBox2.TabIndex = 32
        Me.KryptonGroupBox2.Values.Heading = ""
        '
        'imgRelatorio
        '
        Me.imgRelatorio.BackColor = System.Drawing.Color.Transparent
        Me.imgRelatorio.Image = My.Resources.Resources.custom_reports_icon1
        Me.imgRelatorio.Location = New System.Drawing.Point(13, 59)
        Me.imgRelatorio.Name = "imgRelatorio"
        Me.imgRelatorio.Size = New System.Drawing.Size(128, 128)
        Me.imgRelatorio.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgRelatorio.TabIndex = 150
        Me.imgRelatorio.TabStop = False
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(411, 173)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(57, 20)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Values.Text = "Cancelar"
        '
        'btnGerar
        '
        Me.btnGerar.Location = New System.Drawing.Point(367, 173)
        Me.btnGerar.Name = "btnGerar"
        Me.btnGerar.Size = New System.Drawing.Size(40, 20)
        Me.btnGerar.TabIndex = 1
        Me.btnGerar.Values.Text = "Gerar"
        '
        'khgSelecao
        '
        Me.khgSelecao.Location = New System.Drawing.Point(147, 59)
        Me.khgSelecao.Name = "khgSelecao"
        '
        'khgSelecao.Panel
        '
        Me.khgSelecao.Panel.Controls.Add(Me.dtpDataIni)
        Me.khgSelecao.Panel.Controls.Add(Me.imgSelecao)
        Me.khgSelecao.Panel.Controls.Add(Me.lblPeriodo)
        Me.khgSelecao.Panel.Controls.Add(Me.txtDataFim)
        Me.khgSelecao.Panel.Controls.Add(Me.lblAData)
        Me.khgSelecao.Size = New System.Drawing.Size(319, 109)
        Me.khgSelecao.TabIndex = 0
        Me.khgSelecao.ValuesPrimary.Heading = " Seleção"
        Me.khgSelecao.ValuesPrimary.Image = Nothing
        Me.khgSelecao.ValuesSecondary.Heading = ""
        '
        'imgSelecao
        '
        Me.imgSelecao.BackColor = System.Drawing.Color.Transparent
        Me.imgSelecao.Image = My.Resources.Resources.contacts_icon
        Me.imgSelecao.Location = New System.Drawing.Point(11, 10)
        Me.imgSelecao.Name = "imgSelecao"
        Me.imgSelecao.Size = New System.Drawing.Size(51, 57)
        Me.imgSelecao.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgSelecao.TabIndex = 32
        Me.imgSelecao.TabStop = False
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorOverflow
        Me.btnFechar.Location = New System.Drawing.Point(434, 13)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 4
        Me.btnFechar.Values.Image = My.Resources.Resources.Close
        Me.btnFechar.Values.Text = ""
        '
        'hdkRelVisitantes
        '
        Me.hdkRelVisitantes.AutoSize = False
        Me.hdkRelVisitantes.Location = New System.Drawing.Point(2, 1)
        Me.hdkRelVisitantes.Name = "hdkRelVisitantes"
        Me.hdkRelVisitantes.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.hdkRelVisitantes.Size = New System.Drawing.Size(476, 52)
        Me.hdkRelVisitantes.TabIndex = 3
        Me.hdkRelVisitantes.Values.Description = ""
        Me.hdkRelVisitantes.Values.Heading = "Relatórios Visitantes"
        Me.hdkRelVisitantes.Values.Image = My.Resources.Resources.custom_reports_icon
        '
        'ChamaRelatorioMonVisitantes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(477, 201)
        Me.Controls.Add(Me.KryptonGroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "ChamaRelatorioMonVisitantes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatorio de Visitantes"
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.Panel.ResumeLayout(False)
        Me.KryptonGroupBox2.Panel.PerformLayout()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.ResumeLayout(False)
        CType(Me.imgRelatorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.khgSelecao.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.khgSelecao.Panel.ResumeLayout(False)
        Me.khgSelecao.Panel.PerformLayout()
        CType(Me.khgSelecao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.khgSelecao.ResumeLayout(False)
        CType(Me.imgSelecao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtDataFim As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDataIni As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblAData As System.Windows.Forms.Label
    Friend WithEvents lblPeriodo As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonGroupBox2 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents hdkRelVisitantes As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents khgSelecao As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents imgSelecao As System.Windows.Forms.PictureBox
    Friend WithEvents btnCancelar As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents btnGerar As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents imgRelatorio As System.Windows.Forms.PictureBox
End Class
