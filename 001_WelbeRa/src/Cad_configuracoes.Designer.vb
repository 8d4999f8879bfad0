<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cad_configuracoes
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

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Cad_configuracoes))
        Me.txtcodigoequipamento = New System.Windows.Forms.TextBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnAlterar = New System.Windows.Forms.ToolStripButton
        Me.btnSalvar = New System.Windows.Forms.ToolStripButton
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.txtfuncaodefaul = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtusasapewin = New System.Windows.Forms.TextBox
        Me.gpbCaminhoBD = New System.Windows.Forms.GroupBox
        Me.btnCaminhoBD = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.txtCaminhoBD = New System.Windows.Forms.TextBox
        Me.checkSapSREPInc = New System.Windows.Forms.CheckBox
        Me.gpbGeral = New System.Windows.Forms.GroupBox
        Me.cmbQtdVariavel4 = New System.Windows.Forms.ComboBox
        Me.cmbQtdVariavel3 = New System.Windows.Forms.ComboBox
        Me.cmbQtdVariavel2 = New System.Windows.Forms.ComboBox
        Me.cmbQtdVariavel1 = New System.Windows.Forms.ComboBox
        Me.chkQtdDigVariavel = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbTipoCartaoLido = New System.Windows.Forms.ComboBox
        Me.chkUsaLeitorUSB = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.rdbSenhaOnNenhum = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.rdbSenhaOnAmbos = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.rdbSenhaOnFechar = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.rdbSenhaOnIni = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkNaoUsaCatraca = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkOnlineAuto = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkComdominio = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.widegan = New System.Windows.Forms.CheckBox
        Me.cmbQtdDigitos = New System.Windows.Forms.ComboBox
        Me.lblQtdDigitos = New System.Windows.Forms.Label
        Me.lblTipoLeitor = New System.Windows.Forms.Label
        Me.cmbTipoLeitor = New System.Windows.Forms.ComboBox
        Me.cmbFormaComunicacao = New System.Windows.Forms.ComboBox
        Me.txtPortaComunicacao = New System.Windows.Forms.TextBox
        Me.lblPortaComunicacao = New System.Windows.Forms.Label
        Me.lblFormaComunicacao = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.TabPage1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.gpbOffline = New System.Windows.Forms.GroupBox
        Me.dudTempoOffline = New ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
        Me.checkOnOff = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.hdkConfiguracoes = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.btnBarra = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmbCodRefBio = New System.Windows.Forms.ComboBox
        Me.ToolStrip1.SuspendLayout()
        Me.gpbCaminhoBD.SuspendLayout()
        Me.gpbGeral.SuspendLayout()
        CType(Me.TabPage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabPage1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.Panel.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.gpbOffline.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtcodigoequipamento
        '
        Me.txtcodigoequipamento.Location = New System.Drawing.Point(357, 471)
        Me.txtcodigoequipamento.Name = "txtcodigoequipamento"
        Me.txtcodigoequipamento.Size = New System.Drawing.Size(100, 21)
        Me.txtcodigoequipamento.TabIndex = 48
        Me.txtcodigoequipamento.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator1, Me.ToolStripSeparator2, Me.btnAlterar, Me.btnSalvar, Me.btnCancelar, Me.ToolStripDropDownButton1})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(1, 51)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(64, 412)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(62, 6)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(62, 6)
        '
        'btnAlterar
        '
        Me.btnAlterar.Image = CType(resources.GetObject("btnAlterar.Image"), System.Drawing.Image)
        Me.btnAlterar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAlterar.Name = "btnAlterar"
        Me.btnAlterar.Size = New System.Drawing.Size(62, 35)
        Me.btnAlterar.Text = "Alterar"
        Me.btnAlterar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnSalvar
        '
        Me.btnSalvar.Image = CType(resources.GetObject("btnSalvar.Image"), System.Drawing.Image)
        Me.btnSalvar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(62, 35)
        Me.btnSalvar.Text = "Salvar"
        Me.btnSalvar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnCancelar
        '
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(62, 35)
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(62, 20)
        Me.ToolStripDropDownButton1.Text = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Visible = False
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.CheckOnClick = True
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItem5.Text = "Teste"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.ShortcutKeyDisplayString = "F3"
        Me.ToolStripMenuItem6.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItem6.Text = "HAHA"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.ShortcutKeyDisplayString = "F1"
        Me.ToolStripMenuItem7.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItem7.Text = "KSOPAKS"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItem8.Text = "HAHAHHA"
        '
        'txtfuncaodefaul
        '
        Me.txtfuncaodefaul.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtfuncaodefaul.FormattingEnabled = True
        Me.txtfuncaodefaul.Location = New System.Drawing.Point(626, 234)
        Me.txtfuncaodefaul.Name = "txtfuncaodefaul"
        Me.txtfuncaodefaul.Size = New System.Drawing.Size(204, 21)
        Me.txtfuncaodefaul.TabIndex = 2
        Me.txtfuncaodefaul.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(605, 237)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.TabIndex = 88
        Me.Label1.Text = "Função Default"
        Me.Label1.Visible = False
        '
        'txtusasapewin
        '
        Me.txtusasapewin.Location = New System.Drawing.Point(772, 234)
        Me.txtusasapewin.Name = "txtusasapewin"
        Me.txtusasapewin.Size = New System.Drawing.Size(100, 21)
        Me.txtusasapewin.TabIndex = 1
        Me.txtusasapewin.Visible = False
        '
        'gpbCaminhoBD
        '
        Me.gpbCaminhoBD.BackColor = System.Drawing.Color.Transparent
        Me.gpbCaminhoBD.Controls.Add(Me.btnCaminhoBD)
        Me.gpbCaminhoBD.Controls.Add(Me.txtCaminhoBD)
        Me.gpbCaminhoBD.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpbCaminhoBD.Location = New System.Drawing.Point(12, 353)
        Me.gpbCaminhoBD.Name = "gpbCaminhoBD"
        Me.gpbCaminhoBD.Size = New System.Drawing.Size(574, 45)
        Me.gpbCaminhoBD.TabIndex = 0
        Me.gpbCaminhoBD.TabStop = False
        Me.gpbCaminhoBD.Text = "Caminho da Base de Dados"
        '
        'btnCaminhoBD
        '
        Me.btnCaminhoBD.Location = New System.Drawing.Point(535, 15)
        Me.btnCaminhoBD.Name = "btnCaminhoBD"
        Me.btnCaminhoBD.Size = New System.Drawing.Size(30, 24)
        Me.btnCaminhoBD.TabIndex = 1
        Me.btnCaminhoBD.Values.Image = My.Resources.Resources.Folder_icon16
        Me.btnCaminhoBD.Values.Text = ""
        '
        'txtCaminhoBD
        '
        Me.txtCaminhoBD.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCaminhoBD.Location = New System.Drawing.Point(33, 18)
        Me.txtCaminhoBD.MaxLength = 50
        Me.txtCaminhoBD.Name = "txtCaminhoBD"
        Me.txtCaminhoBD.Size = New System.Drawing.Size(496, 21)
        Me.txtCaminhoBD.TabIndex = 0
        '
        'checkSapSREPInc
        '
        Me.checkSapSREPInc.AutoSize = True
        Me.checkSapSREPInc.BackColor = System.Drawing.Color.Transparent
        Me.checkSapSREPInc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkSapSREPInc.Location = New System.Drawing.Point(12, 330)
        Me.checkSapSREPInc.Name = "checkSapSREPInc"
        Me.checkSapSREPInc.Size = New System.Drawing.Size(161, 17)
        Me.checkSapSREPInc.TabIndex = 0
        Me.checkSapSREPInc.Text = "SAPewin SREP Incorporado."
        Me.checkSapSREPInc.UseVisualStyleBackColor = False
        '
        'gpbGeral
        '
        Me.gpbGeral.BackColor = System.Drawing.Color.Transparent
        Me.gpbGeral.Controls.Add(Me.cmbCodRefBio)
        Me.gpbGeral.Controls.Add(Me.Label6)
        Me.gpbGeral.Controls.Add(Me.cmbQtdVariavel4)
        Me.gpbGeral.Controls.Add(Me.cmbQtdVariavel3)
        Me.gpbGeral.Controls.Add(Me.cmbQtdVariavel2)
        Me.gpbGeral.Controls.Add(Me.cmbQtdVariavel1)
        Me.gpbGeral.Controls.Add(Me.chkQtdDigVariavel)
        Me.gpbGeral.Controls.Add(Me.Label5)
        Me.gpbGeral.Controls.Add(Me.Label4)
        Me.gpbGeral.Controls.Add(Me.cmbTipoCartaoLido)
        Me.gpbGeral.Controls.Add(Me.chkUsaLeitorUSB)
        Me.gpbGeral.Controls.Add(Me.Label3)
        Me.gpbGeral.Controls.Add(Me.rdbSenhaOnNenhum)
        Me.gpbGeral.Controls.Add(Me.rdbSenhaOnAmbos)
        Me.gpbGeral.Controls.Add(Me.rdbSenhaOnFechar)
        Me.gpbGeral.Controls.Add(Me.rdbSenhaOnIni)
        Me.gpbGeral.Controls.Add(Me.Label2)
        Me.gpbGeral.Controls.Add(Me.chkNaoUsaCatraca)
        Me.gpbGeral.Controls.Add(Me.checkOnlineAuto)
        Me.gpbGeral.Controls.Add(Me.checkComdominio)
        Me.gpbGeral.Controls.Add(Me.widegan)
        Me.gpbGeral.Controls.Add(Me.cmbQtdDigitos)
        Me.gpbGeral.Controls.Add(Me.lblQtdDigitos)
        Me.gpbGeral.Controls.Add(Me.lblTipoLeitor)
        Me.gpbGeral.Controls.Add(Me.cmbTipoLeitor)
        Me.gpbGeral.Controls.Add(Me.cmbFormaComunicacao)
        Me.gpbGeral.Controls.Add(Me.txtPortaComunicacao)
        Me.gpbGeral.Controls.Add(Me.lblPortaComunicacao)
        Me.gpbGeral.Controls.Add(Me.lblFormaComunicacao)
        Me.gpbGeral.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpbGeral.Location = New System.Drawing.Point(12, 9)
        Me.gpbGeral.Name = "gpbGeral"
        Me.gpbGeral.Size = New System.Drawing.Size(574, 255)
        Me.gpbGeral.TabIndex = 0
        Me.gpbGeral.TabStop = False
        Me.gpbGeral.Text = "Geral"
        '
        'cmbQtdVariavel4
        '
        Me.cmbQtdVariavel4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQtdVariavel4.Enabled = False
        Me.cmbQtdVariavel4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbQtdVariavel4.FormattingEnabled = True
        Me.cmbQtdVariavel4.Items.AddRange(New Object() {"04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14"})
        Me.cmbQtdVariavel4.Location = New System.Drawing.Point(515, 107)
        Me.cmbQtdVariavel4.Name = "cmbQtdVariavel4"
        Me.cmbQtdVariavel4.Size = New System.Drawing.Size(48, 21)
        Me.cmbQtdVariavel4.TabIndex = 9
        Me.cmbQtdVariavel4.Visible = False
        '
        'cmbQtdVariavel3
        '
        Me.cmbQtdVariavel3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQtdVariavel3.Enabled = False
        Me.cmbQtdVariavel3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbQtdVariavel3.FormattingEnabled = True
        Me.cmbQtdVariavel3.Items.AddRange(New Object() {"04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14"})
        Me.cmbQtdVariavel3.Location = New System.Drawing.Point(461, 107)
        Me.cmbQtdVariavel3.Name = "cmbQtdVariavel3"
        Me.cmbQtdVariavel3.Size = New System.Drawing.Size(48, 21)
        Me.cmbQtdVariavel3.TabIndex = 8
        Me.cmbQtdVariavel3.Visible = False
        '
        'cmbQtdVariavel2
        '
        Me.cmbQtdVariavel2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQtdVariavel2.Enabled = False
        Me.cmbQtdVariavel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbQtdVariavel2.FormattingEnabled = True
        Me.cmbQtdVariavel2.Items.AddRange(New Object() {"04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14"})
        Me.cmbQtdVariavel2.Location = New System.Drawing.Point(407, 107)
        Me.cmbQtdVariavel2.Name = "cmbQtdVariavel2"
        Me.cmbQtdVariavel2.Size = New System.Drawing.Size(48, 21)
        Me.cmbQtdVariavel2.TabIndex = 7
        Me.cmbQtdVariavel2.Visible = False
        '
        'cmbQtdVariavel1
        '
        Me.cmbQtdVariavel1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQtdVariavel1.Enabled = False
        Me.cmbQtdVariavel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbQtdVariavel1.FormattingEnabled = True
        Me.cmbQtdVariavel1.Items.AddRange(New Object() {"04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14"})
        Me.cmbQtdVariavel1.Location = New System.Drawing.Point(353, 107)
        Me.cmbQtdVariavel1.Name = "cmbQtdVariavel1"
        Me.cmbQtdVariavel1.Size = New System.Drawing.Size(48, 21)
        Me.cmbQtdVariavel1.TabIndex = 6
        Me.cmbQtdVariavel1.Visible = False
        '
        'chkQtdDigVariavel
        '
        Me.chkQtdDigVariavel.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkQtdDigVariavel.Location = New System.Drawing.Point(199, 108)
        Me.chkQtdDigVariavel.Name = "chkQtdDigVariavel"
        Me.chkQtdDigVariavel.Size = New System.Drawing.Size(148, 20)
        Me.chkQtdDigVariavel.TabIndex = 5
        Me.chkQtdDigVariavel.Text = "Quant. Dígitos Variável"
        Me.chkQtdDigVariavel.Values.Text = "Quant. Dígitos Variável"
        Me.chkQtdDigVariavel.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 205)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(93, 13)
        Me.Label5.TabIndex = 80
        Me.Label5.Text = "Opções Adicionais"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(214, 173)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Tipo do Cartão"
        '
        'cmbTipoCartaoLido
        '
        Me.cmbTipoCartaoLido.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoCartaoLido.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoCartaoLido.FormattingEnabled = True
        Me.cmbTipoCartaoLido.Items.AddRange(New Object() {"Cartão Aba", "Cartão Serial", "Cartão Serial Keypass", "Cartão Wiegand c/ Facilty Code", "Cartão Wiegand"})
        Me.cmbTipoCartaoLido.Location = New System.Drawing.Point(298, 169)
        Me.cmbTipoCartaoLido.Name = "cmbTipoCartaoLido"
        Me.cmbTipoCartaoLido.Size = New System.Drawing.Size(267, 21)
        Me.cmbTipoCartaoLido.TabIndex = 17
        '
        'chkUsaLeitorUSB
        '
        Me.chkUsaLeitorUSB.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkUsaLeitorUSB.Location = New System.Drawing.Point(145, 172)
        Me.chkUsaLeitorUSB.Name = "chkUsaLeitorUSB"
        Me.chkUsaLeitorUSB.Size = New System.Drawing.Size(57, 20)
        Me.chkUsaLeitorUSB.TabIndex = 15
        Me.chkUsaLeitorUSB.Text = "Utiliza"
        Me.chkUsaLeitorUSB.Values.Text = "Utiliza"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 173)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 13)
        Me.Label3.TabIndex = 76
        Me.Label3.Text = "Leitor de Cartões USB"
        '
        'rdbSenhaOnNenhum
        '
        Me.rdbSenhaOnNenhum.Location = New System.Drawing.Point(375, 136)
        Me.rdbSenhaOnNenhum.Name = "rdbSenhaOnNenhum"
        Me.rdbSenhaOnNenhum.Size = New System.Drawing.Size(70, 20)
        Me.rdbSenhaOnNenhum.TabIndex = 13
        Me.rdbSenhaOnNenhum.Values.Text = "Nenhum"
        '
        'rdbSenhaOnAmbos
        '
        Me.rdbSenhaOnAmbos.Location = New System.Drawing.Point(308, 136)
        Me.rdbSenhaOnAmbos.Name = "rdbSenhaOnAmbos"
        Me.rdbSenhaOnAmbos.Size = New System.Drawing.Size(61, 20)
        Me.rdbSenhaOnAmbos.TabIndex = 12
        Me.rdbSenhaOnAmbos.Values.Text = "Ambos"
        '
        'rdbSenhaOnFechar
        '
        Me.rdbSenhaOnFechar.Location = New System.Drawing.Point(225, 136)
        Me.rdbSenhaOnFechar.Name = "rdbSenhaOnFechar"
        Me.rdbSenhaOnFechar.Size = New System.Drawing.Size(77, 20)
        Me.rdbSenhaOnFechar.TabIndex = 11
        Me.rdbSenhaOnFechar.Values.Text = "Ao Fechar"
        '
        'rdbSenhaOnIni
        '
        Me.rdbSenhaOnIni.Location = New System.Drawing.Point(145, 136)
        Me.rdbSenhaOnIni.Name = "rdbSenhaOnIni"
        Me.rdbSenhaOnIni.Size = New System.Drawing.Size(74, 20)
        Me.rdbSenhaOnIni.TabIndex = 10
        Me.rdbSenhaOnIni.Values.Text = "Ao Iniciar"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 143)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(125, 13)
        Me.Label2.TabIndex = 75
        Me.Label2.Text = "Solicitar Senha no Online"
        '
        'chkNaoUsaCatraca
        '
        Me.chkNaoUsaCatraca.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkNaoUsaCatraca.Location = New System.Drawing.Point(242, 203)
        Me.chkNaoUsaCatraca.Name = "chkNaoUsaCatraca"
        Me.chkNaoUsaCatraca.Size = New System.Drawing.Size(114, 20)
        Me.chkNaoUsaCatraca.TabIndex = 19
        Me.chkNaoUsaCatraca.Text = "Não Usa Catraca"
        Me.chkNaoUsaCatraca.Values.Text = "Não Usa Catraca"
        '
        'checkOnlineAuto
        '
        Me.checkOnlineAuto.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkOnlineAuto.Location = New System.Drawing.Point(363, 203)
        Me.checkOnlineAuto.Name = "checkOnlineAuto"
        Me.checkOnlineAuto.Size = New System.Drawing.Size(89, 20)
        Me.checkOnlineAuto.TabIndex = 20
        Me.checkOnlineAuto.Text = "Online Auto"
        Me.checkOnlineAuto.Values.Text = "Online Auto"
        '
        'checkComdominio
        '
        Me.checkComdominio.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkComdominio.Location = New System.Drawing.Point(145, 203)
        Me.checkComdominio.Name = "checkComdominio"
        Me.checkComdominio.Size = New System.Drawing.Size(91, 20)
        Me.checkComdominio.TabIndex = 18
        Me.checkComdominio.Text = "Condomínio"
        Me.checkComdominio.Values.Text = "Condomínio"
        '
        'widegan
        '
        Me.widegan.AutoSize = True
        Me.widegan.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.widegan.Location = New System.Drawing.Point(481, 80)
        Me.widegan.Name = "widegan"
        Me.widegan.Size = New System.Drawing.Size(87, 17)
        Me.widegan.TabIndex = 3
        Me.widegan.Text = "Facility Code"
        Me.widegan.UseVisualStyleBackColor = True
        Me.widegan.Visible = False
        '
        'cmbQtdDigitos
        '
        Me.cmbQtdDigitos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQtdDigitos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbQtdDigitos.FormattingEnabled = True
        Me.cmbQtdDigitos.Items.AddRange(New Object() {"04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16"})
        Me.cmbQtdDigitos.Location = New System.Drawing.Point(145, 107)
        Me.cmbQtdDigitos.Name = "cmbQtdDigitos"
        Me.cmbQtdDigitos.Size = New System.Drawing.Size(48, 21)
        Me.cmbQtdDigitos.TabIndex = 4
        Me.cmbQtdDigitos.Visible = False
        '
        'lblQtdDigitos
        '
        Me.lblQtdDigitos.AutoSize = True
        Me.lblQtdDigitos.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtdDigitos.Location = New System.Drawing.Point(8, 110)
        Me.lblQtdDigitos.Name = "lblQtdDigitos"
        Me.lblQtdDigitos.Size = New System.Drawing.Size(76, 13)
        Me.lblQtdDigitos.TabIndex = 72
        Me.lblQtdDigitos.Text = "Quant. Digitos"
        Me.lblQtdDigitos.Visible = False
        '
        'lblTipoLeitor
        '
        Me.lblTipoLeitor.AutoSize = True
        Me.lblTipoLeitor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTipoLeitor.Location = New System.Drawing.Point(8, 81)
        Me.lblTipoLeitor.Name = "lblTipoLeitor"
        Me.lblTipoLeitor.Size = New System.Drawing.Size(57, 13)
        Me.lblTipoLeitor.TabIndex = 71
        Me.lblTipoLeitor.Text = "Tipo Leitor"
        '
        'cmbTipoLeitor
        '
        Me.cmbTipoLeitor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoLeitor.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbTipoLeitor.FormattingEnabled = True
        Me.cmbTipoLeitor.Location = New System.Drawing.Point(145, 78)
        Me.cmbTipoLeitor.Name = "cmbTipoLeitor"
        Me.cmbTipoLeitor.Size = New System.Drawing.Size(330, 21)
        Me.cmbTipoLeitor.TabIndex = 2
        '
        'cmbFormaComunicacao
        '
        Me.cmbFormaComunicacao.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFormaComunicacao.FormattingEnabled = True
        Me.cmbFormaComunicacao.Location = New System.Drawing.Point(145, 20)
        Me.cmbFormaComunicacao.Name = "cmbFormaComunicacao"
        Me.cmbFormaComunicacao.Size = New System.Drawing.Size(280, 21)
        Me.cmbFormaComunicacao.TabIndex = 0
        '
        'txtPortaComunicacao
        '
        Me.txtPortaComunicacao.Location = New System.Drawing.Point(145, 49)
        Me.txtPortaComunicacao.Name = "txtPortaComunicacao"
        Me.txtPortaComunicacao.Size = New System.Drawing.Size(48, 21)
        Me.txtPortaComunicacao.TabIndex = 1
        Me.txtPortaComunicacao.Text = "3570"
        '
        'lblPortaComunicacao
        '
        Me.lblPortaComunicacao.AutoSize = True
        Me.lblPortaComunicacao.Location = New System.Drawing.Point(8, 52)
        Me.lblPortaComunicacao.Name = "lblPortaComunicacao"
        Me.lblPortaComunicacao.Size = New System.Drawing.Size(114, 13)
        Me.lblPortaComunicacao.TabIndex = 1
        Me.lblPortaComunicacao.Text = "Porta de Comunicação"
        '
        'lblFormaComunicacao
        '
        Me.lblFormaComunicacao.AutoSize = True
        Me.lblFormaComunicacao.Location = New System.Drawing.Point(8, 23)
        Me.lblFormaComunicacao.Name = "lblFormaComunicacao"
        Me.lblFormaComunicacao.Size = New System.Drawing.Size(118, 13)
        Me.lblFormaComunicacao.TabIndex = 0
        Me.lblFormaComunicacao.Text = "Forma de Comunicação"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TabPage1
        '
        Me.TabPage1.Location = New System.Drawing.Point(65, 51)
        Me.TabPage1.Name = "TabPage1"
        '
        'TabPage1.Panel
        '
        Me.TabPage1.Panel.Controls.Add(Me.gpbOffline)
        Me.TabPage1.Panel.Controls.Add(Me.txtfuncaodefaul)
        Me.TabPage1.Panel.Controls.Add(Me.gpbGeral)
        Me.TabPage1.Panel.Controls.Add(Me.Label1)
        Me.TabPage1.Panel.Controls.Add(Me.checkSapSREPInc)
        Me.TabPage1.Panel.Controls.Add(Me.txtusasapewin)
        Me.TabPage1.Panel.Controls.Add(Me.gpbCaminhoBD)
        Me.TabPage1.Size = New System.Drawing.Size(600, 412)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Values.Heading = ""
        '
        'gpbOffline
        '
        Me.gpbOffline.BackColor = System.Drawing.Color.Transparent
        Me.gpbOffline.Controls.Add(Me.dudTempoOffline)
        Me.gpbOffline.Controls.Add(Me.checkOnOff)
        Me.gpbOffline.Location = New System.Drawing.Point(12, 270)
        Me.gpbOffline.Name = "gpbOffline"
        Me.gpbOffline.Size = New System.Drawing.Size(574, 58)
        Me.gpbOffline.TabIndex = 1
        Me.gpbOffline.TabStop = False
        Me.gpbOffline.Text = "Off-line"
        '
        'dudTempoOffline
        '
        Me.dudTempoOffline.Location = New System.Drawing.Point(193, 18)
        Me.dudTempoOffline.Name = "dudTempoOffline"
        Me.dudTempoOffline.Size = New System.Drawing.Size(47, 22)
        Me.dudTempoOffline.TabIndex = 1
        '
        'checkOnOff
        '
        Me.checkOnOff.Location = New System.Drawing.Point(6, 20)
        Me.checkOnOff.Name = "checkOnOff"
        Me.checkOnOff.Size = New System.Drawing.Size(191, 20)
        Me.checkOnOff.TabIndex = 0
        Me.checkOnOff.Values.Text = "Ativa Mudança Online / Offline"
        '
        'hdkConfiguracoes
        '
        Me.hdkConfiguracoes.AutoSize = False
        Me.hdkConfiguracoes.Location = New System.Drawing.Point(0, 0)
        Me.hdkConfiguracoes.Name = "hdkConfiguracoes"
        Me.hdkConfiguracoes.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        Me.hdkConfiguracoes.Size = New System.Drawing.Size(665, 52)
        Me.hdkConfiguracoes.TabIndex = 2
        Me.hdkConfiguracoes.Values.Description = ""
        Me.hdkConfiguracoes.Values.Heading = "Configurações"
        Me.hdkConfiguracoes.Values.Image = CType(resources.GetObject("hdkConfiguracoes.Values.Image"), System.Drawing.Image)
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.CheckPathExists = False
        '
        'btnBarra
        '
        Me.btnBarra.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.FormClose
        Me.btnBarra.Location = New System.Drawing.Point(597, 15)
        Me.btnBarra.Name = "btnBarra"
        Me.btnBarra.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.btnBarra.Size = New System.Drawing.Size(29, 23)
        Me.btnBarra.TabIndex = 3
        Me.btnBarra.Values.Image = My.Resources.Resources.navigate_down_icon
        Me.btnBarra.Values.Text = ""
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.FormClose
        Me.btnFechar.Location = New System.Drawing.Point(625, 15)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 4
        Me.btnFechar.Values.Image = My.Resources.Resources.Close
        Me.btnFechar.Values.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 233)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(131, 13)
        Me.Label6.TabIndex = 81
        Me.Label6.Text = "Referência para Biometria"
        '
        'cmbCodRefBio
        '
        Me.cmbCodRefBio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCodRefBio.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCodRefBio.FormattingEnabled = True
        Me.cmbCodRefBio.Items.AddRange(New Object() {"Código", "Crachá"})
        Me.cmbCodRefBio.Location = New System.Drawing.Point(145, 229)
        Me.cmbCodRefBio.Name = "cmbCodRefBio"
        Me.cmbCodRefBio.Size = New System.Drawing.Size(112, 21)
        Me.cmbCodRefBio.TabIndex = 82
        '
        'Cad_configuracoes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(665, 462)
        Me.Controls.Add(Me.btnBarra)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.hdkConfiguracoes)
        Me.Controls.Add(Me.TabPage1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.txtcodigoequipamento)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Cad_configuracoes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configurações"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.gpbCaminhoBD.ResumeLayout(False)
        Me.gpbCaminhoBD.PerformLayout()
        Me.gpbGeral.ResumeLayout(False)
        Me.gpbGeral.PerformLayout()
        CType(Me.TabPage1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.Panel.ResumeLayout(False)
        Me.TabPage1.Panel.PerformLayout()
        CType(Me.TabPage1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.gpbOffline.ResumeLayout(False)
        Me.gpbOffline.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtcodigoequipamento As System.Windows.Forms.TextBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnAlterar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSalvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtusasapewin As System.Windows.Forms.TextBox
    Friend WithEvents gpbCaminhoBD As System.Windows.Forms.GroupBox
    Friend WithEvents txtCaminhoBD As System.Windows.Forms.TextBox
    Friend WithEvents checkSapSREPInc As System.Windows.Forms.CheckBox
    Friend WithEvents gpbGeral As System.Windows.Forms.GroupBox
    Friend WithEvents cmbFormaComunicacao As System.Windows.Forms.ComboBox
    Friend WithEvents txtPortaComunicacao As System.Windows.Forms.TextBox
    Friend WithEvents lblPortaComunicacao As System.Windows.Forms.Label
    Friend WithEvents lblFormaComunicacao As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents widegan As System.Windows.Forms.CheckBox
    Friend WithEvents cmbQtdDigitos As System.Windows.Forms.ComboBox
    Friend WithEvents lblQtdDigitos As System.Windows.Forms.Label
    Friend WithEvents lblTipoLeitor As System.Windows.Forms.Label
    Friend WithEvents cmbTipoLeitor As System.Windows.Forms.ComboBox
    Friend WithEvents txtfuncaodefaul As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents hdkConfiguracoes As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents btnCaminhoBD As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnBarra As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents gpbOffline As System.Windows.Forms.GroupBox
    Friend WithEvents dudTempoOffline As ComponentFactory.Krypton.Toolkit.KryptonNumericUpDown
    Friend WithEvents checkOnOff As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents checkComdominio As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkOnlineAuto As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents chkNaoUsaCatraca As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents rdbSenhaOnIni As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rdbSenhaOnNenhum As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rdbSenhaOnAmbos As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rdbSenhaOnFechar As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents chkUsaLeitorUSB As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbTipoCartaoLido As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbQtdVariavel4 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbQtdVariavel3 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbQtdVariavel2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbQtdVariavel1 As System.Windows.Forms.ComboBox
    Friend WithEvents chkQtdDigVariavel As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbCodRefBio As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
