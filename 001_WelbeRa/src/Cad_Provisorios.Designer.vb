<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cad_provisorios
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

    'OBSERVAÇÃO: O procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtprovisorios = New System.Windows.Forms.ListBox()
        Me.txtdatainicio = New System.Windows.Forms.DateTimePicker()
        Me.txtdatafim = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtcracha2 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnAdicionar = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtfuncionario = New System.Windows.Forms.TextBox()
        Me.txtcodigo = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'txtprovisorios
        '
        Me.txtprovisorios.FormattingEnabled = True
        Me.txtprovisorios.Location = New System.Drawing.Point(12, 79)
        Me.txtprovisorios.Name = "txtprovisorios"
        Me.txtprovisorios.Size = New System.Drawing.Size(362, 160)
        Me.txtprovisorios.TabIndex = 0
        '
        'txtdatainicio
        '
        Me.txtdatainicio.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtdatainicio.Location = New System.Drawing.Point(12, 26)
        Me.txtdatainicio.Name = "txtdatainicio"
        Me.txtdatainicio.Size = New System.Drawing.Size(102, 20)
        Me.txtdatainicio.TabIndex = 1
        '
        'txtdatafim
        '
        Me.txtdatafim.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtdatafim.Location = New System.Drawing.Point(149, 26)
        Me.txtdatafim.Name = "txtdatafim"
        Me.txtdatafim.Size = New System.Drawing.Size(102, 20)
        Me.txtdatafim.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Inicio"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(120, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Até"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(146, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Fim"
        '
        'txtcracha2
        '
        Me.txtcracha2.FormattingEnabled = True
        Me.txtcracha2.Location = New System.Drawing.Point(59, 52)
        Me.txtcracha2.Name = "txtcracha2"
        Me.txtcracha2.Size = New System.Drawing.Size(192, 21)
        Me.txtcracha2.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 55)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Cracha"
        '
        'btnAdicionar
        '
        Me.btnAdicionar.Location = New System.Drawing.Point(267, 26)
        Me.btnAdicionar.Name = "btnAdicionar"
        Me.btnAdicionar.Size = New System.Drawing.Size(107, 23)
        Me.btnAdicionar.TabIndex = 8
        Me.btnAdicionar.Text = "Adicionar"
        Me.btnAdicionar.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(267, 50)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(107, 23)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Excluir"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtfuncionario
        '
        Me.txtfuncionario.Location = New System.Drawing.Point(272, 3)
        Me.txtfuncionario.Name = "txtfuncionario"
        Me.txtfuncionario.Size = New System.Drawing.Size(100, 20)
        Me.txtfuncionario.TabIndex = 10
        Me.txtfuncionario.Visible = False
        '
        'txtcodigo
        '
        Me.txtcodigo.Location = New System.Drawing.Point(272, 3)
        Me.txtcodigo.Name = "txtcodigo"
        Me.txtcodigo.Size = New System.Drawing.Size(100, 20)
        Me.txtcodigo.TabIndex = 11
        Me.txtcodigo.Visible = False
        '
        'Cad_provisorios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 248)
        Me.Controls.Add(Me.txtcodigo)
        Me.Controls.Add(Me.txtfuncionario)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnAdicionar)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtcracha2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtdatafim)
        Me.Controls.Add(Me.txtdatainicio)
        Me.Controls.Add(Me.txtprovisorios)
        Me.Name = "Cad_provisorios"
        Me.Text = "Cadastro de Provisorios"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtprovisorios As System.Windows.Forms.ListBox
    Friend WithEvents txtdatainicio As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtdatafim As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtcracha2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnAdicionar As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtfuncionario As System.Windows.Forms.TextBox
    Friend WithEvents txtcodigo As System.Windows.Forms.TextBox
End Class
