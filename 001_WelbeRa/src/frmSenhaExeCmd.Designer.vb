<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSenhaExeCmd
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
        Me.lblSenha = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.txtSenha = New ComponentFactory.Krypton.Toolkit.KryptonTextBox
        Me.btnExecutarComando = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.SuspendLayout()
        '
        'lblSenha
        '
        Me.lblSenha.Location = New System.Drawing.Point(12, 12)
        Me.lblSenha.Name = "lblSenha"
        Me.lblSenha.Size = New System.Drawing.Size(230, 20)
        Me.lblSenha.TabIndex = 0
        Me.lblSenha.Values.Text = "Insira a senha para executar o comando:"
        '
        'txtSenha
        '
        Me.txtSenha.Location = New System.Drawing.Point(248, 12)
        Me.txtSenha.MaxLength = 10
        Me.txtSenha.Name = "txtSenha"
        Me.txtSenha.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSenha.Size = New System.Drawing.Size(82, 20)
        Me.txtSenha.TabIndex = 1
        '
        'btnExecutarComando
        '
        Me.btnExecutarComando.Location = New System.Drawing.Point(100, 59)
        Me.btnExecutarComando.Name = "btnExecutarComando"
        Me.btnExecutarComando.Size = New System.Drawing.Size(146, 25)
        Me.btnExecutarComando.TabIndex = 2
        Me.btnExecutarComando.Values.Text = "Executar Comando"
        '
        'frmSenhaExeCmd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(346, 101)
        Me.Controls.Add(Me.btnExecutarComando)
        Me.Controls.Add(Me.txtSenha)
        Me.Controls.Add(Me.lblSenha)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSenhaExeCmd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Executar Comando"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSenha As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtSenha As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents btnExecutarComando As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
