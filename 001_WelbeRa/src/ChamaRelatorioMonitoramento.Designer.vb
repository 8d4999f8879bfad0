<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChamaRelatorioMonitoramento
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
        Me.txtCodigoIni = New System.Windows.Forms.TextBox
        Me.txtCodigoFim = New System.Windows.Forms.TextBox
        Me.txtSetorFim = New System.Windows.Forms.TextBox
        Me.txtSetorIni = New System.Windows.Forms.TextBox
        Me.dtpDataIni = New System.Windows.Forms.DateTimePicker
        Me.dtpDataFim = New System.Windows.Forms.DateTimePicker
        Me.lblCodigo = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.checkAlfabetica = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.KryptonHeaderGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.rdbLiberados = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.rdbBloqueados = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.rdbTodos = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.imgRelatorio = New System.Windows.Forms.PictureBox
        Me.btnCancelar = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.btnGerar = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
        Me.khgSelecao = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.imgSelecao = New System.Windows.Forms.PictureBox
        Me.lblPeriodo = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblSetor = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.khgOrdem = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.CheckEquipamento = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.imgOrdem = New System.Windows.Forms.PictureBox
        Me.checkData = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.hdkRelMonitoramento = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.KryptonHeaderGroup2 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
        Me.cbEquipamento = New System.Windows.Forms.ComboBox
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup1.Panel.SuspendLayout()
        Me.KryptonHeaderGroup1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.KryptonHeaderGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonHeaderGroup2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup2.Panel.SuspendLayout()
        Me.KryptonHeaderGroup2.SuspendLayout()
        Me.SuspendLayout()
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
        'txtSetorFim
        '
        Me.txtSetorFim.Location = New System.Drawing.Point(196, 62)
        Me.txtSetorFim.MaxLength = 6
        Me.txtSetorFim.Name = "txtSetorFim"
        Me.txtSetorFim.Size = New System.Drawing.Size(81, 20)
        Me.txtSetorFim.TabIndex = 3
        Me.txtSetorFim.Text = "999999"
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
        'dtpDataIni
        '
        Me.dtpDataIni.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataIni.Location = New System.Drawing.Point(71, 101)
        Me.dtpDataIni.Name = "dtpDataIni"
        Me.dtpDataIni.Size = New System.Drawing.Size(89, 20)
        Me.dtpDataIni.TabIndex = 4
        '
        'dtpDataFim
        '
        Me.dtpDataFim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataFim.Location = New System.Drawing.Point(196, 101)
        Me.dtpDataFim.Name = "dtpDataFim"
        Me.dtpDataFim.Size = New System.Drawing.Size(89, 20)
        Me.dtpDataFim.TabIndex = 5
        '
        'lblCodigo
        '
        Me.lblCodigo.Location = New System.Drawing.Point(71, 4)
        Me.lblCodigo.Name = "lblCodigo"
        Me.lblCodigo.Size = New System.Drawing.Size(50, 20)
        Me.lblCodigo.TabIndex = 14
        Me.lblCodigo.Values.Text = "Código"
        '
        'checkAlfabetica
        '
        Me.checkAlfabetica.Location = New System.Drawing.Point(83, 11)
        Me.checkAlfabetica.Name = "checkAlfabetica"
        Me.checkAlfabetica.Size = New System.Drawing.Size(118, 20)
        Me.checkAlfabetica.TabIndex = 0
        Me.checkAlfabetica.Values.Text = "Ordem Alfabetica"
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(-3, -5)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonHeaderGroup2)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonHeaderGroup1)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.imgRelatorio)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnCancelar)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnGerar)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.khgSelecao)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.khgOrdem)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnFechar)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.hdkRelMonitoramento)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(483, 591)
        Me.KryptonGroupBox1.TabIndex = 16
        Me.KryptonGroupBox1.Values.Heading = ""
        '
        'KryptonHeaderGroup1
        '
        Me.KryptonHeaderGroup1.Location = New System.Drawing.Point(147, 359)
        Me.KryptonHeaderGroup1.Name = "KryptonHeaderGroup1"
        '
        'KryptonHeaderGroup1.Panel
        '
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.rdbLiberados)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.PictureBox1)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.rdbBloqueados)
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.rdbTodos)
        Me.KryptonHeaderGroup1.Size = New System.Drawing.Size(319, 123)
        Me.KryptonHeaderGroup1.TabIndex = 151
        Me.KryptonHeaderGroup1.ValuesPrimary.Heading = "Exibir"
        Me.KryptonHeaderGroup1.ValuesPrimary.Image = Nothing
        Me.KryptonHeaderGroup1.ValuesSecondary.Heading = ""
        '
        'rdbLiberados
        '
        Me.rdbLiberados.Checked = True
        Me.rdbLiberados.Location = New System.Drawing.Point(83, 60)
        Me.rdbLiberados.Name = "rdbLiberados"
        Me.rdbLiberados.Size = New System.Drawing.Size(127, 20)
        Me.rdbLiberados.TabIndex = 2
        Me.rdbLiberados.Values.Text = "Somente Liberados"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.Mimetypes_x_office_address_book_icon
        Me.PictureBox1.Location = New System.Drawing.Point(11, 17)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(51, 57)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 33
        Me.PictureBox1.TabStop = False
        '
        'rdbBloqueados
        '
        Me.rdbBloqueados.Location = New System.Drawing.Point(83, 36)
        Me.rdbBloqueados.Name = "rdbBloqueados"
        Me.rdbBloqueados.Size = New System.Drawing.Size(139, 20)
        Me.rdbBloqueados.TabIndex = 1
        Me.rdbBloqueados.Values.Text = "Somente Bloqueados"
        '
        'rdbTodos
        '
        Me.rdbTodos.Checked = True
        Me.rdbTodos.Location = New System.Drawing.Point(83, 11)
        Me.rdbTodos.Name = "rdbTodos"
        Me.rdbTodos.Size = New System.Drawing.Size(56, 20)
        Me.rdbTodos.TabIndex = 0
        Me.rdbTodos.Values.Text = "Todos"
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
        Me.btnCancelar.Location = New System.Drawing.Point(409, 563)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(57, 20)
        Me.btnCancelar.TabIndex = 3
        Me.btnCancelar.Values.Text = "Cancelar"
        '
        'btnGerar
        '
        Me.btnGerar.Location = New System.Drawing.Point(365, 563)
        Me.btnGerar.Name = "btnGerar"
        Me.btnGerar.Size = New System.Drawing.Size(40, 20)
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
        'lblPeriodo
        '
        Me.lblPeriodo.Location = New System.Drawing.Point(71, 82)
        Me.lblPeriodo.Name = "lblPeriodo"
        Me.lblPeriodo.Size = New System.Drawing.Size(53, 20)
        Me.lblPeriodo.TabIndex = 19
        Me.lblPeriodo.Values.Text = "Periodo"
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
        'CheckEquipamento
        '
        Me.CheckEquipamento.Checked = True
        Me.CheckEquipamento.Location = New System.Drawing.Point(83, 60)
        Me.CheckEquipamento.Name = "CheckEquipamento"
        Me.CheckEquipamento.Size = New System.Drawing.Size(165, 20)
        Me.CheckEquipamento.TabIndex = 2
        Me.CheckEquipamento.Values.Text = "Ordenar Por Equipamento"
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
        'checkData
        '
        Me.checkData.Location = New System.Drawing.Point(83, 36)
        Me.checkData.Name = "checkData"
        Me.checkData.Size = New System.Drawing.Size(117, 20)
        Me.checkData.TabIndex = 1
        Me.checkData.Values.Text = "Ordenar por data"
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
        'hdkRelMonitoramento
        '
        Me.hdkRelMonitoramento.AutoSize = False
        Me.hdkRelMonitoramento.Location = New System.Drawing.Point(-2, 1)
        Me.hdkRelMonitoramento.Name = "hdkRelMonitoramento"
        Me.hdkRelMonitoramento.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.hdkRelMonitoramento.Size = New System.Drawing.Size(566, 52)
        Me.hdkRelMonitoramento.TabIndex = 4
        Me.hdkRelMonitoramento.Values.Description = ""
        Me.hdkRelMonitoramento.Values.Heading = "Relatórios Monitoramento"
        Me.hdkRelMonitoramento.Values.Image = My.Resources.Resources.custom_reports_icon
        '
        'KryptonHeaderGroup2
        '
        Me.KryptonHeaderGroup2.Location = New System.Drawing.Point(147, 488)
        Me.KryptonHeaderGroup2.Name = "KryptonHeaderGroup2"
        '
        'KryptonHeaderGroup2.Panel
        '
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.cbEquipamento)
        Me.KryptonHeaderGroup2.Size = New System.Drawing.Size(319, 66)
        Me.KryptonHeaderGroup2.TabIndex = 153
        Me.KryptonHeaderGroup2.ValuesPrimary.Heading = "Equipamento"
        Me.KryptonHeaderGroup2.ValuesPrimary.Image = Nothing
        Me.KryptonHeaderGroup2.ValuesSecondary.Heading = ""
        '
        'cbEquipamento
        '
        Me.cbEquipamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEquipamento.FormattingEnabled = True
        Me.cbEquipamento.Location = New System.Drawing.Point(3, 7)
        Me.cbEquipamento.Name = "cbEquipamento"
        Me.cbEquipamento.Size = New System.Drawing.Size(311, 21)
        Me.cbEquipamento.TabIndex = 0
        '
        'ChamaRelatorioMonitoramento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(477, 584)
        Me.Controls.Add(Me.KryptonGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "ChamaRelatorioMonitoramento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatorio Monitoramento"
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        Me.KryptonGroupBox1.Panel.PerformLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.Panel.ResumeLayout(False)
        Me.KryptonHeaderGroup1.Panel.PerformLayout()
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.KryptonHeaderGroup2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup2.Panel.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtCodigoIni As System.Windows.Forms.TextBox
    Friend WithEvents txtCodigoFim As System.Windows.Forms.TextBox
    Friend WithEvents txtSetorFim As System.Windows.Forms.TextBox
    Friend WithEvents txtSetorIni As System.Windows.Forms.TextBox
    Friend WithEvents dtpDataIni As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDataFim As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblCodigo As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents checkAlfabetica As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblSetor As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents CheckEquipamento As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents checkData As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents lblPeriodo As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents hdkRelMonitoramento As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents khgSelecao As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents imgSelecao As System.Windows.Forms.PictureBox
    Friend WithEvents khgOrdem As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents imgOrdem As System.Windows.Forms.PictureBox
    Friend WithEvents btnCancelar As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents btnGerar As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents imgRelatorio As System.Windows.Forms.PictureBox
    Friend WithEvents KryptonHeaderGroup1 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents rdbLiberados As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents rdbBloqueados As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rdbTodos As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents KryptonHeaderGroup2 As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents cbEquipamento As System.Windows.Forms.ComboBox
End Class
