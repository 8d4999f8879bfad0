<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmManutencaoBiometria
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmManutencaoBiometria))
        Me.hdrManutencao = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.pnlPainel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.btnFuncBioCatraca = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.lblProgresso = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.pgbProgresso = New System.Windows.Forms.ProgressBar
        Me.dgvFuncionarios = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView
        Me.Check = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.Biometria = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblAguarde = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.btnExcluiBioBD = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.chkTodas = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.cmbEmpresa = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lstResultados = New ComponentFactory.Krypton.Toolkit.KryptonListBox
        Me.btnExcluiBioEquip = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnEnviaBio = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnRecebeBio = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.chkSelecionarTodos = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.cmbEquipamentos = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.txtPesquisa = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.btnPesquisa = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny
        Me.btnBarra = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        CType(Me.pnlPainel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPainel1.SuspendLayout()
        CType(Me.dgvFuncionarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEmpresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEquipamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'hdrManutencao
        '
        Me.hdrManutencao.AutoSize = False
        Me.hdrManutencao.Location = New System.Drawing.Point(0, 0)
        Me.hdrManutencao.Name = "hdrManutencao"
        Me.hdrManutencao.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        Me.hdrManutencao.Size = New System.Drawing.Size(713, 53)
        Me.hdrManutencao.TabIndex = 1
        Me.hdrManutencao.TabStop = False
        Me.hdrManutencao.Values.Description = ""
        Me.hdrManutencao.Values.Heading = "Manutenção de Biometrias"
        Me.hdrManutencao.Values.Image = My.Resources.Resources.ManutBio_48x48
        '
        'pnlPainel1
        '
        Me.pnlPainel1.Controls.Add(Me.btnFuncBioCatraca)
        Me.pnlPainel1.Controls.Add(Me.lblProgresso)
        Me.pnlPainel1.Controls.Add(Me.pgbProgresso)
        Me.pnlPainel1.Controls.Add(Me.dgvFuncionarios)
        Me.pnlPainel1.Controls.Add(Me.lblAguarde)
        Me.pnlPainel1.Controls.Add(Me.btnExcluiBioBD)
        Me.pnlPainel1.Controls.Add(Me.chkTodas)
        Me.pnlPainel1.Controls.Add(Me.KryptonLabel3)
        Me.pnlPainel1.Controls.Add(Me.cmbEmpresa)
        Me.pnlPainel1.Controls.Add(Me.KryptonLabel2)
        Me.pnlPainel1.Controls.Add(Me.lstResultados)
        Me.pnlPainel1.Controls.Add(Me.btnExcluiBioEquip)
        Me.pnlPainel1.Controls.Add(Me.btnEnviaBio)
        Me.pnlPainel1.Controls.Add(Me.btnRecebeBio)
        Me.pnlPainel1.Controls.Add(Me.chkSelecionarTodos)
        Me.pnlPainel1.Controls.Add(Me.KryptonLabel1)
        Me.pnlPainel1.Controls.Add(Me.cmbEquipamentos)
        Me.pnlPainel1.Location = New System.Drawing.Point(0, 41)
        Me.pnlPainel1.Name = "pnlPainel1"
        Me.pnlPainel1.Size = New System.Drawing.Size(717, 536)
        Me.pnlPainel1.TabIndex = 0
        '
        'btnFuncBioCatraca
        '
        Me.btnFuncBioCatraca.Location = New System.Drawing.Point(504, 43)
        Me.btnFuncBioCatraca.Name = "btnFuncBioCatraca"
        Me.btnFuncBioCatraca.Size = New System.Drawing.Size(197, 25)
        Me.btnFuncBioCatraca.TabIndex = 29
        Me.btnFuncBioCatraca.Values.Text = "Func. c/ biometria no equip."
        '
        'lblProgresso
        '
        Me.lblProgresso.Location = New System.Drawing.Point(12, 347)
        Me.lblProgresso.Name = "lblProgresso"
        Me.lblProgresso.Size = New System.Drawing.Size(65, 20)
        Me.lblProgresso.TabIndex = 28
        Me.lblProgresso.TabStop = False
        Me.lblProgresso.Values.Text = "Progresso"
        Me.lblProgresso.Visible = False
        '
        'pgbProgresso
        '
        Me.pgbProgresso.ForeColor = System.Drawing.Color.MediumAquamarine
        Me.pgbProgresso.Location = New System.Drawing.Point(83, 344)
        Me.pgbProgresso.Name = "pgbProgresso"
        Me.pgbProgresso.Size = New System.Drawing.Size(618, 23)
        Me.pgbProgresso.TabIndex = 27
        Me.pgbProgresso.Visible = False
        '
        'dgvFuncionarios
        '
        Me.dgvFuncionarios.AllowUserToAddRows = False
        Me.dgvFuncionarios.AllowUserToDeleteRows = False
        Me.dgvFuncionarios.AllowUserToResizeColumns = False
        Me.dgvFuncionarios.AllowUserToResizeRows = False
        Me.dgvFuncionarios.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvFuncionarios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Check, Me.Biometria})
        Me.dgvFuncionarios.Location = New System.Drawing.Point(12, 98)
        Me.dgvFuncionarios.MultiSelect = False
        Me.dgvFuncionarios.Name = "dgvFuncionarios"
        Me.dgvFuncionarios.RowHeadersVisible = False
        Me.dgvFuncionarios.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvFuncionarios.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvFuncionarios.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvFuncionarios.Size = New System.Drawing.Size(486, 214)
        Me.dgvFuncionarios.TabIndex = 3
        '
        'Check
        '
        Me.Check.HeaderText = ""
        Me.Check.MinimumWidth = 25
        Me.Check.Name = "Check"
        Me.Check.Width = 25
        '
        'Biometria
        '
        Me.Biometria.HeaderText = "BIO"
        Me.Biometria.Name = "Biometria"
        Me.Biometria.Width = 55
        '
        'lblAguarde
        '
        Me.lblAguarde.AutoSize = False
        Me.lblAguarde.Location = New System.Drawing.Point(132, 151)
        Me.lblAguarde.Name = "lblAguarde"
        Me.lblAguarde.Size = New System.Drawing.Size(238, 80)
        Me.lblAguarde.StateCommon.LongText.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAguarde.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAguarde.TabIndex = 26
        Me.lblAguarde.Values.Text = "Por favor, aguarde..."
        '
        'btnExcluiBioBD
        '
        Me.btnExcluiBioBD.Location = New System.Drawing.Point(504, 276)
        Me.btnExcluiBioBD.Name = "btnExcluiBioBD"
        Me.btnExcluiBioBD.Size = New System.Drawing.Size(197, 62)
        Me.btnExcluiBioBD.TabIndex = 8
        Me.btnExcluiBioBD.Values.Image = My.Resources.Resources.Excluir_BD48x48
        Me.btnExcluiBioBD.Values.Text = "  Excluir Biometrias da " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     Base de Dados"
        '
        'chkTodas
        '
        Me.chkTodas.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkTodas.Location = New System.Drawing.Point(442, 71)
        Me.chkTodas.Name = "chkTodas"
        Me.chkTodas.Size = New System.Drawing.Size(56, 20)
        Me.chkTodas.TabIndex = 2
        Me.chkTodas.Text = "Todas"
        Me.chkTodas.Values.Text = "Todas"
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Location = New System.Drawing.Point(12, 72)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(57, 20)
        Me.KryptonLabel3.TabIndex = 23
        Me.KryptonLabel3.Values.Text = "Empresa"
        '
        'cmbEmpresa
        '
        Me.cmbEmpresa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEmpresa.DropDownWidth = 341
        Me.cmbEmpresa.Enabled = False
        Me.cmbEmpresa.Location = New System.Drawing.Point(75, 71)
        Me.cmbEmpresa.Name = "cmbEmpresa"
        Me.cmbEmpresa.Size = New System.Drawing.Size(361, 21)
        Me.cmbEmpresa.TabIndex = 1
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Location = New System.Drawing.Point(12, 369)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(190, 20)
        Me.KryptonLabel2.TabIndex = 20
        Me.KryptonLabel2.TabStop = False
        Me.KryptonLabel2.Values.Text = "Resultado(s) da(s) Operação(ões)"
        '
        'lstResultados
        '
        Me.lstResultados.Location = New System.Drawing.Point(12, 395)
        Me.lstResultados.Name = "lstResultados"
        Me.lstResultados.Size = New System.Drawing.Size(689, 123)
        Me.lstResultados.TabIndex = 19
        Me.lstResultados.TabStop = False
        '
        'btnExcluiBioEquip
        '
        Me.btnExcluiBioEquip.Location = New System.Drawing.Point(504, 208)
        Me.btnExcluiBioEquip.Name = "btnExcluiBioEquip"
        Me.btnExcluiBioEquip.Size = New System.Drawing.Size(197, 62)
        Me.btnExcluiBioEquip.TabIndex = 7
        Me.btnExcluiBioEquip.Values.Image = My.Resources.Resources.Excluir_Bio_48x48
        Me.btnExcluiBioEquip.Values.Text = "Excluir Biometrias do " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "      Equipamento"
        '
        'btnEnviaBio
        '
        Me.btnEnviaBio.Location = New System.Drawing.Point(504, 140)
        Me.btnEnviaBio.Name = "btnEnviaBio"
        Me.btnEnviaBio.Size = New System.Drawing.Size(197, 62)
        Me.btnEnviaBio.TabIndex = 6
        Me.btnEnviaBio.Values.Image = My.Resources.Resources.Enviar_Bio_48x48
        Me.btnEnviaBio.Values.Text = "    Enviar Biometrias"
        '
        'btnRecebeBio
        '
        Me.btnRecebeBio.Location = New System.Drawing.Point(504, 72)
        Me.btnRecebeBio.Name = "btnRecebeBio"
        Me.btnRecebeBio.Size = New System.Drawing.Size(197, 62)
        Me.btnRecebeBio.TabIndex = 5
        Me.btnRecebeBio.Values.Image = My.Resources.Resources.Receber_Bio_48x48
        Me.btnRecebeBio.Values.Text = "Receber Biometrias"
        '
        'chkSelecionarTodos
        '
        Me.chkSelecionarTodos.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkSelecionarTodos.Location = New System.Drawing.Point(293, 318)
        Me.chkSelecionarTodos.Name = "chkSelecionarTodos"
        Me.chkSelecionarTodos.Size = New System.Drawing.Size(205, 20)
        Me.chkSelecionarTodos.TabIndex = 4
        Me.chkSelecionarTodos.Text = "Selecionar Todos os Funcionários"
        Me.chkSelecionarTodos.Values.Text = "Selecionar Todos os Funcionários"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(12, 19)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(160, 20)
        Me.KryptonLabel1.TabIndex = 13
        Me.KryptonLabel1.TabStop = False
        Me.KryptonLabel1.Values.Text = "Selecione um equipamento"
        '
        'cmbEquipamentos
        '
        Me.cmbEquipamentos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEquipamentos.DropDownWidth = 341
        Me.cmbEquipamentos.Enabled = False
        Me.cmbEquipamentos.Location = New System.Drawing.Point(178, 18)
        Me.cmbEquipamentos.Name = "cmbEquipamentos"
        Me.cmbEquipamentos.Size = New System.Drawing.Size(523, 21)
        Me.cmbEquipamentos.TabIndex = 0
        '
        'txtPesquisa
        '
        Me.txtPesquisa.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.btnPesquisa})
        Me.txtPesquisa.Location = New System.Drawing.Point(392, 13)
        Me.txtPesquisa.Name = "txtPesquisa"
        Me.txtPesquisa.Size = New System.Drawing.Size(227, 22)
        Me.txtPesquisa.StateActive.Content.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPesquisa.TabIndex = 18
        Me.txtPesquisa.TabStop = False
        Me.txtPesquisa.Text = " Busca Avançada"
        Me.txtPesquisa.Visible = False
        '
        'btnPesquisa
        '
        Me.btnPesquisa.Image = CType(resources.GetObject("btnPesquisa.Image"), System.Drawing.Image)
        Me.btnPesquisa.UniqueName = "42C87DB9C8214E94E68E1590F98C3E9C"
        '
        'btnBarra
        '
        Me.btnBarra.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.InputControl
        Me.btnBarra.Location = New System.Drawing.Point(637, 12)
        Me.btnBarra.Name = "btnBarra"
        Me.btnBarra.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btnBarra.Size = New System.Drawing.Size(29, 23)
        Me.btnBarra.TabIndex = 2
        Me.btnBarra.Values.Image = My.Resources.Resources.Barra
        Me.btnBarra.Values.Text = ""
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.InputControl
        Me.btnFechar.Location = New System.Drawing.Point(672, 12)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 3
        Me.btnFechar.Values.Image = My.Resources.Resources.Fechar
        Me.btnFechar.Values.Text = ""
        '
        'frmManutencaoBiometria
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(713, 570)
        Me.Controls.Add(Me.txtPesquisa)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.btnBarra)
        Me.Controls.Add(Me.hdrManutencao)
        Me.Controls.Add(Me.pnlPainel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(713, 570)
        Me.MinimumSize = New System.Drawing.Size(713, 570)
        Me.Name = "frmManutencaoBiometria"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Manutenção de Biometrias v."
        CType(Me.pnlPainel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPainel1.ResumeLayout(False)
        Me.pnlPainel1.PerformLayout()
        CType(Me.dgvFuncionarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEmpresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEquipamentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents hdrManutencao As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents pnlPainel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lstResultados As ComponentFactory.Krypton.Toolkit.KryptonListBox
    Friend WithEvents btnExcluiBioEquip As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnEnviaBio As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnRecebeBio As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents chkSelecionarTodos As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cmbEquipamentos As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents txtPesquisa As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents btnPesquisa As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents btnBarra As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents dgvFuncionarios As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents chkTodas As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cmbEmpresa As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents btnExcluiBioBD As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblAguarde As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Check As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Biometria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblProgresso As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents pgbProgresso As System.Windows.Forms.ProgressBar
    Friend WithEvents btnFuncBioCatraca As ComponentFactory.Krypton.Toolkit.KryptonButton

End Class
