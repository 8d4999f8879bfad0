<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ChamaRelatorioEquipamentos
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
        Me.lblACodigoEquip = New System.Windows.Forms.Label()
        Me.txtCodigoFinal = New System.Windows.Forms.TextBox()
        Me.txtCodigoIni = New System.Windows.Forms.TextBox()
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.imgRelatorio = New System.Windows.Forms.PictureBox()
        Me.btnCancelar = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.btnGerar = New ComponentFactory.Krypton.Toolkit.KryptonLinkLabel()
        Me.khgOrdem = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.checkNumerica = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.imgOrdem = New System.Windows.Forms.PictureBox()
        Me.checkAlfabetica = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton()
        Me.khgSelecao = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.imgSelecao = New System.Windows.Forms.PictureBox()
        Me.lblCodigoEquip = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.hdkRelEquipamentos = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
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
        'lblACodigoEquip
        '
        Me.lblACodigoEquip.AutoSize = True
        Me.lblACodigoEquip.BackColor = System.Drawing.Color.Transparent
        Me.lblACodigoEquip.Location = New System.Drawing.Point(185, 42)
        Me.lblACodigoEquip.Name = "lblACodigoEquip"
        Me.lblACodigoEquip.Size = New System.Drawing.Size(13, 13)
        Me.lblACodigoEquip.TabIndex = 24
        Me.lblACodigoEquip.Text = "a"
        '
        'txtCodigoFinal
        '
        Me.txtCodigoFinal.Location = New System.Drawing.Point(204, 39)
        Me.txtCodigoFinal.MaxLength = 2
        Me.txtCodigoFinal.Name = "txtCodigoFinal"
        Me.txtCodigoFinal.Size = New System.Drawing.Size(100, 20)
        Me.txtCodigoFinal.TabIndex = 1
        Me.txtCodigoFinal.Text = "32"
        '
        'txtCodigoIni
        '
        Me.txtCodigoIni.Location = New System.Drawing.Point(79, 39)
        Me.txtCodigoIni.MaxLength = 2
        Me.txtCodigoIni.Name = "txtCodigoIni"
        Me.txtCodigoIni.Size = New System.Drawing.Size(100, 20)
        Me.txtCodigoIni.TabIndex = 0
        Me.txtCodigoIni.Text = "01"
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
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.khgOrdem)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.khgSelecao)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnFechar)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.hdkRelEquipamentos)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(566, 400)
        Me.KryptonGroupBox1.TabIndex = 25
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
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(416, 315)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(53, 19)
        Me.btnCancelar.TabIndex = 3
        Me.btnCancelar.Values.Text = "Cancelar"
        '
        'btnGerar
        '
        Me.btnGerar.Location = New System.Drawing.Point(372, 315)
        Me.btnGerar.Name = "btnGerar"
        Me.btnGerar.Size = New System.Drawing.Size(38, 19)
        Me.btnGerar.TabIndex = 2
        Me.btnGerar.Values.Text = "Gerar"
        '
        'khgOrdem
        '
        Me.khgOrdem.Location = New System.Drawing.Point(150, 176)
        Me.khgOrdem.Name = "khgOrdem"
        '
        'khgOrdem.Panel
        '
        Me.khgOrdem.Panel.Controls.Add(Me.checkNumerica)
        Me.khgOrdem.Panel.Controls.Add(Me.imgOrdem)
        Me.khgOrdem.Panel.Controls.Add(Me.checkAlfabetica)
        Me.khgOrdem.Size = New System.Drawing.Size(319, 123)
        Me.khgOrdem.TabIndex = 1
        Me.khgOrdem.ValuesPrimary.Heading = " Ordem"
        Me.khgOrdem.ValuesPrimary.Image = Nothing
        Me.khgOrdem.ValuesSecondary.Heading = ""
        '
        'checkNumerica
        '
        Me.checkNumerica.Checked = True
        Me.checkNumerica.Location = New System.Drawing.Point(93, 48)
        Me.checkNumerica.Name = "checkNumerica"
        Me.checkNumerica.Size = New System.Drawing.Size(108, 19)
        Me.checkNumerica.TabIndex = 1
        Me.checkNumerica.Values.Text = "Ordem Numerica"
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
        Me.checkAlfabetica.Location = New System.Drawing.Point(93, 23)
        Me.checkAlfabetica.Name = "checkAlfabetica"
        Me.checkAlfabetica.Size = New System.Drawing.Size(110, 19)
        Me.checkAlfabetica.TabIndex = 0
        Me.checkAlfabetica.Values.Text = "Ordem Alfabetica"
        '
        'khgSelecao
        '
        Me.khgSelecao.Location = New System.Drawing.Point(150, 59)
        Me.khgSelecao.Name = "khgSelecao"
        '
        'khgSelecao.Panel
        '
        Me.khgSelecao.Panel.Controls.Add(Me.imgSelecao)
        Me.khgSelecao.Panel.Controls.Add(Me.txtCodigoIni)
        Me.khgSelecao.Panel.Controls.Add(Me.lblACodigoEquip)
        Me.khgSelecao.Panel.Controls.Add(Me.txtCodigoFinal)
        Me.khgSelecao.Panel.Controls.Add(Me.lblCodigoEquip)
        Me.khgSelecao.Size = New System.Drawing.Size(319, 111)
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
        'lblCodigoEquip
        '
        Me.lblCodigoEquip.Location = New System.Drawing.Point(79, 20)
        Me.lblCodigoEquip.Name = "lblCodigoEquip"
        Me.lblCodigoEquip.Size = New System.Drawing.Size(116, 19)
        Me.lblCodigoEquip.TabIndex = 25
        Me.lblCodigoEquip.Values.Text = "Código Equipamento"
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorMini
        Me.btnFechar.Location = New System.Drawing.Point(440, 13)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 5
        Me.btnFechar.Values.Image = My.Resources.Resources.Close
        Me.btnFechar.Values.Text = ""
        '
        'hdkRelEquipamentos
        '
        Me.hdkRelEquipamentos.AutoSize = False
        Me.hdkRelEquipamentos.Location = New System.Drawing.Point(-1, 1)
        Me.hdkRelEquipamentos.Name = "hdkRelEquipamentos"
        Me.hdkRelEquipamentos.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.hdkRelEquipamentos.Size = New System.Drawing.Size(565, 52)
        Me.hdkRelEquipamentos.TabIndex = 4
        Me.hdkRelEquipamentos.Values.Description = ""
        Me.hdkRelEquipamentos.Values.Heading = "Relatórios Equipamentos"
        Me.hdkRelEquipamentos.Values.Image = My.Resources.Resources.custom_reports_icon
        '
        'ChamaRelatorioEquipamentos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(477, 346)
        Me.Controls.Add(Me.KryptonGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "ChamaRelatorioEquipamentos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatorio Equipamentos"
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
    Friend WithEvents lblACodigoEquip As System.Windows.Forms.Label
    Friend WithEvents txtCodigoFinal As System.Windows.Forms.TextBox
    Friend WithEvents txtCodigoIni As System.Windows.Forms.TextBox
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblCodigoEquip As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents hdkRelEquipamentos As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents khgSelecao As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents imgSelecao As System.Windows.Forms.PictureBox
    Friend WithEvents khgOrdem As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents checkNumerica As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents imgOrdem As System.Windows.Forms.PictureBox
    Friend WithEvents checkAlfabetica As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents btnCancelar As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents btnGerar As ComponentFactory.Krypton.Toolkit.KryptonLinkLabel
    Friend WithEvents imgRelatorio As System.Windows.Forms.PictureBox
End Class
