<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class configBd
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(configBd))
        Me.KryptonPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.KryptonWrapLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonHeader1 = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.txtCaminho = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.btnFind = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtSenha = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblCaminho = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtUsuario = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.btnSalvar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnTeste = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.cmbTipoBanco = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.txtCaminhoFoto = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.KryptonManager = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.browseFolder = New System.Windows.Forms.OpenFileDialog
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel.SuspendLayout()
        CType(Me.cmbTipoBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'KryptonPanel
        '
        Me.KryptonPanel.Controls.Add(Me.KryptonWrapLabel1)
        Me.KryptonPanel.Controls.Add(Me.btnFechar)
        Me.KryptonPanel.Controls.Add(Me.KryptonHeader1)
        Me.KryptonPanel.Controls.Add(Me.txtCaminho)
        Me.KryptonPanel.Controls.Add(Me.KryptonLabel5)
        Me.KryptonPanel.Controls.Add(Me.txtSenha)
        Me.KryptonPanel.Controls.Add(Me.KryptonLabel4)
        Me.KryptonPanel.Controls.Add(Me.KryptonLabel3)
        Me.KryptonPanel.Controls.Add(Me.lblCaminho)
        Me.KryptonPanel.Controls.Add(Me.KryptonLabel1)
        Me.KryptonPanel.Controls.Add(Me.txtUsuario)
        Me.KryptonPanel.Controls.Add(Me.btnSalvar)
        Me.KryptonPanel.Controls.Add(Me.btnTeste)
        Me.KryptonPanel.Controls.Add(Me.cmbTipoBanco)
        Me.KryptonPanel.Controls.Add(Me.txtCaminhoFoto)
        Me.KryptonPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel.Name = "KryptonPanel"
        Me.KryptonPanel.Size = New System.Drawing.Size(341, 265)
        Me.KryptonPanel.TabIndex = 0
        '
        'KryptonWrapLabel1
        '
        Me.KryptonWrapLabel1.AutoSize = False
        Me.KryptonWrapLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.KryptonWrapLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(57, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.KryptonWrapLabel1.Location = New System.Drawing.Point(12, 36)
        Me.KryptonWrapLabel1.Name = "KryptonWrapLabel1"
        Me.KryptonWrapLabel1.Size = New System.Drawing.Size(317, 48)
        Me.KryptonWrapLabel1.Text = "Atenção: É importante a configuração correta do seu banco de dados. Caso tenha du" & _
            "vidas sobre essa configuração entre em contato com o suporte."
        '
        'btnFechar
        '
        Me.btnFechar.Location = New System.Drawing.Point(315, 4)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.btnFechar.Size = New System.Drawing.Size(23, 22)
        Me.btnFechar.TabIndex = 141
        Me.btnFechar.Values.Image = CType(resources.GetObject("btnFechar.Values.Image"), System.Drawing.Image)
        Me.btnFechar.Values.Text = ""
        '
        'KryptonHeader1
        '
        Me.KryptonHeader1.Dock = System.Windows.Forms.DockStyle.Top
        Me.KryptonHeader1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonHeader1.Name = "KryptonHeader1"
        Me.KryptonHeader1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2013
        Me.KryptonHeader1.Size = New System.Drawing.Size(341, 33)
        Me.KryptonHeader1.TabIndex = 140
        Me.KryptonHeader1.Values.Description = ""
        Me.KryptonHeader1.Values.Heading = "Configurar Banco de dados"
        Me.KryptonHeader1.Values.Image = Nothing
        '
        'txtCaminho
        '
        Me.txtCaminho.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.btnFind})
        Me.txtCaminho.Location = New System.Drawing.Point(107, 115)
        Me.txtCaminho.Name = "txtCaminho"
        Me.txtCaminho.Size = New System.Drawing.Size(216, 20)
        Me.txtCaminho.TabIndex = 1
        '
        'btnFind
        '
        Me.btnFind.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[False]
        Me.btnFind.ToolTipBody = "Procurar"
        Me.btnFind.UniqueName = "42FB4C01F99B4E2553AF1FEC019BAEBF"
        '
        'KryptonLabel5
        '
        Me.KryptonLabel5.Location = New System.Drawing.Point(57, 197)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Size = New System.Drawing.Size(44, 20)
        Me.KryptonLabel5.TabIndex = 12
        Me.KryptonLabel5.Values.Text = "Senha"
        '
        'txtSenha
        '
        Me.txtSenha.Location = New System.Drawing.Point(107, 197)
        Me.txtSenha.Name = "txtSenha"
        Me.txtSenha.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtSenha.Size = New System.Drawing.Size(216, 20)
        Me.txtSenha.TabIndex = 4
        Me.txtSenha.UseSystemPasswordChar = True
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.Location = New System.Drawing.Point(49, 171)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(52, 20)
        Me.KryptonLabel4.TabIndex = 10
        Me.KryptonLabel4.Values.Text = "Usuario"
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Location = New System.Drawing.Point(13, 146)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(87, 20)
        Me.KryptonLabel3.TabIndex = 9
        Me.KryptonLabel3.Values.Text = "Caminho Foto"
        '
        'lblCaminho
        '
        Me.lblCaminho.Location = New System.Drawing.Point(22, 118)
        Me.lblCaminho.Name = "lblCaminho"
        Me.lblCaminho.Size = New System.Drawing.Size(78, 20)
        Me.lblCaminho.TabIndex = 8
        Me.lblCaminho.Values.Text = "Caminho BD"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(12, 89)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(89, 20)
        Me.KryptonLabel1.TabIndex = 7
        Me.KryptonLabel1.Values.Text = "Tipo do Banco"
        '
        'txtUsuario
        '
        Me.txtUsuario.Location = New System.Drawing.Point(107, 171)
        Me.txtUsuario.Name = "txtUsuario"
        Me.txtUsuario.Size = New System.Drawing.Size(216, 20)
        Me.txtUsuario.TabIndex = 3
        '
        'btnSalvar
        '
        Me.btnSalvar.Location = New System.Drawing.Point(233, 227)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(90, 25)
        Me.btnSalvar.TabIndex = 6
        Me.btnSalvar.Values.Text = "Salvar"
        '
        'btnTeste
        '
        Me.btnTeste.Location = New System.Drawing.Point(137, 227)
        Me.btnTeste.Name = "btnTeste"
        Me.btnTeste.Size = New System.Drawing.Size(90, 25)
        Me.btnTeste.TabIndex = 5
        Me.btnTeste.Values.Text = "Testar"
        '
        'cmbTipoBanco
        '
        Me.cmbTipoBanco.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoBanco.DropDownWidth = 205
        Me.cmbTipoBanco.Items.AddRange(New Object() {"SqlServer", "Firebird"})
        Me.cmbTipoBanco.Location = New System.Drawing.Point(107, 88)
        Me.cmbTipoBanco.Name = "cmbTipoBanco"
        Me.cmbTipoBanco.Size = New System.Drawing.Size(216, 21)
        Me.cmbTipoBanco.TabIndex = 0
        '
        'txtCaminhoFoto
        '
        Me.txtCaminhoFoto.Location = New System.Drawing.Point(107, 145)
        Me.txtCaminhoFoto.Name = "txtCaminhoFoto"
        Me.txtCaminhoFoto.Size = New System.Drawing.Size(216, 20)
        Me.txtCaminhoFoto.TabIndex = 2
        '
        'browseFolder
        '
        Me.browseFolder.Filter = "Access File|*.mdb|Sapwin Ini Files|sap.ini"
        '
        'configBd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(341, 265)
        Me.Controls.Add(Me.KryptonPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "configBd"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configurar banco de dados"
        CType(Me.KryptonPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel.ResumeLayout(False)
        Me.KryptonPanel.PerformLayout()
        CType(Me.cmbTipoBanco, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonManager As ComponentFactory.Krypton.Toolkit.KryptonManager
    Friend WithEvents cmbTipoBanco As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents btnTeste As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtUsuario As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents btnSalvar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblCaminho As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtSenha As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents txtCaminho As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents btnFind As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents browseFolder As System.Windows.Forms.OpenFileDialog
    Friend WithEvents KryptonHeader1 As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonWrapLabel1 As ComponentFactory.Krypton.Toolkit.KryptonWrapLabel
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtCaminhoFoto As ComponentFactory.Krypton.Toolkit.KryptonTextBox
End Class
