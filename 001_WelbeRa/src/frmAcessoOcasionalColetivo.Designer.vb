<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAcessoOcasionalColetivo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAcessoOcasionalColetivo))
        Me.tabAcessoOcasional = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.lblPacientes = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.dgvFuncionarios = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView
        Me.chkSelecao = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.gpbDados = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.btnExcluir = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.cmbQtdAcessos = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.btnIncluir = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.dtpDataOcasional = New ComponentFactory.Krypton.Toolkit.KryptonDateTimePicker
        Me.cmbEquipamentos = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.lblQtdAcessoOcasional = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblEquipamento = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtHoraIniOcasional = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
        Me.txtHoraFimOcasional = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
        Me.lblData = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblHoraFimOcasional = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.rdbLiberado = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.lblHoraIniOcasional = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.rdbControlado = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.rdbBloqueado = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.hdrBarra = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.pgbProgresso = New System.Windows.Forms.ProgressBar
        CType(Me.tabAcessoOcasional, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabAcessoOcasional.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAcessoOcasional.Panel.SuspendLayout()
        Me.tabAcessoOcasional.SuspendLayout()
        CType(Me.dgvFuncionarios, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbDados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbDados.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbDados.Panel.SuspendLayout()
        Me.gpbDados.SuspendLayout()
        CType(Me.cmbQtdAcessos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEquipamentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabAcessoOcasional
        '
        Me.tabAcessoOcasional.Location = New System.Drawing.Point(0, 52)
        Me.tabAcessoOcasional.Name = "tabAcessoOcasional"
        '
        'tabAcessoOcasional.Panel
        '
        Me.tabAcessoOcasional.Panel.Controls.Add(Me.pgbProgresso)
        Me.tabAcessoOcasional.Panel.Controls.Add(Me.lblPacientes)
        Me.tabAcessoOcasional.Panel.Controls.Add(Me.dgvFuncionarios)
        Me.tabAcessoOcasional.Panel.Controls.Add(Me.gpbDados)
        Me.tabAcessoOcasional.Size = New System.Drawing.Size(581, 477)
        Me.tabAcessoOcasional.TabIndex = 2
        Me.tabAcessoOcasional.Values.Heading = ""
        '
        'lblPacientes
        '
        Me.lblPacientes.Location = New System.Drawing.Point(12, 9)
        Me.lblPacientes.Name = "lblPacientes"
        Me.lblPacientes.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.lblPacientes.Size = New System.Drawing.Size(80, 20)
        Me.lblPacientes.TabIndex = 109
        Me.lblPacientes.Values.Text = "Funcionários"
        '
        'dgvFuncionarios
        '
        Me.dgvFuncionarios.AllowUserToAddRows = False
        Me.dgvFuncionarios.AllowUserToDeleteRows = False
        Me.dgvFuncionarios.AllowUserToResizeColumns = False
        Me.dgvFuncionarios.AllowUserToResizeRows = False
        Me.dgvFuncionarios.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.chkSelecao})
        Me.dgvFuncionarios.Location = New System.Drawing.Point(10, 35)
        Me.dgvFuncionarios.MultiSelect = False
        Me.dgvFuncionarios.Name = "dgvFuncionarios"
        Me.dgvFuncionarios.ReadOnly = True
        Me.dgvFuncionarios.RowHeadersVisible = False
        Me.dgvFuncionarios.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvFuncionarios.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvFuncionarios.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvFuncionarios.Size = New System.Drawing.Size(557, 299)
        Me.dgvFuncionarios.TabIndex = 0
        '
        'chkSelecao
        '
        Me.chkSelecao.HeaderText = ""
        Me.chkSelecao.Name = "chkSelecao"
        Me.chkSelecao.ReadOnly = True
        Me.chkSelecao.Width = 25
        '
        'gpbDados
        '
        Me.gpbDados.Location = New System.Drawing.Point(3, 340)
        Me.gpbDados.Name = "gpbDados"
        Me.gpbDados.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        '
        'gpbDados.Panel
        '
        Me.gpbDados.Panel.Controls.Add(Me.btnExcluir)
        Me.gpbDados.Panel.Controls.Add(Me.cmbQtdAcessos)
        Me.gpbDados.Panel.Controls.Add(Me.btnIncluir)
        Me.gpbDados.Panel.Controls.Add(Me.dtpDataOcasional)
        Me.gpbDados.Panel.Controls.Add(Me.cmbEquipamentos)
        Me.gpbDados.Panel.Controls.Add(Me.lblQtdAcessoOcasional)
        Me.gpbDados.Panel.Controls.Add(Me.lblEquipamento)
        Me.gpbDados.Panel.Controls.Add(Me.txtHoraIniOcasional)
        Me.gpbDados.Panel.Controls.Add(Me.txtHoraFimOcasional)
        Me.gpbDados.Panel.Controls.Add(Me.lblData)
        Me.gpbDados.Panel.Controls.Add(Me.lblHoraFimOcasional)
        Me.gpbDados.Panel.Controls.Add(Me.rdbLiberado)
        Me.gpbDados.Panel.Controls.Add(Me.lblHoraIniOcasional)
        Me.gpbDados.Panel.Controls.Add(Me.rdbControlado)
        Me.gpbDados.Panel.Controls.Add(Me.rdbBloqueado)
        Me.gpbDados.Size = New System.Drawing.Size(571, 128)
        Me.gpbDados.TabIndex = 1
        Me.gpbDados.Values.Heading = ""
        '
        'btnExcluir
        '
        Me.btnExcluir.Location = New System.Drawing.Point(471, 83)
        Me.btnExcluir.Name = "btnExcluir"
        Me.btnExcluir.Size = New System.Drawing.Size(91, 31)
        Me.btnExcluir.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExcluir.TabIndex = 9
        Me.btnExcluir.Values.Text = "Excluir"
        '
        'cmbQtdAcessos
        '
        Me.cmbQtdAcessos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbQtdAcessos.DropDownWidth = 200
        Me.cmbQtdAcessos.Enabled = False
        Me.cmbQtdAcessos.Location = New System.Drawing.Point(154, 93)
        Me.cmbQtdAcessos.Name = "cmbQtdAcessos"
        Me.cmbQtdAcessos.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.cmbQtdAcessos.Size = New System.Drawing.Size(94, 21)
        Me.cmbQtdAcessos.TabIndex = 5
        '
        'btnIncluir
        '
        Me.btnIncluir.Location = New System.Drawing.Point(374, 83)
        Me.btnIncluir.Name = "btnIncluir"
        Me.btnIncluir.Size = New System.Drawing.Size(91, 31)
        Me.btnIncluir.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIncluir.TabIndex = 8
        Me.btnIncluir.Values.Text = "Incluir"
        '
        'dtpDataOcasional
        '
        Me.dtpDataOcasional.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDataOcasional.Location = New System.Drawing.Point(345, 5)
        Me.dtpDataOcasional.Name = "dtpDataOcasional"
        Me.dtpDataOcasional.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.dtpDataOcasional.Size = New System.Drawing.Size(100, 21)
        Me.dtpDataOcasional.TabIndex = 6
        '
        'cmbEquipamentos
        '
        Me.cmbEquipamentos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEquipamentos.DropDownWidth = 200
        Me.cmbEquipamentos.Location = New System.Drawing.Point(345, 32)
        Me.cmbEquipamentos.Name = "cmbEquipamentos"
        Me.cmbEquipamentos.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.cmbEquipamentos.Size = New System.Drawing.Size(217, 21)
        Me.cmbEquipamentos.TabIndex = 7
        '
        'lblQtdAcessoOcasional
        '
        Me.lblQtdAcessoOcasional.Location = New System.Drawing.Point(153, 71)
        Me.lblQtdAcessoOcasional.Name = "lblQtdAcessoOcasional"
        Me.lblQtdAcessoOcasional.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.lblQtdAcessoOcasional.Size = New System.Drawing.Size(80, 20)
        Me.lblQtdAcessoOcasional.TabIndex = 110
        Me.lblQtdAcessoOcasional.Values.Text = "Qtd. Acessos"
        '
        'lblEquipamento
        '
        Me.lblEquipamento.Location = New System.Drawing.Point(263, 33)
        Me.lblEquipamento.Name = "lblEquipamento"
        Me.lblEquipamento.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.lblEquipamento.Size = New System.Drawing.Size(83, 20)
        Me.lblEquipamento.TabIndex = 110
        Me.lblEquipamento.Values.Text = "Equipamento"
        '
        'txtHoraIniOcasional
        '
        Me.txtHoraIniOcasional.Enabled = False
        Me.txtHoraIniOcasional.Location = New System.Drawing.Point(7, 94)
        Me.txtHoraIniOcasional.Mask = "99:99"
        Me.txtHoraIniOcasional.Name = "txtHoraIniOcasional"
        Me.txtHoraIniOcasional.Size = New System.Drawing.Size(46, 20)
        Me.txtHoraIniOcasional.TabIndex = 3
        Me.txtHoraIniOcasional.Text = "  :"
        '
        'txtHoraFimOcasional
        '
        Me.txtHoraFimOcasional.Enabled = False
        Me.txtHoraFimOcasional.Location = New System.Drawing.Point(83, 94)
        Me.txtHoraFimOcasional.Mask = "99:99"
        Me.txtHoraFimOcasional.Name = "txtHoraFimOcasional"
        Me.txtHoraFimOcasional.Size = New System.Drawing.Size(46, 20)
        Me.txtHoraFimOcasional.TabIndex = 4
        Me.txtHoraFimOcasional.Text = "  :"
        '
        'lblData
        '
        Me.lblData.Location = New System.Drawing.Point(310, 6)
        Me.lblData.Name = "lblData"
        Me.lblData.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.lblData.Size = New System.Drawing.Size(36, 20)
        Me.lblData.TabIndex = 109
        Me.lblData.Values.Text = "Data"
        '
        'lblHoraFimOcasional
        '
        Me.lblHoraFimOcasional.Location = New System.Drawing.Point(80, 73)
        Me.lblHoraFimOcasional.Name = "lblHoraFimOcasional"
        Me.lblHoraFimOcasional.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.lblHoraFimOcasional.Size = New System.Drawing.Size(66, 20)
        Me.lblHoraFimOcasional.TabIndex = 109
        Me.lblHoraFimOcasional.Values.Text = "Hora Final"
        '
        'rdbLiberado
        '
        Me.rdbLiberado.Location = New System.Drawing.Point(7, 5)
        Me.rdbLiberado.Name = "rdbLiberado"
        Me.rdbLiberado.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.rdbLiberado.Size = New System.Drawing.Size(204, 20)
        Me.rdbLiberado.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbLiberado.TabIndex = 0
        Me.rdbLiberado.Values.Text = "Liberado (Entre as 00:00 às 23:59)"
        '
        'lblHoraIniOcasional
        '
        Me.lblHoraIniOcasional.Location = New System.Drawing.Point(5, 73)
        Me.lblHoraIniOcasional.Name = "lblHoraIniOcasional"
        Me.lblHoraIniOcasional.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.lblHoraIniOcasional.Size = New System.Drawing.Size(72, 20)
        Me.lblHoraIniOcasional.TabIndex = 108
        Me.lblHoraIniOcasional.Values.Text = "Hora Inicial"
        '
        'rdbControlado
        '
        Me.rdbControlado.Location = New System.Drawing.Point(7, 47)
        Me.rdbControlado.Name = "rdbControlado"
        Me.rdbControlado.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.rdbControlado.Size = New System.Drawing.Size(84, 20)
        Me.rdbControlado.TabIndex = 2
        Me.rdbControlado.Values.Text = "Controlado"
        '
        'rdbBloqueado
        '
        Me.rdbBloqueado.Location = New System.Drawing.Point(7, 26)
        Me.rdbBloqueado.Name = "rdbBloqueado"
        Me.rdbBloqueado.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.rdbBloqueado.Size = New System.Drawing.Size(216, 20)
        Me.rdbBloqueado.TabIndex = 1
        Me.rdbBloqueado.Values.Text = "Bloqueado (Entre as 00:00 às 23:59)"
        '
        'hdrBarra
        '
        Me.hdrBarra.AutoSize = False
        Me.hdrBarra.Dock = System.Windows.Forms.DockStyle.Top
        Me.hdrBarra.Location = New System.Drawing.Point(0, 0)
        Me.hdrBarra.Name = "hdrBarra"
        Me.hdrBarra.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.hdrBarra.Size = New System.Drawing.Size(581, 53)
        Me.hdrBarra.TabIndex = 0
        Me.hdrBarra.Values.Description = ""
        Me.hdrBarra.Values.Heading = "Acesso Ocasional Coletivo"
        Me.hdrBarra.Values.Image = CType(resources.GetObject("hdrBarra.Values.Image"), System.Drawing.Image)
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.InputControl
        Me.btnFechar.Location = New System.Drawing.Point(540, 12)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 1
        Me.btnFechar.Values.Image = Global.WelbeRa.My.Resources.Resources.Close
        Me.btnFechar.Values.Text = ""
        '
        'pgbProgresso
        '
        Me.pgbProgresso.ForeColor = System.Drawing.Color.MediumAquamarine
        Me.pgbProgresso.Location = New System.Drawing.Point(98, 6)
        Me.pgbProgresso.Name = "pgbProgresso"
        Me.pgbProgresso.Size = New System.Drawing.Size(469, 23)
        Me.pgbProgresso.TabIndex = 111
        Me.pgbProgresso.Visible = False
        '
        'frmAcessoOcasionalColetivo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(581, 531)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.hdrBarra)
        Me.Controls.Add(Me.tabAcessoOcasional)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAcessoOcasionalColetivo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmAcessoOcasionalColetivo"
        CType(Me.tabAcessoOcasional.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAcessoOcasional.Panel.ResumeLayout(False)
        Me.tabAcessoOcasional.Panel.PerformLayout()
        CType(Me.tabAcessoOcasional, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAcessoOcasional.ResumeLayout(False)
        CType(Me.dgvFuncionarios, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbDados.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbDados.Panel.ResumeLayout(False)
        Me.gpbDados.Panel.PerformLayout()
        CType(Me.gpbDados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbDados.ResumeLayout(False)
        CType(Me.cmbQtdAcessos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEquipamentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabAcessoOcasional As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents gpbDados As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents hdrBarra As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents dgvFuncionarios As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents lblQtdAcessoOcasional As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtHoraIniOcasional As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents txtHoraFimOcasional As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents lblData As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblHoraFimOcasional As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents rdbLiberado As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents lblHoraIniOcasional As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents rdbControlado As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rdbBloqueado As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents dtpDataOcasional As ComponentFactory.Krypton.Toolkit.KryptonDateTimePicker
    Friend WithEvents cmbEquipamentos As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lblEquipamento As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents btnIncluir As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblPacientes As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cmbQtdAcessos As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents chkSelecao As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents btnExcluir As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents pgbProgresso As System.Windows.Forms.ProgressBar
End Class
