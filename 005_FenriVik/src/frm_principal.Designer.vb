<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_principal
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_principal))
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.KryptonGroupBox10 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.txtEquipamento10 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.txtnome10 = New System.Windows.Forms.Label
        Me.Foto10 = New System.Windows.Forms.PictureBox
        Me.KryptonGroupBox9 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.txtEquipamento9 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.txtnome9 = New System.Windows.Forms.Label
        Me.Foto9 = New System.Windows.Forms.PictureBox
        Me.KryptonGroupBox8 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.txtEquipamento8 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.txtnome8 = New System.Windows.Forms.Label
        Me.Foto8 = New System.Windows.Forms.PictureBox
        Me.KryptonGroupBox7 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.txtEquipamento6 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.txtnome6 = New System.Windows.Forms.Label
        Me.Foto6 = New System.Windows.Forms.PictureBox
        Me.KryptonGroupBox6 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.txtEquipamento5 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.txtnome5 = New System.Windows.Forms.Label
        Me.Foto5 = New System.Windows.Forms.PictureBox
        Me.KryptonGroupBox5 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.txtEquipamento4 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.txtnome4 = New System.Windows.Forms.Label
        Me.Foto4 = New System.Windows.Forms.PictureBox
        Me.KryptonGroupBox4 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.txtEquipamento3 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.txtnome3 = New System.Windows.Forms.Label
        Me.Foto3 = New System.Windows.Forms.PictureBox
        Me.KryptonGroupBox3 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.txtEquipamento2 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtnome2 = New System.Windows.Forms.Label
        Me.Foto2 = New System.Windows.Forms.PictureBox
        Me.KryptonGroupBox2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.txtEquipamento1 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtnome1 = New System.Windows.Forms.Label
        Me.Foto1 = New System.Windows.Forms.PictureBox
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.txtEquipamento7 = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.txtnome7 = New System.Windows.Forms.Label
        Me.Foto7 = New System.Windows.Forms.PictureBox
        Me.GridInverso = New System.Windows.Forms.DataGridView
        Me.btn_parar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btn_iniciar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.GridMonitora = New System.Windows.Forms.DataGridView
        Me.txtMarcacoes = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.KryptonHeader1 = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.Atualiza = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.KryptonGroupBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox10.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox10.Panel.SuspendLayout()
        Me.KryptonGroupBox10.SuspendLayout()
        CType(Me.txtEquipamento10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.Foto10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox9.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox9.Panel.SuspendLayout()
        Me.KryptonGroupBox9.SuspendLayout()
        CType(Me.txtEquipamento9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        CType(Me.Foto9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox8.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox8.Panel.SuspendLayout()
        Me.KryptonGroupBox8.SuspendLayout()
        CType(Me.txtEquipamento8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.Foto8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox7.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox7.Panel.SuspendLayout()
        Me.KryptonGroupBox7.SuspendLayout()
        CType(Me.txtEquipamento6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.Foto6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox6.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox6.Panel.SuspendLayout()
        Me.KryptonGroupBox6.SuspendLayout()
        CType(Me.txtEquipamento5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.Foto5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox5.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox5.Panel.SuspendLayout()
        Me.KryptonGroupBox5.SuspendLayout()
        CType(Me.txtEquipamento4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.Foto4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox4.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox4.Panel.SuspendLayout()
        Me.KryptonGroupBox4.SuspendLayout()
        CType(Me.txtEquipamento3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.Foto3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox3.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox3.Panel.SuspendLayout()
        Me.KryptonGroupBox3.SuspendLayout()
        CType(Me.txtEquipamento2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.Foto2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox2.Panel.SuspendLayout()
        Me.KryptonGroupBox2.SuspendLayout()
        CType(Me.txtEquipamento1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Foto1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        CType(Me.txtEquipamento7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.Foto7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridInverso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridMonitora, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.KryptonGroupBox10)
        Me.KryptonPanel1.Controls.Add(Me.KryptonGroupBox9)
        Me.KryptonPanel1.Controls.Add(Me.KryptonGroupBox8)
        Me.KryptonPanel1.Controls.Add(Me.KryptonGroupBox7)
        Me.KryptonPanel1.Controls.Add(Me.KryptonGroupBox6)
        Me.KryptonPanel1.Controls.Add(Me.KryptonGroupBox5)
        Me.KryptonPanel1.Controls.Add(Me.KryptonGroupBox4)
        Me.KryptonPanel1.Controls.Add(Me.KryptonGroupBox3)
        Me.KryptonPanel1.Controls.Add(Me.KryptonGroupBox2)
        Me.KryptonPanel1.Controls.Add(Me.KryptonGroupBox1)
        Me.KryptonPanel1.Controls.Add(Me.GridInverso)
        Me.KryptonPanel1.Controls.Add(Me.btn_parar)
        Me.KryptonPanel1.Controls.Add(Me.btn_iniciar)
        Me.KryptonPanel1.Controls.Add(Me.GridMonitora)
        Me.KryptonPanel1.Controls.Add(Me.txtMarcacoes)
        Me.KryptonPanel1.Controls.Add(Me.KryptonHeader1)
        Me.KryptonPanel1.Location = New System.Drawing.Point(-2, -1)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(788, 696)
        Me.KryptonPanel1.TabIndex = 0
        '
        'KryptonGroupBox10
        '
        Me.KryptonGroupBox10.Location = New System.Drawing.Point(599, 230)
        Me.KryptonGroupBox10.Name = "KryptonGroupBox10"
        Me.KryptonGroupBox10.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        '
        'KryptonGroupBox10.Panel
        '
        Me.KryptonGroupBox10.Panel.Controls.Add(Me.txtEquipamento10)
        Me.KryptonGroupBox10.Panel.Controls.Add(Me.Panel10)
        Me.KryptonGroupBox10.Panel.Controls.Add(Me.Foto10)
        Me.KryptonGroupBox10.Size = New System.Drawing.Size(129, 159)
        Me.KryptonGroupBox10.TabIndex = 123
        Me.KryptonGroupBox10.Values.Heading = ""
        '
        'txtEquipamento10
        '
        Me.txtEquipamento10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtEquipamento10.DropDownWidth = 250
        Me.txtEquipamento10.Location = New System.Drawing.Point(1, 4)
        Me.txtEquipamento10.Name = "txtEquipamento10"
        Me.txtEquipamento10.Size = New System.Drawing.Size(122, 22)
        Me.txtEquipamento10.Sorted = True
        Me.txtEquipamento10.TabIndex = 112
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Red
        Me.Panel10.Controls.Add(Me.txtnome10)
        Me.Panel10.Location = New System.Drawing.Point(3, 135)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(119, 16)
        Me.Panel10.TabIndex = 102
        '
        'txtnome10
        '
        Me.txtnome10.AutoSize = True
        Me.txtnome10.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnome10.Location = New System.Drawing.Point(3, 0)
        Me.txtnome10.Name = "txtnome10"
        Me.txtnome10.Size = New System.Drawing.Size(20, 11)
        Me.txtnome10.TabIndex = 5
        Me.txtnome10.Text = "....."
        '
        'Foto10
        '
        Me.Foto10.BackColor = System.Drawing.Color.Transparent
        Me.Foto10.Location = New System.Drawing.Point(2, 27)
        Me.Foto10.Name = "Foto10"
        Me.Foto10.Size = New System.Drawing.Size(120, 105)
        Me.Foto10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Foto10.TabIndex = 82
        Me.Foto10.TabStop = False
        '
        'KryptonGroupBox9
        '
        Me.KryptonGroupBox9.Location = New System.Drawing.Point(464, 230)
        Me.KryptonGroupBox9.Name = "KryptonGroupBox9"
        Me.KryptonGroupBox9.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        '
        'KryptonGroupBox9.Panel
        '
        Me.KryptonGroupBox9.Panel.Controls.Add(Me.txtEquipamento9)
        Me.KryptonGroupBox9.Panel.Controls.Add(Me.Panel9)
        Me.KryptonGroupBox9.Panel.Controls.Add(Me.Foto9)
        Me.KryptonGroupBox9.Size = New System.Drawing.Size(129, 159)
        Me.KryptonGroupBox9.TabIndex = 122
        Me.KryptonGroupBox9.Values.Heading = ""
        '
        'txtEquipamento9
        '
        Me.txtEquipamento9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtEquipamento9.DropDownWidth = 250
        Me.txtEquipamento9.Location = New System.Drawing.Point(1, 3)
        Me.txtEquipamento9.Name = "txtEquipamento9"
        Me.txtEquipamento9.Size = New System.Drawing.Size(122, 22)
        Me.txtEquipamento9.Sorted = True
        Me.txtEquipamento9.TabIndex = 111
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Red
        Me.Panel9.Controls.Add(Me.txtnome9)
        Me.Panel9.Location = New System.Drawing.Point(6, 135)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(119, 16)
        Me.Panel9.TabIndex = 101
        '
        'txtnome9
        '
        Me.txtnome9.AutoSize = True
        Me.txtnome9.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnome9.Location = New System.Drawing.Point(1, 0)
        Me.txtnome9.Name = "txtnome9"
        Me.txtnome9.Size = New System.Drawing.Size(20, 11)
        Me.txtnome9.TabIndex = 4
        Me.txtnome9.Text = "....."
        '
        'Foto9
        '
        Me.Foto9.BackColor = System.Drawing.Color.Transparent
        Me.Foto9.Location = New System.Drawing.Point(2, 27)
        Me.Foto9.Name = "Foto9"
        Me.Foto9.Size = New System.Drawing.Size(120, 105)
        Me.Foto9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Foto9.TabIndex = 80
        Me.Foto9.TabStop = False
        '
        'KryptonGroupBox8
        '
        Me.KryptonGroupBox8.Location = New System.Drawing.Point(329, 230)
        Me.KryptonGroupBox8.Name = "KryptonGroupBox8"
        Me.KryptonGroupBox8.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        '
        'KryptonGroupBox8.Panel
        '
        Me.KryptonGroupBox8.Panel.Controls.Add(Me.txtEquipamento8)
        Me.KryptonGroupBox8.Panel.Controls.Add(Me.Panel8)
        Me.KryptonGroupBox8.Panel.Controls.Add(Me.Foto8)
        Me.KryptonGroupBox8.Size = New System.Drawing.Size(129, 159)
        Me.KryptonGroupBox8.TabIndex = 121
        Me.KryptonGroupBox8.Values.Heading = ""
        '
        'txtEquipamento8
        '
        Me.txtEquipamento8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtEquipamento8.DropDownWidth = 250
        Me.txtEquipamento8.Location = New System.Drawing.Point(1, 3)
        Me.txtEquipamento8.Name = "txtEquipamento8"
        Me.txtEquipamento8.Size = New System.Drawing.Size(122, 22)
        Me.txtEquipamento8.Sorted = True
        Me.txtEquipamento8.TabIndex = 110
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Red
        Me.Panel8.Controls.Add(Me.txtnome8)
        Me.Panel8.Location = New System.Drawing.Point(3, 134)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(119, 16)
        Me.Panel8.TabIndex = 100
        '
        'txtnome8
        '
        Me.txtnome8.AutoSize = True
        Me.txtnome8.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnome8.Location = New System.Drawing.Point(1, 0)
        Me.txtnome8.Name = "txtnome8"
        Me.txtnome8.Size = New System.Drawing.Size(20, 11)
        Me.txtnome8.TabIndex = 3
        Me.txtnome8.Text = "....."
        '
        'Foto8
        '
        Me.Foto8.BackColor = System.Drawing.Color.Transparent
        Me.Foto8.Location = New System.Drawing.Point(2, 27)
        Me.Foto8.Name = "Foto8"
        Me.Foto8.Size = New System.Drawing.Size(120, 105)
        Me.Foto8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Foto8.TabIndex = 79
        Me.Foto8.TabStop = False
        '
        'KryptonGroupBox7
        '
        Me.KryptonGroupBox7.Location = New System.Drawing.Point(60, 230)
        Me.KryptonGroupBox7.Name = "KryptonGroupBox7"
        Me.KryptonGroupBox7.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        '
        'KryptonGroupBox7.Panel
        '
        Me.KryptonGroupBox7.Panel.Controls.Add(Me.txtEquipamento6)
        Me.KryptonGroupBox7.Panel.Controls.Add(Me.Panel6)
        Me.KryptonGroupBox7.Panel.Controls.Add(Me.Foto6)
        Me.KryptonGroupBox7.Size = New System.Drawing.Size(129, 159)
        Me.KryptonGroupBox7.TabIndex = 120
        Me.KryptonGroupBox7.Values.Heading = ""
        '
        'txtEquipamento6
        '
        Me.txtEquipamento6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtEquipamento6.DropDownWidth = 250
        Me.txtEquipamento6.Location = New System.Drawing.Point(1, 4)
        Me.txtEquipamento6.Name = "txtEquipamento6"
        Me.txtEquipamento6.Size = New System.Drawing.Size(122, 22)
        Me.txtEquipamento6.Sorted = True
        Me.txtEquipamento6.TabIndex = 108
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Red
        Me.Panel6.Controls.Add(Me.txtnome6)
        Me.Panel6.Location = New System.Drawing.Point(3, 135)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(119, 16)
        Me.Panel6.TabIndex = 98
        '
        'txtnome6
        '
        Me.txtnome6.AutoSize = True
        Me.txtnome6.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnome6.Location = New System.Drawing.Point(2, 0)
        Me.txtnome6.Name = "txtnome6"
        Me.txtnome6.Size = New System.Drawing.Size(20, 11)
        Me.txtnome6.TabIndex = 1
        Me.txtnome6.Text = "....."
        '
        'Foto6
        '
        Me.Foto6.BackColor = System.Drawing.Color.Transparent
        Me.Foto6.Location = New System.Drawing.Point(2, 27)
        Me.Foto6.Name = "Foto6"
        Me.Foto6.Size = New System.Drawing.Size(120, 105)
        Me.Foto6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Foto6.TabIndex = 77
        Me.Foto6.TabStop = False
        '
        'KryptonGroupBox6
        '
        Me.KryptonGroupBox6.Location = New System.Drawing.Point(599, 65)
        Me.KryptonGroupBox6.Name = "KryptonGroupBox6"
        Me.KryptonGroupBox6.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        '
        'KryptonGroupBox6.Panel
        '
        Me.KryptonGroupBox6.Panel.Controls.Add(Me.txtEquipamento5)
        Me.KryptonGroupBox6.Panel.Controls.Add(Me.Panel5)
        Me.KryptonGroupBox6.Panel.Controls.Add(Me.Foto5)
        Me.KryptonGroupBox6.Size = New System.Drawing.Size(129, 159)
        Me.KryptonGroupBox6.TabIndex = 119
        Me.KryptonGroupBox6.Values.Heading = ""
        '
        'txtEquipamento5
        '
        Me.txtEquipamento5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtEquipamento5.DropDownWidth = 250
        Me.txtEquipamento5.Location = New System.Drawing.Point(1, 4)
        Me.txtEquipamento5.Name = "txtEquipamento5"
        Me.txtEquipamento5.Size = New System.Drawing.Size(122, 22)
        Me.txtEquipamento5.Sorted = True
        Me.txtEquipamento5.TabIndex = 107
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Red
        Me.Panel5.Controls.Add(Me.txtnome5)
        Me.Panel5.Location = New System.Drawing.Point(3, 134)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(118, 16)
        Me.Panel5.TabIndex = 97
        '
        'txtnome5
        '
        Me.txtnome5.AutoSize = True
        Me.txtnome5.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnome5.Location = New System.Drawing.Point(1, 0)
        Me.txtnome5.Name = "txtnome5"
        Me.txtnome5.Size = New System.Drawing.Size(20, 11)
        Me.txtnome5.TabIndex = 6
        Me.txtnome5.Text = "....."
        '
        'Foto5
        '
        Me.Foto5.BackColor = System.Drawing.Color.Transparent
        Me.Foto5.Location = New System.Drawing.Point(2, 27)
        Me.Foto5.Name = "Foto5"
        Me.Foto5.Size = New System.Drawing.Size(120, 105)
        Me.Foto5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Foto5.TabIndex = 81
        Me.Foto5.TabStop = False
        '
        'KryptonGroupBox5
        '
        Me.KryptonGroupBox5.Location = New System.Drawing.Point(464, 65)
        Me.KryptonGroupBox5.Name = "KryptonGroupBox5"
        Me.KryptonGroupBox5.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        '
        'KryptonGroupBox5.Panel
        '
        Me.KryptonGroupBox5.Panel.Controls.Add(Me.txtEquipamento4)
        Me.KryptonGroupBox5.Panel.Controls.Add(Me.Panel4)
        Me.KryptonGroupBox5.Panel.Controls.Add(Me.Foto4)
        Me.KryptonGroupBox5.Size = New System.Drawing.Size(129, 159)
        Me.KryptonGroupBox5.TabIndex = 118
        Me.KryptonGroupBox5.Values.Heading = ""
        '
        'txtEquipamento4
        '
        Me.txtEquipamento4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtEquipamento4.DropDownWidth = 250
        Me.txtEquipamento4.Location = New System.Drawing.Point(1, 3)
        Me.txtEquipamento4.Name = "txtEquipamento4"
        Me.txtEquipamento4.Size = New System.Drawing.Size(122, 22)
        Me.txtEquipamento4.Sorted = True
        Me.txtEquipamento4.TabIndex = 106
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Red
        Me.Panel4.Controls.Add(Me.txtnome4)
        Me.Panel4.Location = New System.Drawing.Point(3, 134)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(118, 16)
        Me.Panel4.TabIndex = 96
        '
        'txtnome4
        '
        Me.txtnome4.AutoSize = True
        Me.txtnome4.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnome4.Location = New System.Drawing.Point(1, 0)
        Me.txtnome4.Name = "txtnome4"
        Me.txtnome4.Size = New System.Drawing.Size(20, 11)
        Me.txtnome4.TabIndex = 3
        Me.txtnome4.Text = "....."
        '
        'Foto4
        '
        Me.Foto4.BackColor = System.Drawing.Color.Transparent
        Me.Foto4.Location = New System.Drawing.Point(2, 26)
        Me.Foto4.Name = "Foto4"
        Me.Foto4.Size = New System.Drawing.Size(120, 105)
        Me.Foto4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Foto4.TabIndex = 76
        Me.Foto4.TabStop = False
        '
        'KryptonGroupBox4
        '
        Me.KryptonGroupBox4.Location = New System.Drawing.Point(329, 65)
        Me.KryptonGroupBox4.Name = "KryptonGroupBox4"
        Me.KryptonGroupBox4.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        '
        'KryptonGroupBox4.Panel
        '
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.txtEquipamento3)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.Panel3)
        Me.KryptonGroupBox4.Panel.Controls.Add(Me.Foto3)
        Me.KryptonGroupBox4.Size = New System.Drawing.Size(129, 159)
        Me.KryptonGroupBox4.TabIndex = 117
        Me.KryptonGroupBox4.Values.Heading = ""
        '
        'txtEquipamento3
        '
        Me.txtEquipamento3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtEquipamento3.DropDownWidth = 250
        Me.txtEquipamento3.Location = New System.Drawing.Point(1, 3)
        Me.txtEquipamento3.Name = "txtEquipamento3"
        Me.txtEquipamento3.Size = New System.Drawing.Size(122, 22)
        Me.txtEquipamento3.Sorted = True
        Me.txtEquipamento3.TabIndex = 105
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Red
        Me.Panel3.Controls.Add(Me.txtnome3)
        Me.Panel3.Location = New System.Drawing.Point(3, 134)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(118, 16)
        Me.Panel3.TabIndex = 95
        '
        'txtnome3
        '
        Me.txtnome3.AutoSize = True
        Me.txtnome3.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnome3.Location = New System.Drawing.Point(1, 0)
        Me.txtnome3.Name = "txtnome3"
        Me.txtnome3.Size = New System.Drawing.Size(20, 11)
        Me.txtnome3.TabIndex = 2
        Me.txtnome3.Text = "....."
        '
        'Foto3
        '
        Me.Foto3.BackColor = System.Drawing.Color.Transparent
        Me.Foto3.Location = New System.Drawing.Point(2, 26)
        Me.Foto3.Name = "Foto3"
        Me.Foto3.Size = New System.Drawing.Size(120, 105)
        Me.Foto3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Foto3.TabIndex = 75
        Me.Foto3.TabStop = False
        '
        'KryptonGroupBox3
        '
        Me.KryptonGroupBox3.Location = New System.Drawing.Point(194, 65)
        Me.KryptonGroupBox3.Name = "KryptonGroupBox3"
        Me.KryptonGroupBox3.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        '
        'KryptonGroupBox3.Panel
        '
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.txtEquipamento2)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.Panel2)
        Me.KryptonGroupBox3.Panel.Controls.Add(Me.Foto2)
        Me.KryptonGroupBox3.Size = New System.Drawing.Size(129, 159)
        Me.KryptonGroupBox3.TabIndex = 116
        Me.KryptonGroupBox3.Values.Heading = ""
        '
        'txtEquipamento2
        '
        Me.txtEquipamento2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtEquipamento2.DropDownWidth = 250
        Me.txtEquipamento2.Location = New System.Drawing.Point(2, 4)
        Me.txtEquipamento2.Name = "txtEquipamento2"
        Me.txtEquipamento2.Size = New System.Drawing.Size(120, 22)
        Me.txtEquipamento2.Sorted = True
        Me.txtEquipamento2.TabIndex = 104
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Red
        Me.Panel2.Controls.Add(Me.txtnome2)
        Me.Panel2.Location = New System.Drawing.Point(3, 134)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(119, 16)
        Me.Panel2.TabIndex = 94
        '
        'txtnome2
        '
        Me.txtnome2.AutoSize = True
        Me.txtnome2.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnome2.Location = New System.Drawing.Point(1, 0)
        Me.txtnome2.Name = "txtnome2"
        Me.txtnome2.Size = New System.Drawing.Size(20, 11)
        Me.txtnome2.TabIndex = 1
        Me.txtnome2.Text = "....."
        '
        'Foto2
        '
        Me.Foto2.BackColor = System.Drawing.Color.Transparent
        Me.Foto2.Location = New System.Drawing.Point(2, 27)
        Me.Foto2.Name = "Foto2"
        Me.Foto2.Size = New System.Drawing.Size(120, 105)
        Me.Foto2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Foto2.TabIndex = 74
        Me.Foto2.TabStop = False
        '
        'KryptonGroupBox2
        '
        Me.KryptonGroupBox2.Location = New System.Drawing.Point(60, 65)
        Me.KryptonGroupBox2.Name = "KryptonGroupBox2"
        Me.KryptonGroupBox2.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        '
        'KryptonGroupBox2.Panel
        '
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.txtEquipamento1)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.Panel1)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.Foto1)
        Me.KryptonGroupBox2.Size = New System.Drawing.Size(129, 159)
        Me.KryptonGroupBox2.TabIndex = 115
        Me.KryptonGroupBox2.Values.Heading = ""
        '
        'txtEquipamento1
        '
        Me.txtEquipamento1.DropDownHeight = 500
        Me.txtEquipamento1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtEquipamento1.DropDownWidth = 250
        Me.txtEquipamento1.Location = New System.Drawing.Point(1, 4)
        Me.txtEquipamento1.Name = "txtEquipamento1"
        Me.txtEquipamento1.Size = New System.Drawing.Size(122, 22)
        Me.txtEquipamento1.Sorted = True
        Me.txtEquipamento1.TabIndex = 103
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Red
        Me.Panel1.Controls.Add(Me.txtnome1)
        Me.Panel1.Location = New System.Drawing.Point(3, 134)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(119, 16)
        Me.Panel1.TabIndex = 93
        '
        'txtnome1
        '
        Me.txtnome1.AutoSize = True
        Me.txtnome1.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnome1.Location = New System.Drawing.Point(1, 0)
        Me.txtnome1.Name = "txtnome1"
        Me.txtnome1.Size = New System.Drawing.Size(20, 11)
        Me.txtnome1.TabIndex = 0
        Me.txtnome1.Text = "....."
        '
        'Foto1
        '
        Me.Foto1.BackColor = System.Drawing.Color.Transparent
        Me.Foto1.Location = New System.Drawing.Point(2, 27)
        Me.Foto1.Name = "Foto1"
        Me.Foto1.Size = New System.Drawing.Size(120, 105)
        Me.Foto1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Foto1.TabIndex = 73
        Me.Foto1.TabStop = False
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(194, 230)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        Me.KryptonGroupBox1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtEquipamento7)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.Panel7)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.Foto7)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(129, 159)
        Me.KryptonGroupBox1.TabIndex = 114
        Me.KryptonGroupBox1.Values.Heading = ""
        '
        'txtEquipamento7
        '
        Me.txtEquipamento7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtEquipamento7.DropDownWidth = 250
        Me.txtEquipamento7.Location = New System.Drawing.Point(2, 4)
        Me.txtEquipamento7.Name = "txtEquipamento7"
        Me.txtEquipamento7.Size = New System.Drawing.Size(120, 22)
        Me.txtEquipamento7.Sorted = True
        Me.txtEquipamento7.TabIndex = 109
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Red
        Me.Panel7.Controls.Add(Me.txtnome7)
        Me.Panel7.Location = New System.Drawing.Point(2, 135)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(119, 16)
        Me.Panel7.TabIndex = 99
        '
        'txtnome7
        '
        Me.txtnome7.AutoSize = True
        Me.txtnome7.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnome7.Location = New System.Drawing.Point(1, 0)
        Me.txtnome7.Name = "txtnome7"
        Me.txtnome7.Size = New System.Drawing.Size(20, 11)
        Me.txtnome7.TabIndex = 2
        Me.txtnome7.Text = "....."
        '
        'Foto7
        '
        Me.Foto7.BackColor = System.Drawing.Color.Transparent
        Me.Foto7.Location = New System.Drawing.Point(2, 27)
        Me.Foto7.Name = "Foto7"
        Me.Foto7.Size = New System.Drawing.Size(120, 105)
        Me.Foto7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Foto7.TabIndex = 78
        Me.Foto7.TabStop = False
        '
        'GridInverso
        '
        Me.GridInverso.AllowUserToAddRows = False
        Me.GridInverso.AllowUserToDeleteRows = False
        Me.GridInverso.AllowUserToResizeColumns = False
        Me.GridInverso.AllowUserToResizeRows = False
        Me.GridInverso.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridInverso.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.GridInverso.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridInverso.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.GridInverso.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridInverso.DefaultCellStyle = DataGridViewCellStyle6
        Me.GridInverso.Location = New System.Drawing.Point(6, 501)
        Me.GridInverso.MultiSelect = False
        Me.GridInverso.Name = "GridInverso"
        Me.GridInverso.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.GridInverso.RowHeadersVisible = False
        Me.GridInverso.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridInverso.Size = New System.Drawing.Size(775, 186)
        Me.GridInverso.TabIndex = 113
        Me.GridInverso.Visible = False
        '
        'btn_parar
        '
        Me.btn_parar.Location = New System.Drawing.Point(102, 393)
        Me.btn_parar.Name = "btn_parar"
        Me.btn_parar.Size = New System.Drawing.Size(90, 25)
        Me.btn_parar.TabIndex = 71
        Me.btn_parar.Values.Text = "Parar"
        '
        'btn_iniciar
        '
        Me.btn_iniciar.Location = New System.Drawing.Point(6, 393)
        Me.btn_iniciar.Name = "btn_iniciar"
        Me.btn_iniciar.Size = New System.Drawing.Size(90, 25)
        Me.btn_iniciar.TabIndex = 70
        Me.btn_iniciar.Values.Text = "Iniciar"
        '
        'GridMonitora
        '
        Me.GridMonitora.AllowUserToAddRows = False
        Me.GridMonitora.AllowUserToDeleteRows = False
        Me.GridMonitora.AllowUserToResizeColumns = False
        Me.GridMonitora.AllowUserToResizeRows = False
        Me.GridMonitora.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GridMonitora.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.GridMonitora.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridMonitora.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GridMonitora.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridMonitora.DefaultCellStyle = DataGridViewCellStyle8
        Me.GridMonitora.Location = New System.Drawing.Point(6, 425)
        Me.GridMonitora.MultiSelect = False
        Me.GridMonitora.Name = "GridMonitora"
        Me.GridMonitora.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.GridMonitora.RowHeadersVisible = False
        Me.GridMonitora.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridMonitora.Size = New System.Drawing.Size(775, 263)
        Me.GridMonitora.TabIndex = 69
        '
        'txtMarcacoes
        '
        Me.txtMarcacoes.Location = New System.Drawing.Point(481, 399)
        Me.txtMarcacoes.Name = "txtMarcacoes"
        Me.txtMarcacoes.Size = New System.Drawing.Size(82, 20)
        Me.txtMarcacoes.StateCommon.ShortText.Font = New System.Drawing.Font("Tahoma", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarcacoes.TabIndex = 68
        Me.txtMarcacoes.Values.Text = "Marcações"
        '
        'KryptonHeader1
        '
        Me.KryptonHeader1.AutoSize = False
        Me.KryptonHeader1.Location = New System.Drawing.Point(3, 0)
        Me.KryptonHeader1.Name = "KryptonHeader1"
        Me.KryptonHeader1.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        Me.KryptonHeader1.Size = New System.Drawing.Size(785, 64)
        Me.KryptonHeader1.TabIndex = 66
        Me.KryptonHeader1.Values.Description = "Monitoramento"
        Me.KryptonHeader1.Values.Heading = "WelbeRa"
        Me.KryptonHeader1.Values.Image = CType(resources.GetObject("KryptonHeader1.Values.Image"), System.Drawing.Image)
        '
        'Atualiza
        '
        Me.Atualiza.Interval = 5000
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'frm_principal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(783, 691)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_principal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WelbeRa Monitoramento"
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonPanel1.PerformLayout()
        CType(Me.KryptonGroupBox10.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox10.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox10.ResumeLayout(False)
        CType(Me.txtEquipamento10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.Foto10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonGroupBox9.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox9.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox9.ResumeLayout(False)
        CType(Me.txtEquipamento9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        CType(Me.Foto9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonGroupBox8.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox8.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox8.ResumeLayout(False)
        CType(Me.txtEquipamento8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.Foto8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonGroupBox7.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox7.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox7.ResumeLayout(False)
        CType(Me.txtEquipamento6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.Foto6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonGroupBox6.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox6.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox6.ResumeLayout(False)
        CType(Me.txtEquipamento5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.Foto5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonGroupBox5.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox5.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox5.ResumeLayout(False)
        CType(Me.txtEquipamento4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.Foto4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonGroupBox4.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox4.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox4.ResumeLayout(False)
        CType(Me.txtEquipamento3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.Foto3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonGroupBox3.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox3.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox3.ResumeLayout(False)
        CType(Me.txtEquipamento2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.Foto2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.ResumeLayout(False)
        CType(Me.txtEquipamento1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Foto1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        CType(Me.txtEquipamento7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.Foto7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridInverso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridMonitora, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents KryptonHeader1 As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents Atualiza As System.Windows.Forms.Timer
    Friend WithEvents GridMonitora As System.Windows.Forms.DataGridView
    Friend WithEvents btn_parar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btn_iniciar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Foto2 As System.Windows.Forms.PictureBox
    Friend WithEvents Foto1 As System.Windows.Forms.PictureBox
    Friend WithEvents Foto10 As System.Windows.Forms.PictureBox
    Friend WithEvents Foto5 As System.Windows.Forms.PictureBox
    Friend WithEvents Foto9 As System.Windows.Forms.PictureBox
    Friend WithEvents Foto8 As System.Windows.Forms.PictureBox
    Friend WithEvents Foto7 As System.Windows.Forms.PictureBox
    Friend WithEvents Foto6 As System.Windows.Forms.PictureBox
    Friend WithEvents Foto4 As System.Windows.Forms.PictureBox
    Friend WithEvents Foto3 As System.Windows.Forms.PictureBox
    Friend WithEvents txtMarcacoes As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtnome4 As System.Windows.Forms.Label
    Friend WithEvents txtnome3 As System.Windows.Forms.Label
    Friend WithEvents txtnome7 As System.Windows.Forms.Label
    Friend WithEvents txtnome6 As System.Windows.Forms.Label
    Friend WithEvents txtnome2 As System.Windows.Forms.Label
    Friend WithEvents txtnome1 As System.Windows.Forms.Label
    Friend WithEvents txtnome10 As System.Windows.Forms.Label
    Friend WithEvents txtnome5 As System.Windows.Forms.Label
    Friend WithEvents txtnome9 As System.Windows.Forms.Label
    Friend WithEvents txtnome8 As System.Windows.Forms.Label
    Friend WithEvents txtEquipamento10 As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents txtEquipamento9 As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents txtEquipamento8 As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents txtEquipamento7 As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents txtEquipamento6 As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents txtEquipamento5 As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents txtEquipamento4 As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents txtEquipamento3 As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents txtEquipamento2 As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents txtEquipamento1 As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents GridInverso As System.Windows.Forms.DataGridView
    Friend WithEvents KryptonGroupBox8 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonGroupBox7 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonGroupBox6 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonGroupBox5 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonGroupBox4 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonGroupBox3 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonGroupBox2 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonGroupBox10 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents KryptonGroupBox9 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox

End Class
