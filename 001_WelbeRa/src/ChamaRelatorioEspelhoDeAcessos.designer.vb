<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChamaRelatorioEspelhoDeAcessos
    Inherits System.Windows.Forms.Form

    'Form override dispose to clean up the component list.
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
        Me.lblPeriodo = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.btnCancelar = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.CheckEquipamento = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.lblSetor = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.checkData = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.lblCodigo = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtCodigoIni = New System.Windows.Forms.TextBox
        Me.txtCodigoFim = New System.Windows.Forms.TextBox
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.imgRelatorio = New System.Windows.Forms.PictureBox
        Me.btnGerar = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.khgSelecao = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.imgSelecao = New System.Windows.Forms.PictureBox
        Me.txtSetorFim = New System.Windows.Forms.TextBox
        Me.dtpDataIni = New System.Windows.Forms.DateTimePicker
        Me.dtpDataFim = New System.Windows.Forms.DateTimePicker
        Me.txtSetorIni = New System.Windows.Forms.TextBox
        Me.khgOrdem = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.imgOrdem = New System.Windows.Forms.PictureBox
        Me.checkAlfabetica = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.hdkRelEspelhoPresenca = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        CType(Me.imgRelatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.khgSelecao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.khgSelecao.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.khgSelecao.Panel.SuspendLayout()
        Me.khgSelecao.SuspendLayout()
        CType(Me.imgSelecao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.khgOrdem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.khgOrdem.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.khgOrdem.Panel.SuspendLayout()
        Me.khgOrdem.SuspendLayout()
        CType(Me.imgOrdem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPeriodo
        '
        Me.lblPeriodo.Location = New System.Drawing.Point(71, 82)
        Me.lblPeriodo.Name = "lblPeriodo"
        Me.lblPeriodo.Size = New System.Drawing.Size(49, 19)
        Me.lblPeriodo.TabIndex = 19
        Me.lblPeriodo.Values.Text = "Periodo"
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(413, 359)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(53, 19)
        Me.btnCancelar.TabIndex = 3
        Me.btnCancelar.Values.Text = "Cancelar"
        '
        'CheckEquipamento
        '
        Me.CheckEquipamento.Enabled = False
        Me.CheckEquipamento.Location = New System.Drawing.Point(83, 60)
        Me.CheckEquipamento.Name = "CheckEquipamento"
        Me.CheckEquipamento.Size = New System.Drawing.Size(153, 19)
        Me.CheckEquipamento.TabIndex = 2
        Me.CheckEquipamento.Values.Text = "Ordenar Por Equipamento"
        '
        'lblSetor
        '
        Me.lblSetor.Location = New System.Drawing.Point(71, 43)
        Me.lblSetor.Name = "lblSetor"
        Me.lblSetor.Size = New System.Drawing.Size(37, 19)
        Me.lblSetor.TabIndex = 18
        Me.lblSetor.Values.Text = "Setor"
        '
        'checkData
        '
        Me.checkData.Checked = True
        Me.checkData.Location = New System.Drawing.Point(83, 36)
        Me.checkData.Name = "checkData"
        Me.checkData.Size = New System.Drawing.Size(109, 19)
        Me.checkData.TabIndex = 1
        Me.checkData.Values.Text = "Ordenar por data"
        '
        'lblCodigo
        '
        Me.lblCodigo.Location = New System.Drawing.Point(71, 4)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(47, 19)
        Me.lblCodigo.TabIndex = 14
        Me.lblCodigo.Values.Text = "Código"
        '
        'txtCodigoIni
        '
        Me.txtCodigoIni.Location = New System.Drawing.Point(71, 23)
        Me.txtCodigoIni.MaxLength = 8
        Me.txtCodigoIni.Name = "txtCodigoIni"
        Me.txtCodigoIni.Size = New System.Drawing.Size(81, 20)
        Me.txtCodigoIni.TabIndex = 0
        Me.txtCodigoIni.Text = "00000001"
        '
        'txtCodigoFim
        '
        Me.txtCodigoFim.Location = New System.Drawing.Point(196, 23)
        Me.txtCodigoFim.MaxLength = 8
        Me.txtCodigoFim.Name = "txtCodigoFim"
        Me.txtCodigoFim.Size = New System.Drawing.Size(81, 20)
        Me.txtCodigoFim.TabIndex = 1
        Me.txtCodigoFim.Text = "99999999"
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(-3, -5)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.imgRelatorio)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnCancelar)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnGerar)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.khgSelecao)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.khgOrdem)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnFechar)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.hdkRelEspelhoPresenca)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(483, 400)
        Me.KryptonGroupBox1.TabIndex = 23
        Me.KryptonGroupBox1.Values.Heading = ""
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
        'btnGerar
        '
        Me.btnGerar.Location = New System.Drawing.Point(369, 359)
        Me.btnGerar.Name = "btnGerar"
        Me.btnGerar.Size = New System.Drawing.Size(38, 19)
        Me.btnGerar.TabIndex = 2
        Me.btnGerar.Values.Text = "Gerar"
        '
        'khgSelecao
        '
        Me.khgSelecao.Location = New System.Drawing.Point(147, 59)
        Me.khgSelecao.Name = "khgSelecao"
        '
        'khgSelecao.Panel
        '
        Me.khgSelecao.Panel.Controls.Add(Me.imgSelecao)
        Me.khgSelecao.Panel.Controls.Add(Me.txtCodigoFim)
        Me.khgSelecao.Panel.Controls.Add(Me.lblCodigo)
        Me.khgSelecao.Panel.Controls.Add(Me.txtCodigoIni)
        Me.khgSelecao.Panel.Controls.Add(Me.lblPeriodo)
        Me.khgSelecao.Panel.Controls.Add(Me.txtSetorFim)
        Me.khgSelecao.Panel.Controls.Add(Me.dtpDataIni)
        Me.khgSelecao.Panel.Controls.Add(Me.dtpDataFim)
        Me.khgSelecao.Panel.Controls.Add(Me.lblSetor)
        Me.khgSelecao.Panel.Controls.Add(Me.txtSetorIni)
        Me.khgSelecao.Size = New System.Drawing.Size(319, 165)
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
        'txtSetorFim
        '
        Me.txtSetorFim.Location = New System.Drawing.Point(196, 62)
        Me.txtSetorFim.MaxLength = 6
        Me.txtSetorFim.Name = "txtSetorFim"
        Me.txtSetorFim.Size = New System.Drawing.Size(81, 20)
        Me.txtSetorFim.TabIndex = 3
        Me.txtSetorFim.Text = "999999"
        '
        'dtpDataIni
        '
        Me.dtpDataIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataIni.Location = New System.Drawing.Point(71, 101)
        Me.dtpDataIni.Name = "dtpDataIni"
        Me.dtpDataIni.Size = New System.Drawing.Size(86, 20)
        Me.dtpDataIni.TabIndex = 4
        '
        'dtpDataFim
        '
        Me.dtpDataFim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataFim.Location = New System.Drawing.Point(196, 101)
        Me.dtpDataFim.Name = "dtpDataFim"
        Me.dtpDataFim.Size = New System.Drawing.Size(86, 20)
        Me.dtpDataFim.TabIndex = 5
        '
        'txtSetorIni
        '
        Me.txtSetorIni.Location = New System.Drawing.Point(71, 62)
        Me.txtSetorIni.MaxLength = 6
        Me.txtSetorIni.Name = "txtSetorIni"
        Me.txtSetorIni.Size = New System.Drawing.Size(81, 20)
        Me.txtSetorIni.TabIndex = 2
        Me.txtSetorIni.Text = "000001"
        '
        'khgOrdem
        '
        Me.khgOrdem.Location = New System.Drawing.Point(147, 230)
        Me.khgOrdem.Name = "khgOrdem"
        '
        'khgOrdem.Panel
        '
        Me.khgOrdem.Panel.Controls.Add(Me.CheckEquipamento)
        Me.khgOrdem.Panel.Controls.Add(Me.imgOrdem)
        Me.khgOrdem.Panel.Controls.Add(Me.checkData)
        Me.khgOrdem.Panel.Controls.Add(Me.checkAlfabetica)
        Me.khgOrdem.Size = New System.Drawing.Size(319, 123)
        Me.khgOrdem.TabIndex = 1
        Me.khgOrdem.ValuesPrimary.Heading = " Ordem"
        Me.khgOrdem.ValuesPrimary.Image = Nothing
        Me.khgOrdem.ValuesSecondary.Heading = ""
        '
        'imgOrdem
        '
        Me.imgOrdem.BackColor = System.Drawing.Color.Transparent
        Me.imgOrdem.Image = My.Resources.Resources.Mimetypes_x_office_address_book_icon
        Me.imgOrdem.Location = New System.Drawing.Point(11, 17)
        Me.imgOrdem.Name = "imgOrdem"
        Me.imgOrdem.Size = New System.Drawing.Size(51, 57)
        Me.imgOrdem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgOrdem.TabIndex = 33
        Me.imgOrdem.TabStop = False
        '
        'checkAlfabetica
        '
        Me.checkAlfabetica.Enabled = False
        Me.checkAlfabetica.Location = New System.Drawing.Point(83, 11)
        Me.checkAlfabetica.Name = "checkAlfabetica"
        Me.checkAlfabetica.Size = New System.Drawing.Size(110, 19)
        Me.checkAlfabetica.TabIndex = 0
        Me.checkAlfabetica.Values.Text = "Ordem Alfabetica"
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorOverflow
        Me.btnFechar.Location = New System.Drawing.Point(437, 13)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 5
        Me.btnFechar.Values.Image = My.Resources.Resources.Close
        Me.btnFechar.Values.Text = ""
        '
        'hdkRelEspelhoPresenca
        '
        Me.hdkRelEspelhoPresenca.AutoSize = False
        Me.hdkRelEspelhoPresenca.Location = New System.Drawing.Point(-2, 1)
        Me.hdkRelEspelhoPresenca.Name = "hdkRelEspelhoPresenca"
        Me.hdkRelEspelhoPresenca.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.hdkRelEspelhoPresenca.Size = New System.Drawing.Size(566, 52)
        Me.hdkRelEspelhoPresenca.TabIndex = 4
        Me.hdkRelEspelhoPresenca.Values.Description = ""
        Me.hdkRelEspelhoPresenca.Values.Heading = "Espelho de Presença"
        Me.hdkRelEspelhoPresenca.Values.Image = My.Resources.Resources.custom_reports_icon
        '
        'ChamaRelatorioEspelhoDeAcessos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(473, 393)
        Me.Controls.Add(Me.KryptonGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "ChamaRelatorioEspelhoDeAcessos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ChamaRelatorioEspelhoDeAcessos"
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        Me.KryptonGroupBox1.Panel.PerformLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        CType(Me.imgRelatorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.khgSelecao.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.khgSelecao.Panel.ResumeLayout(False)
        Me.khgSelecao.Panel.PerformLayout()
        CType(Me.khgSelecao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.khgSelecao.ResumeLayout(False)
        CType(Me.imgSelecao, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.khgOrdem.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.khgOrdem.Panel.ResumeLayout(False)
        Me.khgOrdem.Panel.PerformLayout()
        CType(Me.khgOrdem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.khgOrdem.ResumeLayout(False)
        CType(Me.imgOrdem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgSelecao As System.Windows.Forms.PictureBox
    Friend WithEvents lblPeriodo As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents btnCancelar As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents CheckEquipamento As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents lblSetor As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents imgOrdem As System.Windows.Forms.PictureBox
    Friend WithEvents imgRelatorio As System.Windows.Forms.PictureBox
    Friend WithEvents checkData As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents lblCodigo As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtCodigoIni As System.Windows.Forms.TextBox
    Friend WithEvents txtCodigoFim As System.Windows.Forms.TextBox
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents btnGerar As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents khgSelecao As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents txtSetorFim As System.Windows.Forms.TextBox
    Friend WithEvents dtpDataIni As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDataFim As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtSetorIni As System.Windows.Forms.TextBox
    Friend WithEvents khgOrdem As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents checkAlfabetica As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents hdkRelEspelhoPresenca As ComponentFactory.Krypton.Toolkit.KryptonHeader
End Class
