<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Principal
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Principal))
        Me.pnlPainel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.gpbPesquisa = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.chkUtilizaLeitor = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.btnBaixa = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.txtPesquisa = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.lblEx = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblBuscar = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblA = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.lblPer = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.dtpFim = New ComponentFactory.Krypton.Toolkit.KryptonDateTimePicker
        Me.dtpIni = New ComponentFactory.Krypton.Toolkit.KryptonDateTimePicker
        Me.gpbLista = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.lblMostrar = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.dgvLista = New ComponentFactory.Krypton.Toolkit.KryptonDataGridView
        Me.rdbTodos = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.btnAtualizarLista = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.rdbSemSaida = New ComponentFactory.Krypton.Toolkit.KryptonRadioButton
        Me.hdrBaixa = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnMinimizar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        CType(Me.pnlPainel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPainel1.SuspendLayout()
        CType(Me.gpbPesquisa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbPesquisa.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbPesquisa.Panel.SuspendLayout()
        Me.gpbPesquisa.SuspendLayout()
        CType(Me.gpbLista, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbLista.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbLista.Panel.SuspendLayout()
        Me.gpbLista.SuspendLayout()
        CType(Me.dgvLista, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlPainel1
        '
        Me.pnlPainel1.Controls.Add(Me.gpbPesquisa)
        Me.pnlPainel1.Controls.Add(Me.gpbLista)
        Me.pnlPainel1.Location = New System.Drawing.Point(0, 41)
        Me.pnlPainel1.Name = "pnlPainel1"
        Me.pnlPainel1.Size = New System.Drawing.Size(1024, 660)
        Me.pnlPainel1.TabIndex = 0
        '
        'gpbPesquisa
        '
        Me.gpbPesquisa.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ItalicPanel
        Me.gpbPesquisa.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ControlGroupBox
        Me.gpbPesquisa.Location = New System.Drawing.Point(3, 12)
        Me.gpbPesquisa.Name = "gpbPesquisa"
        '
        'gpbPesquisa.Panel
        '
        Me.gpbPesquisa.Panel.Controls.Add(Me.chkUtilizaLeitor)
        Me.gpbPesquisa.Panel.Controls.Add(Me.btnBaixa)
        Me.gpbPesquisa.Panel.Controls.Add(Me.txtPesquisa)
        Me.gpbPesquisa.Panel.Controls.Add(Me.lblEx)
        Me.gpbPesquisa.Panel.Controls.Add(Me.lblBuscar)
        Me.gpbPesquisa.Panel.Controls.Add(Me.lblA)
        Me.gpbPesquisa.Panel.Controls.Add(Me.lblPer)
        Me.gpbPesquisa.Panel.Controls.Add(Me.dtpFim)
        Me.gpbPesquisa.Panel.Controls.Add(Me.dtpIni)
        Me.gpbPesquisa.Size = New System.Drawing.Size(1018, 114)
        Me.gpbPesquisa.TabIndex = 0
        Me.gpbPesquisa.Text = "Pesquisa"
        Me.gpbPesquisa.Values.Heading = "Pesquisa"
        '
        'chkUtilizaLeitor
        '
        Me.chkUtilizaLeitor.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkUtilizaLeitor.Location = New System.Drawing.Point(62, 6)
        Me.chkUtilizaLeitor.Name = "chkUtilizaLeitor"
        Me.chkUtilizaLeitor.Size = New System.Drawing.Size(173, 20)
        Me.chkUtilizaLeitor.TabIndex = 10
        Me.chkUtilizaLeitor.Text = "Utiliza Leitor de Cartão USB"
        Me.chkUtilizaLeitor.Values.Text = "Utiliza Leitor de Cartão USB"
        '
        'btnBaixa
        '
        Me.btnBaixa.Location = New System.Drawing.Point(365, 32)
        Me.btnBaixa.Name = "btnBaixa"
        Me.btnBaixa.Size = New System.Drawing.Size(102, 30)
        Me.btnBaixa.TabIndex = 1
        Me.btnBaixa.Values.Image = My.Resources.Resources.baixa
        Me.btnBaixa.Values.Text = "Dar Baixa"
        '
        'txtPesquisa
        '
        Me.txtPesquisa.Location = New System.Drawing.Point(62, 32)
        Me.txtPesquisa.Name = "txtPesquisa"
        Me.txtPesquisa.Size = New System.Drawing.Size(297, 20)
        Me.txtPesquisa.TabIndex = 0
        '
        'lblEx
        '
        Me.lblEx.Location = New System.Drawing.Point(58, 56)
        Me.lblEx.Name = "lblEx"
        Me.lblEx.Size = New System.Drawing.Size(315, 14)
        Me.lblEx.StateCommon.ShortText.Color1 = System.Drawing.Color.Black
        Me.lblEx.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEx.TabIndex = 9
        Me.lblEx.TabStop = False
        Me.lblEx.Values.Text = "Pesquisar por Número do Crachá, Nome do Visitante ou Placa do Veículo."
        '
        'lblBuscar
        '
        Me.lblBuscar.Location = New System.Drawing.Point(10, 32)
        Me.lblBuscar.Name = "lblBuscar"
        Me.lblBuscar.Size = New System.Drawing.Size(46, 20)
        Me.lblBuscar.TabIndex = 6
        Me.lblBuscar.TabStop = False
        Me.lblBuscar.Values.Text = "Buscar"
        '
        'lblA
        '
        Me.lblA.Location = New System.Drawing.Point(892, 32)
        Me.lblA.Name = "lblA"
        Me.lblA.Size = New System.Drawing.Size(17, 20)
        Me.lblA.TabIndex = 8
        Me.lblA.Values.Text = "à"
        '
        'lblPer
        '
        Me.lblPer.Location = New System.Drawing.Point(720, 32)
        Me.lblPer.Name = "lblPer"
        Me.lblPer.Size = New System.Drawing.Size(70, 20)
        Me.lblPer.TabIndex = 7
        Me.lblPer.TabStop = False
        Me.lblPer.Values.Text = "Período de"
        '
        'dtpFim
        '
        Me.dtpFim.CustomFormat = "dd/MM/yyyy"
        Me.dtpFim.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFim.Location = New System.Drawing.Point(915, 31)
        Me.dtpFim.Name = "dtpFim"
        Me.dtpFim.Size = New System.Drawing.Size(90, 21)
        Me.dtpFim.TabIndex = 3
        '
        'dtpIni
        '
        Me.dtpIni.CustomFormat = "dd/MM/yyyy"
        Me.dtpIni.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpIni.Location = New System.Drawing.Point(796, 31)
        Me.dtpIni.Name = "dtpIni"
        Me.dtpIni.Size = New System.Drawing.Size(90, 21)
        Me.dtpIni.TabIndex = 2
        '
        'gpbLista
        '
        Me.gpbLista.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ItalicPanel
        Me.gpbLista.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.ControlClient
        Me.gpbLista.Location = New System.Drawing.Point(3, 132)
        Me.gpbLista.Name = "gpbLista"
        '
        'gpbLista.Panel
        '
        Me.gpbLista.Panel.Controls.Add(Me.lblMostrar)
        Me.gpbLista.Panel.Controls.Add(Me.dgvLista)
        Me.gpbLista.Panel.Controls.Add(Me.rdbTodos)
        Me.gpbLista.Panel.Controls.Add(Me.btnAtualizarLista)
        Me.gpbLista.Panel.Controls.Add(Me.rdbSemSaida)
        Me.gpbLista.Size = New System.Drawing.Size(1018, 515)
        Me.gpbLista.TabIndex = 13
        Me.gpbLista.Text = "Lista de Visitas"
        Me.gpbLista.Values.Heading = "Lista de Visitas"
        '
        'lblMostrar
        '
        Me.lblMostrar.Location = New System.Drawing.Point(3, 3)
        Me.lblMostrar.Name = "lblMostrar"
        Me.lblMostrar.Size = New System.Drawing.Size(53, 20)
        Me.lblMostrar.TabIndex = 13
        Me.lblMostrar.TabStop = False
        Me.lblMostrar.Values.Text = "Mostrar"
        '
        'dgvLista
        '
        Me.dgvLista.AllowUserToAddRows = False
        Me.dgvLista.AllowUserToDeleteRows = False
        Me.dgvLista.AllowUserToResizeColumns = False
        Me.dgvLista.AllowUserToResizeRows = False
        Me.dgvLista.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgvLista.Location = New System.Drawing.Point(3, 25)
        Me.dgvLista.MultiSelect = False
        Me.dgvLista.Name = "dgvLista"
        Me.dgvLista.ReadOnly = True
        Me.dgvLista.RowHeadersVisible = False
        Me.dgvLista.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.DarkGoldenrod
        Me.dgvLista.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvLista.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvLista.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvLista.Size = New System.Drawing.Size(1008, 453)
        Me.dgvLista.TabIndex = 2
        Me.dgvLista.TabStop = False
        '
        'rdbTodos
        '
        Me.rdbTodos.Location = New System.Drawing.Point(62, 3)
        Me.rdbTodos.Name = "rdbTodos"
        Me.rdbTodos.Size = New System.Drawing.Size(56, 20)
        Me.rdbTodos.TabIndex = 0
        Me.rdbTodos.Values.Text = "Todos"
        '
        'btnAtualizarLista
        '
        Me.btnAtualizarLista.Location = New System.Drawing.Point(889, 484)
        Me.btnAtualizarLista.Name = "btnAtualizarLista"
        Me.btnAtualizarLista.Size = New System.Drawing.Size(116, 25)
        Me.btnAtualizarLista.TabIndex = 3
        Me.btnAtualizarLista.Values.Image = My.Resources.Resources.Atualizar_16_x_16
        Me.btnAtualizarLista.Values.Text = "Atualizar Lista"
        '
        'rdbSemSaida
        '
        Me.rdbSemSaida.Checked = True
        Me.rdbSemSaida.Location = New System.Drawing.Point(124, 3)
        Me.rdbSemSaida.Name = "rdbSemSaida"
        Me.rdbSemSaida.Size = New System.Drawing.Size(131, 20)
        Me.rdbSemSaida.TabIndex = 1
        Me.rdbSemSaida.Values.Text = "Somente Sem Saída"
        '
        'hdrBaixa
        '
        Me.hdrBaixa.AutoSize = False
        Me.hdrBaixa.Location = New System.Drawing.Point(0, 0)
        Me.hdrBaixa.Name = "hdrBaixa"
        Me.hdrBaixa.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        Me.hdrBaixa.Size = New System.Drawing.Size(1024, 53)
        Me.hdrBaixa.TabIndex = 2
        Me.hdrBaixa.TabStop = False
        Me.hdrBaixa.Values.Description = ""
        Me.hdrBaixa.Values.Heading = "Baixa da Balança"
        Me.hdrBaixa.Values.Image = CType(resources.GetObject("hdrBaixa.Values.Image"), System.Drawing.Image)
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Form
        Me.btnFechar.Location = New System.Drawing.Point(981, 12)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 2
        Me.btnFechar.Values.Image = CType(resources.GetObject("btnFechar.Values.Image"), System.Drawing.Image)
        Me.btnFechar.Values.Text = ""
        '
        'btnMinimizar
        '
        Me.btnMinimizar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.Form
        Me.btnMinimizar.Location = New System.Drawing.Point(946, 12)
        Me.btnMinimizar.Name = "btnMinimizar"
        Me.btnMinimizar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btnMinimizar.Size = New System.Drawing.Size(29, 23)
        Me.btnMinimizar.TabIndex = 1
        Me.btnMinimizar.Values.Image = CType(resources.GetObject("btnMinimizar.Values.Image"), System.Drawing.Image)
        Me.btnMinimizar.Values.Text = ""
        '
        'Principal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1024, 690)
        Me.Controls.Add(Me.btnMinimizar)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.hdrBaixa)
        Me.Controls.Add(Me.pnlPainel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(1024, 690)
        Me.MinimumSize = New System.Drawing.Size(1024, 690)
        Me.Name = "Principal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Baixa da Balança"
        CType(Me.pnlPainel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPainel1.ResumeLayout(False)
        CType(Me.gpbPesquisa.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbPesquisa.Panel.ResumeLayout(False)
        Me.gpbPesquisa.Panel.PerformLayout()
        CType(Me.gpbPesquisa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbPesquisa.ResumeLayout(False)
        CType(Me.gpbLista.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbLista.Panel.ResumeLayout(False)
        Me.gpbLista.Panel.PerformLayout()
        CType(Me.gpbLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbLista.ResumeLayout(False)
        CType(Me.dgvLista, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlPainel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents hdrBaixa As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtPesquisa As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents lblPer As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblBuscar As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents btnAtualizarLista As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents dgvLista As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents dtpFim As ComponentFactory.Krypton.Toolkit.KryptonDateTimePicker
    Friend WithEvents dtpIni As ComponentFactory.Krypton.Toolkit.KryptonDateTimePicker
    Friend WithEvents btnBaixa As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblA As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents rdbTodos As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents rdbSemSaida As ComponentFactory.Krypton.Toolkit.KryptonRadioButton
    Friend WithEvents btnMinimizar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents gpbLista As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblMostrar As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents gpbPesquisa As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents lblEx As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents chkUtilizaLeitor As ComponentFactory.Krypton.Toolkit.KryptonCheckBox

End Class
