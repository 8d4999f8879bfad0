<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChamaRelatorioTotalRefeicoes
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btCancelar = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.btnGerar = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.khgSelecao = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.dtpDataIni = New System.Windows.Forms.DateTimePicker()
        Me.txtSetorIni = New System.Windows.Forms.TextBox()
        Me.txtCodigoFim = New System.Windows.Forms.TextBox()
        Me.txtCodigoIni = New System.Windows.Forms.TextBox()
        Me.imgSelecao = New System.Windows.Forms.PictureBox()
        Me.lblCodigo = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblPeriodo = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.txtSetorFim = New System.Windows.Forms.TextBox()
        Me.dtpDataFim = New System.Windows.Forms.DateTimePicker()
        Me.lblSetor = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.khgOrdem = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.chkAmbos = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.chkFuncionarios = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.chkVisitante = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.checkSetor = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.imgOrdem = New System.Windows.Forms.PictureBox()
        Me.checkCodigo = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.checkAlfabetica = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.hdKRelRefeitorio = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.imgRelatorio = New System.Windows.Forms.PictureBox()
        Me.pnlKRefeitorio = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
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
        CType(Me.imgRelatorio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlKRefeitorio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKRefeitorio.SuspendLayout()
        Me.SuspendLayout()
        '
        'btCancelar
        '
        Me.btCancelar.Location = New System.Drawing.Point(417, 365)
        Me.btCancelar.Name = "btCancelar"
        Me.btCancelar.Size = New System.Drawing.Size(57, 20)
        Me.btCancelar.TabIndex = 3
        Me.btCancelar.Values.Text = "Cancelar"
        '
        'btnGerar
        '
        Me.btnGerar.Location = New System.Drawing.Point(373, 365)
        Me.btnGerar.Name = "btnGerar"
        Me.btnGerar.Size = New System.Drawing.Size(40, 20)
        Me.btnGerar.TabIndex = 2
        Me.btnGerar.Values.Text = "Gerar"
        '
        'khgSelecao
        '
        Me.khgSelecao.Location = New System.Drawing.Point(153, 64)
        Me.khgSelecao.Name = "khgSelecao"
        '
        'khgSelecao.Panel
        '
        Me.khgSelecao.Panel.Controls.Add(Me.dtpDataIni)
        Me.khgSelecao.Panel.Controls.Add(Me.txtSetorIni)
        Me.khgSelecao.Panel.Controls.Add(Me.txtCodigoFim)
        Me.khgSelecao.Panel.Controls.Add(Me.txtCodigoIni)
        Me.khgSelecao.Panel.Controls.Add(Me.imgSelecao)
        Me.khgSelecao.Panel.Controls.Add(Me.lblCodigo)
        Me.khgSelecao.Panel.Controls.Add(Me.lblPeriodo)
        Me.khgSelecao.Panel.Controls.Add(Me.txtSetorFim)
        Me.khgSelecao.Panel.Controls.Add(Me.dtpDataFim)
        Me.khgSelecao.Panel.Controls.Add(Me.lblSetor)
        Me.khgSelecao.Size = New System.Drawing.Size(319, 165)
        Me.khgSelecao.TabIndex = 0
        Me.khgSelecao.ValuesPrimary.Heading = " Seleção"
        Me.khgSelecao.ValuesPrimary.Image = Nothing
        Me.khgSelecao.ValuesSecondary.Heading = ""
        '
        'dtpDataIni
        '
        Me.dtpDataIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataIni.Location = New System.Drawing.Point(71, 101)
        Me.dtpDataIni.Name = "dtpDataIni"
        Me.dtpDataIni.Size = New System.Drawing.Size(86, 20)
        Me.dtpDataIni.TabIndex = 4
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
        'txtCodigoFim
        '
        Me.txtCodigoFim.Location = New System.Drawing.Point(196, 23)
        Me.txtCodigoFim.MaxLength = 8
        Me.txtCodigoFim.Name = "txtCodigoFim"
        Me.txtCodigoFim.Size = New System.Drawing.Size(81, 20)
        Me.txtCodigoFim.TabIndex = 1
        Me.txtCodigoFim.Text = "99999999"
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
        Me.lblCodigo.Location = New System.Drawing.Point(71, 4)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(50, 20)
        Me.lblCodigo.TabIndex = 14
        Me.lblCodigo.Values.Text = "Código"
        '
        'lblPeriodo
        '
        Me.lblPeriodo.Location = New System.Drawing.Point(71, 82)
        Me.lblPeriodo.Name = "lblPeriodo"
        Me.lblPeriodo.Size = New System.Drawing.Size(53, 20)
        Me.lblPeriodo.TabIndex = 19
        Me.lblPeriodo.Values.Text = "Periodo"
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
        'dtpDataFim
        '
        Me.dtpDataFim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataFim.Location = New System.Drawing.Point(196, 101)
        Me.dtpDataFim.Name = "dtpDataFim"
        Me.dtpDataFim.Size = New System.Drawing.Size(86, 20)
        Me.dtpDataFim.TabIndex = 5
        '
        'lblSetor
        '
        Me.lblSetor.Location = New System.Drawing.Point(71, 43)
        Me.lblSetor.Name = "lblSetor"
        Me.lblSetor.Size = New System.Drawing.Size(39, 20)
        Me.lblSetor.TabIndex = 18
        Me.lblSetor.Values.Text = "Setor"
        '
        'khgOrdem
        '
        Me.khgOrdem.Location = New System.Drawing.Point(151, 236)
        Me.khgOrdem.Name = "khgOrdem"
        '
        'khgOrdem.Panel
        '
        Me.khgOrdem.Panel.Controls.Add(Me.chkAmbos)
        Me.khgOrdem.Panel.Controls.Add(Me.chkFuncionarios)
        Me.khgOrdem.Panel.Controls.Add(Me.chkVisitante)
        Me.khgOrdem.Panel.Controls.Add(Me.checkSetor)
        Me.khgOrdem.Panel.Controls.Add(Me.imgOrdem)
        Me.khgOrdem.Panel.Controls.Add(Me.checkCodigo)
        Me.khgOrdem.Panel.Controls.Add(Me.checkAlfabetica)
        Me.khgOrdem.Size = New System.Drawing.Size(319, 123)
        Me.khgOrdem.TabIndex = 1
        Me.khgOrdem.ValuesPrimary.Heading = " Ordem"
        Me.khgOrdem.ValuesPrimary.Image = Nothing
        Me.khgOrdem.ValuesSecondary.Heading = ""
        '
        'chkAmbos
        '
        Me.chkAmbos.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkAmbos.Location = New System.Drawing.Point(208, 60)
        Me.chkAmbos.Name = "chkAmbos"
        Me.chkAmbos.Size = New System.Drawing.Size(62, 20)
        Me.chkAmbos.TabIndex = 36
        Me.chkAmbos.Text = "Ambos"
        Me.chkAmbos.Values.Text = "Ambos"
        Me.chkAmbos.Visible = False
        '
        'chkFuncionarios
        '
        Me.chkFuncionarios.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkFuncionarios.Location = New System.Drawing.Point(208, 11)
        Me.chkFuncionarios.Name = "chkFuncionarios"
        Me.chkFuncionarios.Size = New System.Drawing.Size(93, 20)
        Me.chkFuncionarios.TabIndex = 35
        Me.chkFuncionarios.Text = "Funcionários"
        Me.chkFuncionarios.Values.Text = "Funcionários"
        Me.chkFuncionarios.Visible = False
        '
        'chkVisitante
        '
        Me.chkVisitante.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkVisitante.Location = New System.Drawing.Point(208, 36)
        Me.chkVisitante.Name = "chkVisitante"
        Me.chkVisitante.Size = New System.Drawing.Size(76, 20)
        Me.chkVisitante.TabIndex = 34
        Me.chkVisitante.Text = "Visitantes"
        Me.chkVisitante.Values.Text = "Visitantes"
        Me.chkVisitante.Visible = False
        '
        'checkSetor
        '
        Me.checkSetor.Location = New System.Drawing.Point(71, 60)
        Me.checkSetor.Name = "checkSetor"
        Me.checkSetor.Size = New System.Drawing.Size(120, 20)
        Me.checkSetor.TabIndex = 2
        Me.checkSetor.Values.Text = "Ordenar por setor"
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
        'checkCodigo
        '
        Me.checkCodigo.Checked = True
        Me.checkCodigo.Location = New System.Drawing.Point(71, 36)
        Me.checkCodigo.Name = "checkCodigo"
        Me.checkCodigo.Size = New System.Drawing.Size(131, 20)
        Me.checkCodigo.TabIndex = 1
        Me.checkCodigo.Values.Text = "Ordenar por código"
        '
        'checkAlfabetica
        '
        Me.checkAlfabetica.Location = New System.Drawing.Point(71, 11)
        Me.checkAlfabetica.Name = "checkAlfabetica"
        Me.checkAlfabetica.Size = New System.Drawing.Size(116, 20)
        Me.checkAlfabetica.TabIndex = 0
        Me.checkAlfabetica.Values.Text = "Ordem alfabética"
        '
        'hdKRelRefeitorio
        '
        Me.hdKRelRefeitorio.AutoSize = False
        Me.hdKRelRefeitorio.Location = New System.Drawing.Point(4, 6)
        Me.hdKRelRefeitorio.Name = "hdKRelRefeitorio"
        Me.hdKRelRefeitorio.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.hdKRelRefeitorio.Size = New System.Drawing.Size(566, 52)
        Me.hdKRelRefeitorio.TabIndex = 4
        Me.hdKRelRefeitorio.Values.Description = ""
        Me.hdKRelRefeitorio.Values.Heading = "Desjejum"
        Me.hdKRelRefeitorio.Values.Image = My.Resources.Resources.custom_reports_icon
        '
        'imgRelatorio
        '
        Me.imgRelatorio.BackColor = System.Drawing.Color.Transparent
        Me.imgRelatorio.Image = My.Resources.Resources.custom_reports_icon1
        Me.imgRelatorio.Location = New System.Drawing.Point(19, 64)
        Me.imgRelatorio.Name = "imgRelatorio"
        Me.imgRelatorio.Size = New System.Drawing.Size(128, 128)
        Me.imgRelatorio.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgRelatorio.TabIndex = 158
        Me.imgRelatorio.TabStop = False
        '
        'pnlKRefeitorio
        '
        Me.pnlKRefeitorio.Controls.Add(Me.btnFechar)
        Me.pnlKRefeitorio.Controls.Add(Me.btnGerar)
        Me.pnlKRefeitorio.Controls.Add(Me.imgRelatorio)
        Me.pnlKRefeitorio.Controls.Add(Me.hdKRelRefeitorio)
        Me.pnlKRefeitorio.Controls.Add(Me.btCancelar)
        Me.pnlKRefeitorio.Controls.Add(Me.khgOrdem)
        Me.pnlKRefeitorio.Controls.Add(Me.khgSelecao)
        Me.pnlKRefeitorio.Location = New System.Drawing.Point(-7, -6)
        Me.pnlKRefeitorio.Name = "pnlKRefeitorio"
        Me.pnlKRefeitorio.Size = New System.Drawing.Size(496, 428)
        Me.pnlKRefeitorio.TabIndex = 0
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorMini
        Me.btnFechar.Location = New System.Drawing.Point(441, 17)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 5
        Me.btnFechar.Values.Image = My.Resources.Resources.Close
        Me.btnFechar.Values.Text = ""
        '
        'ChamaRelatorioTotalRefeicoes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(479, 392)
        Me.Controls.Add(Me.pnlKRefeitorio)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(479, 392)
        Me.MinimumSize = New System.Drawing.Size(479, 392)
        Me.Name = "ChamaRelatorioTotalRefeicoes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ChamaRelatorioRefeitorio"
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
        CType(Me.imgRelatorio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlKRefeitorio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKRefeitorio.ResumeLayout(False)
        Me.pnlKRefeitorio.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgRelatorio As System.Windows.Forms.PictureBox
    Friend WithEvents btCancelar As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents btnGerar As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents khgSelecao As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents imgSelecao As System.Windows.Forms.PictureBox
    Friend WithEvents txtCodigoFim As System.Windows.Forms.TextBox
    Friend WithEvents lblCodigo As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtCodigoIni As System.Windows.Forms.TextBox
    Friend WithEvents lblPeriodo As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtSetorFim As System.Windows.Forms.TextBox
    Friend WithEvents dtpDataIni As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDataFim As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblSetor As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtSetorIni As System.Windows.Forms.TextBox
    Friend WithEvents khgOrdem As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents checkSetor As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents imgOrdem As System.Windows.Forms.PictureBox
    Friend WithEvents checkCodigo As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents checkAlfabetica As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents hdKRelRefeitorio As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents pnlKRefeitorio As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents chkVisitante As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents chkFuncionarios As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents chkAmbos As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
End Class
