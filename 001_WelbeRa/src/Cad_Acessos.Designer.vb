<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cad_Acessos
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
        Me.btnBarra = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.btnFechar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.hdkAcesso = New ComponentFactory.Krypton.Toolkit.KryptonHeader
        Me.checkConfiguracoes = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkEquipamentos = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkEmpresas = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkFeriados = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkEscalasAcesso = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkSetores = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.Check_Cartoes = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.Check_Funcionarios = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.CheckVisitantes = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.Check_Senhas = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.CheckTodos = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonGroupBox1 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.btnSalvar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.KryptonCheckBox1 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox2 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox3 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox4 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox5 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonCheckBox6 = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkCartoes = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkFuncionarios = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkVisitante = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkSenhas = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.checkSelecionarTodos = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox
        Me.KryptonGroupBox2 = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox
        Me.btnCancelar = New ComponentFactory.Krypton.Toolkit.KryptonButton
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox1.SuspendLayout()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroupBox2.Panel.SuspendLayout()
        Me.KryptonGroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnBarra
        '
        Me.btnBarra.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorOverflow
        Me.btnBarra.Location = New System.Drawing.Point(390, 12)
        Me.btnBarra.Name = "btnBarra"
        Me.btnBarra.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btnBarra.Size = New System.Drawing.Size(29, 23)
        Me.btnBarra.TabIndex = 130
        Me.btnBarra.Values.Image = My.Resources.Resources.navigate_down_icon
        Me.btnBarra.Values.Text = ""
        '
        'btnFechar
        '
        Me.btnFechar.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.NavigatorOverflow
        Me.btnFechar.Location = New System.Drawing.Point(418, 12)
        Me.btnFechar.Name = "btnFechar"
        Me.btnFechar.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        Me.btnFechar.Size = New System.Drawing.Size(29, 23)
        Me.btnFechar.TabIndex = 131
        Me.btnFechar.Values.Image = My.Resources.Resources.Close
        Me.btnFechar.Values.Text = ""
        '
        'hdkAcesso
        '
        Me.hdkAcesso.AutoSize = False
        Me.hdkAcesso.Location = New System.Drawing.Point(1, 0)
        Me.hdkAcesso.Name = "hdkAcesso"
        Me.hdkAcesso.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
        Me.hdkAcesso.Size = New System.Drawing.Size(449, 52)
        Me.hdkAcesso.TabIndex = 129
        Me.hdkAcesso.Values.Description = ""
        Me.hdkAcesso.Values.Heading = "Acesso"
        Me.hdkAcesso.Values.Image = My.Resources.Resources.Equipamentos_ComCracha_48x48
        '
        'checkConfiguracoes
        '
        Me.checkConfiguracoes.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkConfiguracoes.Location = New System.Drawing.Point(68, 49)
        Me.checkConfiguracoes.Name = "checkConfiguracoes"
        Me.checkConfiguracoes.Size = New System.Drawing.Size(95, 19)
        Me.checkConfiguracoes.TabIndex = 132
        Me.checkConfiguracoes.Text = "Configurações"
        Me.checkConfiguracoes.Values.Text = "Configurações"
        '
        'checkEquipamentos
        '
        Me.checkEquipamentos.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkEquipamentos.Location = New System.Drawing.Point(205, 49)
        Me.checkEquipamentos.Name = "checkEquipamentos"
        Me.checkEquipamentos.Size = New System.Drawing.Size(95, 19)
        Me.checkEquipamentos.TabIndex = 133
        Me.checkEquipamentos.Text = "Equipamentos"
        Me.checkEquipamentos.Values.Text = "Equipamentos"
        '
        'checkEmpresas
        '
        Me.checkEmpresas.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkEmpresas.Location = New System.Drawing.Point(327, 49)
        Me.checkEmpresas.Name = "checkEmpresas"
        Me.checkEmpresas.Size = New System.Drawing.Size(71, 19)
        Me.checkEmpresas.TabIndex = 134
        Me.checkEmpresas.Text = "Empresas"
        Me.checkEmpresas.Values.Text = "Empresas"
        '
        'checkFeriados
        '
        Me.checkFeriados.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkFeriados.Location = New System.Drawing.Point(68, 74)
        Me.checkFeriados.Name = "checkFeriados"
        Me.checkFeriados.Size = New System.Drawing.Size(65, 19)
        Me.checkFeriados.TabIndex = 135
        Me.checkFeriados.Text = "Feriados"
        Me.checkFeriados.Values.Text = "Feriados"
        '
        'checkEscalasAcesso
        '
        Me.checkEscalasAcesso.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkEscalasAcesso.Location = New System.Drawing.Point(205, 74)
        Me.checkEscalasAcesso.Name = "checkEscalasAcesso"
        Me.checkEscalasAcesso.Size = New System.Drawing.Size(91, 19)
        Me.checkEscalasAcesso.TabIndex = 136
        Me.checkEscalasAcesso.Text = "Escala Acesso"
        Me.checkEscalasAcesso.Values.Text = "Escala Acesso"
        '
        'checkSetores
        '
        Me.checkSetores.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkSetores.Location = New System.Drawing.Point(327, 74)
        Me.checkSetores.Name = "checkSetores"
        Me.checkSetores.Size = New System.Drawing.Size(60, 19)
        Me.checkSetores.TabIndex = 137
        Me.checkSetores.Text = "Setores"
        Me.checkSetores.Values.Text = "Setores"
        '
        'Check_Cartoes
        '
        Me.Check_Cartoes.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.Check_Cartoes.Location = New System.Drawing.Point(68, 99)
        Me.Check_Cartoes.Name = "Check_Cartoes"
        Me.Check_Cartoes.Size = New System.Drawing.Size(61, 19)
        Me.Check_Cartoes.TabIndex = 138
        Me.Check_Cartoes.Text = "Cartões"
        Me.Check_Cartoes.Values.Text = "Cartões"
        '
        'Check_Funcionarios
        '
        Me.Check_Funcionarios.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.Check_Funcionarios.Location = New System.Drawing.Point(205, 99)
        Me.Check_Funcionarios.Name = "Check_Funcionarios"
        Me.Check_Funcionarios.Size = New System.Drawing.Size(86, 19)
        Me.Check_Funcionarios.TabIndex = 139
        Me.Check_Funcionarios.Text = "Funcionarios"
        Me.Check_Funcionarios.Values.Text = "Funcionarios"
        '
        'CheckVisitantes
        '
        Me.CheckVisitantes.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.CheckVisitantes.Location = New System.Drawing.Point(327, 99)
        Me.CheckVisitantes.Name = "CheckVisitantes"
        Me.CheckVisitantes.Size = New System.Drawing.Size(71, 19)
        Me.CheckVisitantes.TabIndex = 140
        Me.CheckVisitantes.Text = "Visitantes"
        Me.CheckVisitantes.Values.Text = "Visitantes"
        '
        'Check_Senhas
        '
        Me.Check_Senhas.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.Check_Senhas.Location = New System.Drawing.Point(68, 124)
        Me.Check_Senhas.Name = "Check_Senhas"
        Me.Check_Senhas.Size = New System.Drawing.Size(59, 19)
        Me.Check_Senhas.TabIndex = 141
        Me.Check_Senhas.Text = "Senhas"
        Me.Check_Senhas.Values.Text = "Senhas"
        '
        'CheckTodos
        '
        Me.CheckTodos.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.CheckTodos.Location = New System.Drawing.Point(47, 24)
        Me.CheckTodos.Name = "CheckTodos"
        Me.CheckTodos.Size = New System.Drawing.Size(108, 19)
        Me.CheckTodos.TabIndex = 142
        Me.CheckTodos.Text = "Selecionar Todos"
        Me.CheckTodos.Values.Text = "Selecionar Todos"
        '
        'KryptonGroupBox1
        '
        Me.KryptonGroupBox1.Location = New System.Drawing.Point(1, 49)
        Me.KryptonGroupBox1.Name = "KryptonGroupBox1"
        Me.KryptonGroupBox1.Size = New System.Drawing.Size(449, 205)
        Me.KryptonGroupBox1.TabIndex = 143
        Me.KryptonGroupBox1.Text = "Caption"
        '
        'btnSalvar
        '
        Me.btnSalvar.Location = New System.Drawing.Point(68, 149)
        Me.btnSalvar.Name = "btnSalvar"
        Me.btnSalvar.Size = New System.Drawing.Size(90, 25)
        Me.btnSalvar.TabIndex = 144
        Me.btnSalvar.Values.Text = "Salvar"
        '
        'KryptonCheckBox1
        '
        Me.KryptonCheckBox1.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox1.Location = New System.Drawing.Point(68, 49)
        Me.KryptonCheckBox1.Name = "KryptonCheckBox1"
        Me.KryptonCheckBox1.Size = New System.Drawing.Size(95, 19)
        Me.KryptonCheckBox1.TabIndex = 132
        Me.KryptonCheckBox1.Text = "Configurações"
        Me.KryptonCheckBox1.Values.Text = "Configurações"
        '
        'KryptonCheckBox2
        '
        Me.KryptonCheckBox2.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox2.Location = New System.Drawing.Point(205, 49)
        Me.KryptonCheckBox2.Name = "KryptonCheckBox2"
        Me.KryptonCheckBox2.Size = New System.Drawing.Size(95, 19)
        Me.KryptonCheckBox2.TabIndex = 133
        Me.KryptonCheckBox2.Text = "Equipamentos"
        Me.KryptonCheckBox2.Values.Text = "Equipamentos"
        '
        'KryptonCheckBox3
        '
        Me.KryptonCheckBox3.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox3.Location = New System.Drawing.Point(327, 49)
        Me.KryptonCheckBox3.Name = "KryptonCheckBox3"
        Me.KryptonCheckBox3.Size = New System.Drawing.Size(71, 19)
        Me.KryptonCheckBox3.TabIndex = 134
        Me.KryptonCheckBox3.Text = "Empresas"
        Me.KryptonCheckBox3.Values.Text = "Empresas"
        '
        'KryptonCheckBox4
        '
        Me.KryptonCheckBox4.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox4.Location = New System.Drawing.Point(68, 74)
        Me.KryptonCheckBox4.Name = "KryptonCheckBox4"
        Me.KryptonCheckBox4.Size = New System.Drawing.Size(65, 19)
        Me.KryptonCheckBox4.TabIndex = 135
        Me.KryptonCheckBox4.Text = "Feriados"
        Me.KryptonCheckBox4.Values.Text = "Feriados"
        '
        'KryptonCheckBox5
        '
        Me.KryptonCheckBox5.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox5.Location = New System.Drawing.Point(205, 74)
        Me.KryptonCheckBox5.Name = "KryptonCheckBox5"
        Me.KryptonCheckBox5.Size = New System.Drawing.Size(91, 19)
        Me.KryptonCheckBox5.TabIndex = 136
        Me.KryptonCheckBox5.Text = "Escala Acesso"
        Me.KryptonCheckBox5.Values.Text = "Escala Acesso"
        '
        'KryptonCheckBox6
        '
        Me.KryptonCheckBox6.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.KryptonCheckBox6.Location = New System.Drawing.Point(327, 74)
        Me.KryptonCheckBox6.Name = "KryptonCheckBox6"
        Me.KryptonCheckBox6.Size = New System.Drawing.Size(60, 19)
        Me.KryptonCheckBox6.TabIndex = 137
        Me.KryptonCheckBox6.Text = "Setores"
        Me.KryptonCheckBox6.Values.Text = "Setores"
        '
        'checkCartoes
        '
        Me.checkCartoes.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkCartoes.Location = New System.Drawing.Point(68, 99)
        Me.checkCartoes.Name = "checkCartoes"
        Me.checkCartoes.Size = New System.Drawing.Size(61, 19)
        Me.checkCartoes.TabIndex = 138
        Me.checkCartoes.Text = "Cartões"
        Me.checkCartoes.Values.Text = "Cartões"
        '
        'checkFuncionarios
        '
        Me.checkFuncionarios.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkFuncionarios.Location = New System.Drawing.Point(205, 99)
        Me.checkFuncionarios.Name = "checkFuncionarios"
        Me.checkFuncionarios.Size = New System.Drawing.Size(86, 19)
        Me.checkFuncionarios.TabIndex = 139
        Me.checkFuncionarios.Text = "Funcionarios"
        Me.checkFuncionarios.Values.Text = "Funcionarios"
        '
        'checkVisitante
        '
        Me.checkVisitante.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkVisitante.Location = New System.Drawing.Point(327, 99)
        Me.checkVisitante.Name = "checkVisitante"
        Me.checkVisitante.Size = New System.Drawing.Size(71, 19)
        Me.checkVisitante.TabIndex = 140
        Me.checkVisitante.Text = "Visitantes"
        Me.checkVisitante.Values.Text = "Visitantes"
        '
        'checkSenhas
        '
        Me.checkSenhas.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkSenhas.Location = New System.Drawing.Point(68, 124)
        Me.checkSenhas.Name = "checkSenhas"
        Me.checkSenhas.Size = New System.Drawing.Size(59, 19)
        Me.checkSenhas.TabIndex = 141
        Me.checkSenhas.Text = "Senhas"
        Me.checkSenhas.Values.Text = "Senhas"
        '
        'checkSelecionarTodos
        '
        Me.checkSelecionarTodos.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.checkSelecionarTodos.Location = New System.Drawing.Point(47, 24)
        Me.checkSelecionarTodos.Name = "checkSelecionarTodos"
        Me.checkSelecionarTodos.Size = New System.Drawing.Size(108, 19)
        Me.checkSelecionarTodos.TabIndex = 142
        Me.checkSelecionarTodos.Text = "Selecionar Todos"
        Me.checkSelecionarTodos.Values.Text = "Selecionar Todos"
        '
        'KryptonGroupBox2
        '
        Me.KryptonGroupBox2.Location = New System.Drawing.Point(1, 49)
        Me.KryptonGroupBox2.Name = "KryptonGroupBox2"
        '
        'KryptonGroupBox2.Panel
        '
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.btnCancelar)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.btnSalvar)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.checkSelecionarTodos)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.checkConfiguracoes)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.checkEquipamentos)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonCheckBox1)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.checkSenhas)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.checkEmpresas)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.CheckTodos)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonCheckBox2)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.checkVisitante)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.checkFeriados)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.Check_Senhas)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonCheckBox3)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.checkFuncionarios)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.checkEscalasAcesso)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.CheckVisitantes)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonCheckBox4)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.checkCartoes)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.checkSetores)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.Check_Funcionarios)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonCheckBox5)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.KryptonCheckBox6)
        Me.KryptonGroupBox2.Panel.Controls.Add(Me.Check_Cartoes)
        Me.KryptonGroupBox2.Size = New System.Drawing.Size(449, 205)
        Me.KryptonGroupBox2.TabIndex = 143
        Me.KryptonGroupBox2.Values.Heading = ""
        '
        'btnCancelar
        '
        Me.btnCancelar.Location = New System.Drawing.Point(164, 149)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(90, 25)
        Me.btnCancelar.TabIndex = 145
        Me.btnCancelar.Values.Text = "Cancelar"
        '
        'Cad_Acessos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(450, 249)
        Me.Controls.Add(Me.btnBarra)
        Me.Controls.Add(Me.btnFechar)
        Me.Controls.Add(Me.hdkAcesso)
        Me.Controls.Add(Me.KryptonGroupBox2)
        Me.Controls.Add(Me.KryptonGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Cad_Acessos"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cad_Acessos"
        CType(Me.KryptonGroupBox1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox1.ResumeLayout(False)
        CType(Me.KryptonGroupBox2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.Panel.ResumeLayout(False)
        Me.KryptonGroupBox2.Panel.PerformLayout()
        CType(Me.KryptonGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnBarra As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btnFechar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents hdkAcesso As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents checkConfiguracoes As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkEquipamentos As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkEmpresas As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkFeriados As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkEscalasAcesso As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkSetores As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents Check_Cartoes As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents Check_Funcionarios As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents CheckVisitantes As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents Check_Senhas As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents CheckTodos As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents btnSalvar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonCheckBox1 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox2 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox3 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox4 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox5 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonCheckBox6 As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkCartoes As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkFuncionarios As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkVisitante As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkSenhas As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents checkSelecionarTodos As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonGroupBox2 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents btnCancelar As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
