<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChamaRelatorioTotalRefeitorioFunc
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
        Me.pnlKRefTotalFunc = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.KryptonHeaderGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.rdbDetalhado = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.rdbTotalizado = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.chkFuncPorPagina = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.khgOrdem = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.imgOrdem = New System.Windows.Forms.PictureBox
        Me.checkCodigo = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.checkAlfabetica = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.khgSelecao = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.txtSetorIni = New System.Windows.Forms.TextBox
        Me.txtCodigoIni = New System.Windows.Forms.TextBox
        Me.dtpDataIni = New System.Windows.Forms.DateTimePicker
        Me.txtCodigoFim = New System.Windows.Forms.TextBox
        Me.lblCodigo = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblPeriodo = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtSetorFim = New System.Windows.Forms.TextBox
        Me.lblSetor = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.dtpDataFim = New System.Windows.Forms.DateTimePicker
        Me.imgSelecao = New System.Windows.Forms.PictureBox
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnGerar = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.imgRelatorio = New System.Windows.Forms.PictureBox
        Me.hdKTotalRefFunc = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.btnCancelar = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.KryptonRadioButton1 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.KryptonRadioButton2 = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        CType(Me.pnlKRefTotalFunc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKRefTotalFunc.SuspendLayout()
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup1.Panel.SuspendLayout()
        Me.KryptonHeaderGroup1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.imgRelatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlKRefTotalFunc
        '
        Me.pnlKRefTotalFunc.Controls.Add(Me.KryptonHeaderGroup1)
        Me.pnlKRefTotalFunc.Controls.Add(Me.khgOrdem)
        Me.pnlKRefTotalFunc.Controls.Add(Me.khgSelecao)
        Me.pnlKRefTotalFunc.Controls.Add(Me.btnFechar)
        Me.pnlKRefTotalFunc.Controls.Add(Me.btnGerar)
        Me.pnlKRefTotalFunc.Controls.Add(Me.imgRelatorio)
        Me.pnlKRefTotalFunc.Controls.Add(Me.hdKTotalRefFunc)
        Me.pnlKRefTotalFunc.Controls.Add(Me.btnCancelar)
        Me.pnlKRefTotalFunc.Location = New System.Drawing.Point(-4, -6)
        Me.pnlKRefTotalFunc.Name = "pnlKRefTotalFunc"
        Me.pnlKRefTotalFunc.Size = New System.Drawing.Size(496, 535)
        Me.pnlKRefTotalFunc.TabIndex = 0
        '
        'KryptonHeaderGroup1
        '
        Me.KryptonHeaderGroup1.Location = New System.Drawing.Point(156, 376)
        Me.KryptonHeaderGroup1.Name = "KryptonHeaderGroup1"
        '
        'KryptonHeaderGroup1.Panel
        '
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.rdbDetalhado)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.rdbTotalizado)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.chkFuncPorPagina)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.PictureBox2)
        Me.KryptonHeaderGroup1.Size = New System.Drawing.Size(319, 112)
        Me.KryptonHeaderGroup1.TabIndex = 159
        Me.KryptonHeaderGroup1.ValuesPrimary.Heading = "Opções"
        Me.KryptonHeaderGroup1.ValuesPrimary.Image = Nothing
        Me.KryptonHeaderGroup1.ValuesSecondary.Heading = ""
        '
        'rdbDetalhado
        '
        Me.rdbDetalhado.Checked = True
        Me.rdbDetalhado.Location = New System.Drawing.Point(72, 11)
        Me.rdbDetalhado.Name = "rdbDetalhado"
        Me.rdbDetalhado.Size = New System.Drawing.Size(79, 20)
        Me.rdbDetalhado.TabIndex = 36
        Me.rdbDetalhado.Values.Text = "Detalhado"
        '
        'rdbTotalizado
        '
        Me.rdbTotalizado.Location = New System.Drawing.Point(207, 11)
        Me.rdbTotalizado.Name = "rdbTotalizado"
        Me.rdbTotalizado.Size = New System.Drawing.Size(79, 20)
        Me.rdbTotalizado.TabIndex = 35
        Me.rdbTotalizado.Values.Text = "Totalizado"
        '
        'chkFuncPorPagina
        '
        Me.chkFuncPorPagina.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkFuncPorPagina.Location = New System.Drawing.Point(72, 48)
        Me.chkFuncPorPagina.Name = "chkFuncPorPagina"
        Me.chkFuncPorPagina.Size = New System.Drawing.Size(170, 20)
        Me.chkFuncPorPagina.TabIndex = 34
        Me.chkFuncPorPagina.Text = "Um funcionário por página"
        Me.chkFuncPorPagina.Values.Text = "Um funcionário por página"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = Global.WelbeRa.My.Resources.Resources.Mimetypes_x_office_address_book_icon
        Me.PictureBox2.Location = New System.Drawing.Point(11, 11)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(51, 57)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 33
        Me.PictureBox2.TabStop = False
        '
        'khgOrdem
        '
        Me.khgOrdem.Location = New System.Drawing.Point(156, 258)
        Me.khgOrdem.Name = "khgOrdem"
        '
        'khgOrdem.Panel
        '
        Me.khgOrdem.Panel.Controls.Add(Me.imgOrdem)
        Me.khgOrdem.Panel.Controls.Add(Me.checkCodigo)
        Me.khgOrdem.Panel.Controls.Add(Me.checkAlfabetica)
        Me.khgOrdem.Size = New System.Drawing.Size(319, 112)
        Me.khgOrdem.TabIndex = 1
        Me.khgOrdem.ValuesPrimary.Heading = " Ordem"
        Me.khgOrdem.ValuesPrimary.Image = Nothing
        Me.khgOrdem.ValuesSecondary.Heading = ""
        '
        'imgOrdem
        '
        Me.imgOrdem.BackColor = System.Drawing.Color.Transparent
        Me.imgOrdem.Image = Global.WelbeRa.My.Resources.Resources.Mimetypes_x_office_address_book_icon
        Me.imgOrdem.Location = New System.Drawing.Point(11, 11)
        Me.imgOrdem.Name = "imgOrdem"
        Me.imgOrdem.Size = New System.Drawing.Size(51, 57)
        Me.imgOrdem.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgOrdem.TabIndex = 33
        Me.imgOrdem.TabStop = False
        '
        'checkCodigo
        '
        Me.checkCodigo.Checked = True
        Me.checkCodigo.Location = New System.Drawing.Point(82, 11)
        Me.checkCodigo.Name = "checkCodigo"
        Me.checkCodigo.Size = New System.Drawing.Size(131, 20)
        Me.checkCodigo.TabIndex = 0
        Me.checkCodigo.Values.Text = "Ordenar por código"
        '
        'checkAlfabetica
        '
        Me.checkAlfabetica.Location = New System.Drawing.Point(82, 49)
        Me.checkAlfabetica.Name = "checkAlfabetica"
        Me.checkAlfabetica.Size = New System.Drawing.Size(116, 20)
        Me.checkAlfabetica.TabIndex = 1
        Me.checkAlfabetica.Values.Text = "Ordem alfabética"
        '
        'khgSelecao
        '
        Me.khgSelecao.Location = New System.Drawing.Point(156, 64)
        Me.khgSelecao.Name = "khgSelecao"
        '
        'khgSelecao.Panel
        '
        Me.khgSelecao.Panel.Controls.Add(Me.txtSetorIni)
        Me.khgSelecao.Panel.Controls.Add(Me.txtCodigoIni)
        Me.khgSelecao.Panel.Controls.Add(Me.dtpDataIni)
        Me.khgSelecao.Panel.Controls.Add(Me.txtCodigoFim)
        Me.khgSelecao.Panel.Controls.Add(Me.lblCodigo)
        Me.khgSelecao.Panel.Controls.Add(Me.lblPeriodo)
        Me.khgSelecao.Panel.Controls.Add(Me.txtSetorFim)
        Me.khgSelecao.Panel.Controls.Add(Me.lblSetor)
        Me.khgSelecao.Panel.Controls.Add(Me.dtpDataFim)
        Me.khgSelecao.Panel.Controls.Add(Me.imgSelecao)
        Me.khgSelecao.Size = New System.Drawing.Size(319, 185)
        Me.khgSelecao.TabIndex = 0
        Me.khgSelecao.ValuesPrimary.Heading = " Seleção"
        Me.khgSelecao.ValuesPrimary.Image = Nothing
        Me.khgSelecao.ValuesSecondary.Heading = ""
        '
        'txtSetorIni
        '
        Me.txtSetorIni.Location = New System.Drawing.Point(82, 113)
        Me.txtSetorIni.MaxLength = 6
        Me.txtSetorIni.Name = "txtSetorIni"
        Me.txtSetorIni.Size = New System.Drawing.Size(81, 20)
        Me.txtSetorIni.TabIndex = 4
        Me.txtSetorIni.Text = "000001"
        '
        'txtCodigoIni
        '
        Me.txtCodigoIni.Location = New System.Drawing.Point(82, 74)
        Me.txtCodigoIni.MaxLength = 8
        Me.txtCodigoIni.Name = "txtCodigoIni"
        Me.txtCodigoIni.Size = New System.Drawing.Size(81, 20)
        Me.txtCodigoIni.TabIndex = 2
        Me.txtCodigoIni.Text = "00000001"
        '
        'dtpDataIni
        '
        Me.dtpDataIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataIni.Location = New System.Drawing.Point(82, 29)
        Me.dtpDataIni.Name = "dtpDataIni"
        Me.dtpDataIni.Size = New System.Drawing.Size(86, 20)
        Me.dtpDataIni.TabIndex = 0
        '
        'txtCodigoFim
        '
        Me.txtCodigoFim.Location = New System.Drawing.Point(207, 74)
        Me.txtCodigoFim.MaxLength = 8
        Me.txtCodigoFim.Name = "txtCodigoFim"
        Me.txtCodigoFim.Size = New System.Drawing.Size(81, 20)
        Me.txtCodigoFim.TabIndex = 3
        Me.txtCodigoFim.Text = "99999999"
        '
        'lblCodigo
        '
        Me.lblCodigo.Location = New System.Drawing.Point(82, 55)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(50, 20)
        Me.lblCodigo.TabIndex = 39
        Me.lblCodigo.Values.Text = "Código"
        '
        'lblPeriodo
        '
        Me.lblPeriodo.Location = New System.Drawing.Point(82, 10)
        Me.lblPeriodo.Name = "lblPeriodo"
        Me.lblPeriodo.Size = New System.Drawing.Size(53, 20)
        Me.lblPeriodo.TabIndex = 41
        Me.lblPeriodo.Values.Text = "Periodo"
        '
        'txtSetorFim
        '
        Me.txtSetorFim.Location = New System.Drawing.Point(207, 113)
        Me.txtSetorFim.MaxLength = 6
        Me.txtSetorFim.Name = "txtSetorFim"
        Me.txtSetorFim.Size = New System.Drawing.Size(81, 20)
        Me.txtSetorFim.TabIndex = 5
        Me.txtSetorFim.Text = "999999"
        '
        'lblSetor
        '
        Me.lblSetor.Location = New System.Drawing.Point(82, 94)
        Me.lblSetor.Name = "lblSetor"
        Me.lblSetor.Size = New System.Drawing.Size(39, 20)
        Me.lblSetor.TabIndex = 40
        Me.lblSetor.Values.Text = "Setor"
        '
        'dtpDataFim
        '
        Me.dtpDataFim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataFim.Location = New System.Drawing.Point(207, 29)
        Me.dtpDataFim.Name = "dtpDataFim"
        Me.dtpDataFim.Size = New System.Drawing.Size(86, 20)
        Me.dtpDataFim.TabIndex = 1
        '
        'imgSelecao
        '
        Me.imgSelecao.BackColor = System.Drawing.Color.Transparent
        Me.imgSelecao.Image = Global.WelbeRa.My.Resources.Resources.contacts_icon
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
        Me.btnFechar.Location = New System.Drawing.Point(441, 17)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 5
        Me.btnFechar.Values.Image = Global.WelbeRa.My.Resources.Resources.Close
        Me.btnFechar.Values.Text = ""
        '
        'btnGerar
        '
        Me.btnGerar.Location = New System.Drawing.Point(374, 500)
        Me.btnGerar.Name = "btnGerar"
        Me.btnGerar.Size = New System.Drawing.Size(40, 20)
        Me.btnGerar.TabIndex = 2
        Me.btnGerar.Values.Text = "Gerar"
        '
        'imgRelatorio
        '
        Me.imgRelatorio.BackColor = System.Drawing.Color.Transparent
        Me.imgRelatorio.Image = Global.WelbeRa.My.Resources.Resources.custom_reports_icon1
        Me.imgRelatorio.Location = New System.Drawing.Point(16, 64)
        Me.imgRelatorio.Name = "imgRelatorio"
        Me.imgRelatorio.Size = New System.Drawing.Size(128, 128)
        Me.imgRelatorio.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgRelatorio.TabIndex = 158
        Me.imgRelatorio.TabStop = False
        '
        'hdKTotalRefFunc
        '
        Me.hdKTotalRefFunc.AutoSize = False
        Me.hdKTotalRefFunc.Location = New System.Drawing.Point(4, 6)
        Me.hdKTotalRefFunc.Name = "hdKTotalRefFunc"
        Me.hdKTotalRefFunc.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.hdKTotalRefFunc.Size = New System.Drawing.Size(566, 52)
        Me.hdKTotalRefFunc.TabIndex = 4
        Me.hdKTotalRefFunc.Values.Description = ""
        Me.hdKTotalRefFunc.Values.Heading = "Total Por Funcionários"
        Me.hdKTotalRefFunc.Values.Image = Global.WelbeRa.My.Resources.Resources.custom_reports_icon
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(418, 500)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(57, 20)
        Me.btnCancelar.TabIndex = 3
        Me.btnCancelar.Values.Text = "Cancelar"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = Global.WelbeRa.My.Resources.Resources.Mimetypes_x_office_address_book_icon
        Me.PictureBox1.Location = New System.Drawing.Point(11, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(51, 57)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 33
        Me.PictureBox1.TabStop = False
        '
        'KryptonRadioButton1
        '
        Me.KryptonRadioButton1.Checked = True
        Me.KryptonRadioButton1.Location = New System.Drawing.Point(82, 11)
        Me.KryptonRadioButton1.Name = "KryptonRadioButton1"
        Me.KryptonRadioButton1.Size = New System.Drawing.Size(131, 20)
        Me.KryptonRadioButton1.TabIndex = 0
        Me.KryptonRadioButton1.Values.Text = "Ordenar por código"
        '
        'KryptonRadioButton2
        '
        Me.KryptonRadioButton2.Location = New System.Drawing.Point(82, 49)
        Me.KryptonRadioButton2.Name = "KryptonRadioButton2"
        Me.KryptonRadioButton2.Size = New System.Drawing.Size(116, 20)
        Me.KryptonRadioButton2.TabIndex = 1
        Me.KryptonRadioButton2.Values.Text = "Ordem alfabética"
        '
        'ChamaRelatorioTotalRefeitorioFunc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(485, 526)
        Me.Controls.Add(Me.pnlKRefTotalFunc)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "ChamaRelatorioTotalRefeitorioFunc"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ChamaRelatorioTotalRefeitorioFunc"
        CType(Me.pnlKRefTotalFunc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKRefTotalFunc.ResumeLayout(False)
        Me.pnlKRefTotalFunc.PerformLayout()
        CType(Me.KryptonHeaderGroup1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.Panel.ResumeLayout(False)
        Me.KryptonHeaderGroup1.Panel.PerformLayout()
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.imgRelatorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlKRefTotalFunc As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnGerar As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents imgRelatorio As System.Windows.Forms.PictureBox
    Friend WithEvents hdKTotalRefFunc As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents btnCancelar As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents khgSelecao As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents imgSelecao As System.Windows.Forms.PictureBox
    Friend WithEvents txtCodigoFim As System.Windows.Forms.TextBox
    Friend WithEvents lblCodigo As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtCodigoIni As System.Windows.Forms.TextBox
    Friend WithEvents lblPeriodo As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtSetorFim As System.Windows.Forms.TextBox
    Friend WithEvents dtpDataIni As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblSetor As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtSetorIni As System.Windows.Forms.TextBox
    Friend WithEvents dtpDataFim As System.Windows.Forms.DateTimePicker
    Friend WithEvents khgOrdem As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents imgOrdem As System.Windows.Forms.PictureBox
    Friend WithEvents checkCodigo As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents checkAlfabetica As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents KryptonHeaderGroup1 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents chkFuncPorPagina As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents KryptonRadioButton1 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents KryptonRadioButton2 As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rdbDetalhado As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rdbTotalizado As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
End Class
