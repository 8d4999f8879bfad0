<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChamaRelatoriodepresenca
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
        Me.lblASetor = New System.Windows.Forms.Label
        Me.txtSetorFim = New System.Windows.Forms.TextBox
        Me.txtSetorIni = New System.Windows.Forms.TextBox
        Me.lblACodigo = New System.Windows.Forms.Label
        Me.lblAData = New System.Windows.Forms.Label
        Me.txtCodigoFim = New System.Windows.Forms.TextBox
        Me.txtCodigoIni = New System.Windows.Forms.TextBox
        Me.txtDataFim = New System.Windows.Forms.MaskedTextBox
        Me.dtpDataIni = New System.Windows.Forms.DateTimePicker
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.imgRelatorio = New System.Windows.Forms.PictureBox
        Me.btnCancelar = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.btnGerar = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.hdkRelPresencaDiaria = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.khgOrdem = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.CheckHorario = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.imgOrdem = New System.Windows.Forms.PictureBox
        Me.checkAlfabetica = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.khgSelecao = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.imgSelecao = New System.Windows.Forms.PictureBox
        Me.lblCodigo = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblPeriodo = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblSetor = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        CType(Me.imgRelatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.khgOrdem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.khgOrdem.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.khgOrdem.Panel.SuspendLayout()
        Me.khgOrdem.SuspendLayout()
        CType(Me.imgOrdem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.khgSelecao, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.khgSelecao.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.khgSelecao.Panel.SuspendLayout()
        Me.khgSelecao.SuspendLayout()
        CType(Me.imgSelecao, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblASetor
        '
        Me.lblASetor.AutoSize = True
        Me.lblASetor.BackColor = System.Drawing.Color.Transparent
        Me.lblASetor.Location = New System.Drawing.Point(181, 68)
        Me.lblASetor.Name = "lblASetor"
        Me.lblASetor.Size = New System.Drawing.Size(13, 13)
        Me.lblASetor.TabIndex = 41
        Me.lblASetor.Text = "a"
        '
        'txtSetorFim
        '
        Me.txtSetorFim.Location = New System.Drawing.Point(197, 65)
        Me.txtSetorFim.MaxLength = 6
        Me.txtSetorFim.Name = "txtSetorFim"
        Me.txtSetorFim.Size = New System.Drawing.Size(100, 20)
        Me.txtSetorFim.TabIndex = 3
        Me.txtSetorFim.Text = "999999"
        '
        'txtSetorIni
        '
        Me.txtSetorIni.Location = New System.Drawing.Point(79, 66)
        Me.txtSetorIni.MaxLength = 6
        Me.txtSetorIni.Name = "txtSetorIni"
        Me.txtSetorIni.Size = New System.Drawing.Size(100, 20)
        Me.txtSetorIni.TabIndex = 2
        Me.txtSetorIni.Text = "000001"
        '
        'lblACodigo
        '
        Me.lblACodigo.AutoSize = True
        Me.lblACodigo.BackColor = System.Drawing.Color.Transparent
        Me.lblACodigo.Location = New System.Drawing.Point(181, 29)
        Me.lblACodigo.Name = "lblACodigo"
        Me.lblACodigo.Size = New System.Drawing.Size(13, 13)
        Me.lblACodigo.TabIndex = 39
        Me.lblACodigo.Text = "a"
        '
        'lblAData
        '
        Me.lblAData.AutoSize = True
        Me.lblAData.BackColor = System.Drawing.Color.Transparent
        Me.lblAData.Location = New System.Drawing.Point(181, 111)
        Me.lblAData.Name = "lblAData"
        Me.lblAData.Size = New System.Drawing.Size(13, 13)
        Me.lblAData.TabIndex = 43
        Me.lblAData.Text = "a"
        '
        'txtCodigoFim
        '
        Me.txtCodigoFim.Location = New System.Drawing.Point(197, 25)
        Me.txtCodigoFim.MaxLength = 8
        Me.txtCodigoFim.Name = "txtCodigoFim"
        Me.txtCodigoFim.Size = New System.Drawing.Size(100, 20)
        Me.txtCodigoFim.TabIndex = 1
        Me.txtCodigoFim.Text = "99999999"
        '
        'txtCodigoIni
        '
        Me.txtCodigoIni.Location = New System.Drawing.Point(79, 25)
        Me.txtCodigoIni.MaxLength = 8
        Me.txtCodigoIni.Name = "txtCodigoIni"
        Me.txtCodigoIni.Size = New System.Drawing.Size(100, 20)
        Me.txtCodigoIni.TabIndex = 0
        Me.txtCodigoIni.Text = "00000001"
        '
        'txtDataFim
        '
        Me.txtDataFim.BackColor = System.Drawing.Color.White
        Me.txtDataFim.Location = New System.Drawing.Point(197, 108)
        Me.txtDataFim.Mask = "00/00/0000"
        Me.txtDataFim.Name = "txtDataFim"
        Me.txtDataFim.ReadOnly = True
        Me.txtDataFim.Size = New System.Drawing.Size(100, 20)
        Me.txtDataFim.TabIndex = 5
        Me.txtDataFim.ValidatingType = GetType(Date)
        '
        'dtpDataIni
        '
        Me.dtpDataIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataIni.Location = New System.Drawing.Point(79, 107)
        Me.dtpDataIni.Name = "dtpDataIni"
        Me.dtpDataIni.Size = New System.Drawing.Size(100, 20)
        Me.dtpDataIni.TabIndex = 4
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(-3, -4)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.ProgressBar1)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.imgRelatorio)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnCancelar)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnGerar)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnFechar)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.hdkRelPresencaDiaria)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.khgOrdem)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.khgSelecao)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(480, 399)
        Me.KryptonGroupBox1.TabIndex = 45
        Me.KryptonGroupBox1.Values.Heading = ""
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(147, 360)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(216, 23)
        Me.ProgressBar1.TabIndex = 151
        Me.ProgressBar1.Visible = False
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
        Me.btnCancelar.Location = New System.Drawing.Point(413, 363)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(53, 19)
        Me.btnCancelar.TabIndex = 3
        Me.btnCancelar.Values.Text = "Cancelar"
        '
        'btnGerar
        '
        Me.btnGerar.Location = New System.Drawing.Point(369, 363)
        Me.btnGerar.Name = "btnGerar"
        Me.btnGerar.Size = New System.Drawing.Size(38, 19)
        Me.btnGerar.TabIndex = 2
        Me.btnGerar.Values.Text = "Gerar"
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = CType(10, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.btnFechar.Location = New System.Drawing.Point(437, 13)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = CType(9, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 5
        Me.btnFechar.Values.Image = My.Resources.Resources.Close
        Me.btnFechar.Values.Text = ""
        '
        'hdkRelPresencaDiaria
        '
        Me.hdkRelPresencaDiaria.AutoSize = False
        Me.hdkRelPresencaDiaria.Location = New System.Drawing.Point(2, 1)
        Me.hdkRelPresencaDiaria.Name = "hdkRelPresencaDiaria"
        Me.hdkRelPresencaDiaria.PaletteMode = CType(8, ComponentFactory.Krypton.Toolkit.PaletteMode)
        Me.hdkRelPresencaDiaria.Size = New System.Drawing.Size(474, 52)
        Me.hdkRelPresencaDiaria.TabIndex = 4
        Me.hdkRelPresencaDiaria.Values.Description = ""
        Me.hdkRelPresencaDiaria.Values.Heading = "Relatórios de Presença Diaria"
        Me.hdkRelPresencaDiaria.Values.Image = My.Resources.Resources.custom_reports_icon
        '
        'khgOrdem
        '
        Me.khgOrdem.Location = New System.Drawing.Point(147, 232)
        Me.khgOrdem.Name = "khgOrdem"
        '
        'khgOrdem.Panel
        '
        Me.khgOrdem.Panel.Controls.Add(Me.CheckHorario)
        Me.khgOrdem.Panel.Controls.Add(Me.imgOrdem)
        Me.khgOrdem.Panel.Controls.Add(Me.checkAlfabetica)
        Me.khgOrdem.Size = New System.Drawing.Size(319, 123)
        Me.khgOrdem.TabIndex = 1
        Me.khgOrdem.ValuesPrimary.Heading = " Ordem"
        Me.khgOrdem.ValuesPrimary.Image = Nothing
        Me.khgOrdem.ValuesSecondary.Heading = ""
        '
        'CheckHorario
        '
        Me.CheckHorario.AccessibleDescription = ""
        Me.CheckHorario.AccessibleName = ""
        Me.CheckHorario.Checked = True
        Me.CheckHorario.Location = New System.Drawing.Point(79, 48)
        Me.CheckHorario.Name = "CheckHorario"
        Me.CheckHorario.Size = New System.Drawing.Size(118, 19)
        Me.CheckHorario.TabIndex = 1
        Me.CheckHorario.Values.Text = "Ordem por Horario"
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
        Me.checkAlfabetica.Location = New System.Drawing.Point(79, 24)
        Me.checkAlfabetica.Name = "checkAlfabetica"
        Me.checkAlfabetica.Size = New System.Drawing.Size(110, 19)
        Me.checkAlfabetica.TabIndex = 0
        Me.checkAlfabetica.Values.Text = "Ordem Alfabetica"
        '
        'khgSelecao
        '
        Me.khgSelecao.Location = New System.Drawing.Point(147, 59)
        Me.khgSelecao.Name = "khgSelecao"
        '
        'khgSelecao.Panel
        '
        Me.khgSelecao.Panel.Controls.Add(Me.imgSelecao)
        Me.khgSelecao.Panel.Controls.Add(Me.lblCodigo)
        Me.khgSelecao.Panel.Controls.Add(Me.lblPeriodo)
        Me.khgSelecao.Panel.Controls.Add(Me.lblACodigo)
        Me.khgSelecao.Panel.Controls.Add(Me.lblSetor)
        Me.khgSelecao.Panel.Controls.Add(Me.lblAData)
        Me.khgSelecao.Panel.Controls.Add(Me.txtSetorIni)
        Me.khgSelecao.Panel.Controls.Add(Me.txtSetorFim)
        Me.khgSelecao.Panel.Controls.Add(Me.dtpDataIni)
        Me.khgSelecao.Panel.Controls.Add(Me.txtCodigoFim)
        Me.khgSelecao.Panel.Controls.Add(Me.txtCodigoIni)
        Me.khgSelecao.Panel.Controls.Add(Me.txtDataFim)
        Me.khgSelecao.Panel.Controls.Add(Me.lblASetor)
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
        'lblCodigo
        '
        Me.lblCodigo.Location = New System.Drawing.Point(79, 5)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(47, 19)
        Me.lblCodigo.TabIndex = 47
        Me.lblCodigo.Values.Text = "Código"
        '
        'lblPeriodo
        '
        Me.lblPeriodo.Location = New System.Drawing.Point(79, 87)
        Me.lblPeriodo.Name = "lblPeriodo"
        Me.lblPeriodo.Size = New System.Drawing.Size(49, 19)
        Me.lblPeriodo.TabIndex = 49
        Me.lblPeriodo.Values.Text = "Periodo"
        '
        'lblSetor
        '
        Me.lblSetor.Location = New System.Drawing.Point(79, 46)
        Me.lblSetor.Name = "lblSetor"
        Me.lblSetor.Size = New System.Drawing.Size(37, 19)
        Me.lblSetor.TabIndex = 48
        Me.lblSetor.Values.Text = "Setor"
        '
        'ChamaRelatoriodepresenca
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(477, 392)
        Me.Controls.Add(Me.KryptonGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "ChamaRelatoriodepresenca"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatorio de Presença Diaria"
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        Me.KryptonGroupBox1.Panel.PerformLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        CType(Me.imgRelatorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.khgOrdem.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.khgOrdem.Panel.ResumeLayout(False)
        Me.khgOrdem.Panel.PerformLayout()
        CType(Me.khgOrdem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.khgOrdem.ResumeLayout(False)
        CType(Me.imgOrdem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.khgSelecao.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.khgSelecao.Panel.ResumeLayout(False)
        Me.khgSelecao.Panel.PerformLayout()
        CType(Me.khgSelecao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.khgSelecao.ResumeLayout(False)
        CType(Me.imgSelecao, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblASetor As System.Windows.Forms.Label
    Friend WithEvents txtSetorFim As System.Windows.Forms.TextBox
    Friend WithEvents txtSetorIni As System.Windows.Forms.TextBox
    Friend WithEvents lblACodigo As System.Windows.Forms.Label
    Friend WithEvents lblAData As System.Windows.Forms.Label
    Friend WithEvents txtCodigoFim As System.Windows.Forms.TextBox
    Friend WithEvents txtCodigoIni As System.Windows.Forms.TextBox
    Friend WithEvents txtDataFim As System.Windows.Forms.MaskedTextBox
    Friend WithEvents dtpDataIni As System.Windows.Forms.DateTimePicker
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblPeriodo As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblSetor As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblCodigo As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents CheckHorario As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents checkAlfabetica As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents khgSelecao As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents imgSelecao As System.Windows.Forms.PictureBox
    Friend WithEvents khgOrdem As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents imgOrdem As System.Windows.Forms.PictureBox
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents hdkRelPresencaDiaria As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents btnCancelar As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents btnGerar As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents imgRelatorio As System.Windows.Forms.PictureBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
End Class
