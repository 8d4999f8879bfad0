<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_BaixaCartao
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_BaixaCartao))
        Me.HeaderCadastro = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.GroupboxCadastro = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.txtpesquisa = New ComponentFactory.Krypton.Toolkit.KryptonTextBox()
        Me.btn_pesquisa = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblCartao = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblDataHoraEntrada = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblN = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblDataEntrada = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblNome = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.btn_cancelar = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnDarBaixa = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonButton4 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btn_close = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.chkUtilizaLeitor = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        CType(Me.GroupboxCadastro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupboxCadastro.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupboxCadastro.Panel.SuspendLayout()
        Me.GroupboxCadastro.SuspendLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.Panel.SuspendLayout()
        Me.KryptonGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'HeaderCadastro
        '
        Me.HeaderCadastro.AutoSize = False
        Me.HeaderCadastro.Location = New System.Drawing.Point(5, 6)
        Me.HeaderCadastro.Name = "HeaderCadastro"
        Me.HeaderCadastro.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        Me.HeaderCadastro.Size = New System.Drawing.Size(496, 54)
        Me.HeaderCadastro.TabIndex = 117
        Me.HeaderCadastro.Values.Description = ""
        Me.HeaderCadastro.Values.Heading = "Baixa de Cartão"
        Me.HeaderCadastro.Values.Image = Global.My.Resources.Resources.Cartoes_48x481
        '
        'GroupboxCadastro
        '
        Me.GroupboxCadastro.GroupBorderStyle = CType(13, ComponentFactory.Krypton.Toolkit.PaletteBorderStyle)
        Me.GroupboxCadastro.Location = New System.Drawing.Point(1, 57)
        Me.GroupboxCadastro.Name = "GroupboxCadastro"
        Me.GroupboxCadastro.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        '
        'GroupboxCadastro.Panel
        '
        Me.GroupboxCadastro.Panel.Controls.Add(Me.KryptonGroupBox1)
        Me.GroupboxCadastro.Size = New System.Drawing.Size(505, 176)
        Me.GroupboxCadastro.TabIndex = 120
        Me.GroupboxCadastro.Values.Heading = ""
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(3, 0)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        '
        'KryptonGroupBox1.Panel
        '
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.chkUtilizaLeitor)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.txtpesquisa)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonLabel1)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.KryptonLabel2)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.lblCartao)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.lblDataHoraEntrada)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.lblN)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.lblDataEntrada)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.lblNome)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btn_cancelar)
        Me.KryptonGroupBox1.Panel.Controls.Add(Me.btnDarBaixa)
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(495, 166)
        Me.KryptonGroupBox1.TabIndex = 116
        Me.KryptonGroupBox1.Values.Heading = ""
        '
        'txtpesquisa
        '
        Me.txtpesquisa.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.btn_pesquisa})
        Me.txtpesquisa.Location = New System.Drawing.Point(8, 24)
        Me.txtpesquisa.MaxLength = 50
        Me.txtpesquisa.Name = "txtpesquisa"
        Me.txtpesquisa.Size = New System.Drawing.Size(196, 22)
        Me.txtpesquisa.StateActive.Content.Color1 = System.Drawing.Color.Black
        Me.txtpesquisa.StateActive.Content.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpesquisa.TabIndex = 0
        Me.txtpesquisa.Text = "Pesquisar Cartão"
        '
        'btn_pesquisa
        '
        Me.btn_pesquisa.Image = CType(resources.GetObject("btn_pesquisa.Image"), System.Drawing.Image)
        Me.btn_pesquisa.UniqueName = "42C87DB9C8214E94E68E1590F98C3E9C"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(8, 3)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(241, 20)
        Me.KryptonLabel1.TabIndex = 148
        Me.KryptonLabel1.Values.Text = "*Digite o número do cartão para dar baixa"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Location = New System.Drawing.Point(5, 88)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(49, 20)
        Me.KryptonLabel2.TabIndex = 147
        Me.KryptonLabel2.Values.Text = "Cartão:"
        '
        'lblCartao
        '
        Me.lblCartao.Location = New System.Drawing.Point(54, 87)
        Me.lblCartao.Name = "lblCartao"
        Me.lblCartao.Size = New System.Drawing.Size(149, 21)
        Me.lblCartao.StateCommon.ShortText.Color1 = System.Drawing.Color.Black
        Me.lblCartao.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCartao.TabIndex = 146
        Me.lblCartao.Values.Text = "0000000000000000"
        '
        'lblDataHoraEntrada
        '
        Me.lblDataHoraEntrada.Location = New System.Drawing.Point(329, 87)
        Me.lblDataHoraEntrada.Name = "lblDataHoraEntrada"
        Me.lblDataHoraEntrada.Size = New System.Drawing.Size(149, 21)
        Me.lblDataHoraEntrada.StateCommon.ShortText.Color1 = System.Drawing.Color.Black
        Me.lblDataHoraEntrada.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDataHoraEntrada.TabIndex = 145
        Me.lblDataHoraEntrada.Values.Text = "00/00/0000  -  00:00"
        '
        'lblN
        '
        Me.lblN.Location = New System.Drawing.Point(5, 58)
        Me.lblN.Name = "lblN"
        Me.lblN.Size = New System.Drawing.Size(47, 20)
        Me.lblN.TabIndex = 144
        Me.lblN.Values.Text = "Nome: "
        '
        'lblDataEntrada
        '
        Me.lblDataEntrada.Location = New System.Drawing.Point(203, 88)
        Me.lblDataEntrada.Name = "lblDataEntrada"
        Me.lblDataEntrada.Size = New System.Drawing.Size(132, 20)
        Me.lblDataEntrada.TabIndex = 143
        Me.lblDataEntrada.Values.Text = "Data/Hora da Entrada: "
        '
        'lblNome
        '
        Me.lblNome.AutoSize = False
        Me.lblNome.Location = New System.Drawing.Point(54, 52)
        Me.lblNome.Name = "lblNome"
        Me.lblNome.Size = New System.Drawing.Size(420, 26)
        Me.lblNome.StateCommon.ShortText.Color1 = System.Drawing.Color.Black
        Me.lblNome.StateCommon.ShortText.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNome.TabIndex = 142
        Me.lblNome.Values.Text = "Não está em uso."
        '
        'btn_cancelar
        '
        Me.btn_cancelar.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btn_cancelar.Location = New System.Drawing.Point(248, 118)
        Me.btn_cancelar.Name = "btn_cancelar"
        Me.btn_cancelar.Size = New System.Drawing.Size(133, 33)
        Me.btn_cancelar.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_cancelar.StateNormal.Content.LongText.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_cancelar.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_cancelar.TabIndex = 2
        Me.btn_cancelar.Values.Text = "Cancelar"
        '
        'btnDarBaixa
        '
        Me.btnDarBaixa.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnDarBaixa.Location = New System.Drawing.Point(109, 118)
        Me.btnDarBaixa.Name = "btnDarBaixa"
        Me.btnDarBaixa.Size = New System.Drawing.Size(133, 33)
        Me.btnDarBaixa.StateCommon.Content.LongText.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDarBaixa.StateNormal.Content.LongText.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDarBaixa.StateNormal.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDarBaixa.TabIndex = 1
        Me.btnDarBaixa.Values.Text = "Dar Baixa"
        '
        'KryptonButton4
        '
        Me.KryptonButton4.ButtonStyle = CType(10, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.KryptonButton4.Location = New System.Drawing.Point(429, 12)
        Me.KryptonButton4.Name = "KryptonButton4"
        Me.KryptonButton4.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.KryptonButton4.Size = New System.Drawing.Size(29, 23)
        Me.KryptonButton4.TabIndex = 0
        Me.KryptonButton4.Values.Image = Global.My.Resources.Resources.navigate_down_icon
        Me.KryptonButton4.Values.Text = ""
        '
        'btn_close
        '
        Me.btn_close.ButtonStyle = CType(10, ComponentFactory.Krypton.Toolkit.ButtonStyle)
        Me.btn_close.Location = New System.Drawing.Point(457, 12)
        Me.btn_close.Name = "btn_close"
        Me.btn_close.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btn_close.Size = New System.Drawing.Size(29, 23)
        Me.btn_close.TabIndex = 1
        Me.btn_close.Values.Image = Global.My.Resources.Resources.Close
        Me.btn_close.Values.Text = ""
        '
        'chkUtilizaLeitor
        '
        Me.chkUtilizaLeitor.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.chkUtilizaLeitor.Location = New System.Drawing.Point(210, 26)
        Me.chkUtilizaLeitor.Name = "chkUtilizaLeitor"
        Me.chkUtilizaLeitor.Size = New System.Drawing.Size(173, 20)
        Me.chkUtilizaLeitor.TabIndex = 149
        Me.chkUtilizaLeitor.Text = "Utiliza Leitor de Cartão USB"
        Me.chkUtilizaLeitor.Values.Text = "Utiliza Leitor de Cartão USB"
        '
        'frm_BaixaCartao
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(506, 233)
        Me.Controls.Add(Me.KryptonButton4)
        Me.Controls.Add(Me.btn_close)
        Me.Controls.Add(Me.HeaderCadastro)
        Me.Controls.Add(Me.GroupboxCadastro)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.Name = "frm_BaixaCartao"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Visitas"
        CType(Me.GroupboxCadastro.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupboxCadastro.Panel.ResumeLayout(False)
        CType(Me.GroupboxCadastro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupboxCadastro.ResumeLayout(False)
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.Panel.ResumeLayout(False)
        Me.KryptonGroupBox1.Panel.PerformLayout()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HeaderCadastro As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents GroupboxCadastro As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents txtpesquisa As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents btn_pesquisa As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents btnDarBaixa As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonButton4 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btn_close As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btn_cancelar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblNome As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblN As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblDataEntrada As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblDataHoraEntrada As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblCartao As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents chkUtilizaLeitor As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
End Class
