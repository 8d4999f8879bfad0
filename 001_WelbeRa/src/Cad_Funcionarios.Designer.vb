Partial Class Cad_Funcionarios
    Inherits System.Windows.Forms.Form

    Public Sub New()
        iDevice = 0
        m_ip = IntPtr.Zero
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents FotoFuncionario As System.Windows.Forms.PictureBox
    Friend WithEvents txtcracha As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnNovo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAlterar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSalvar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnExcluir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtescala As System.Windows.Forms.ComboBox
    Friend WithEvents CodigoEscala As System.Windows.Forms.TextBox
    Friend WithEvents txttrabalhaferiado As System.Windows.Forms.TextBox
    Friend WithEvents GroupHOcasional As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtdata As System.Windows.Forms.DateTimePicker
    Friend WithEvents txthora As System.Windows.Forms.ComboBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents empresas As System.Windows.Forms.Button
    Friend WithEvents txtempresa As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents checkEquipamento10 As System.Windows.Forms.CheckBox
    Friend WithEvents checkEquipamento9 As System.Windows.Forms.CheckBox
    Friend WithEvents checkEquipamento8 As System.Windows.Forms.CheckBox
    Friend WithEvents checkEquipamento7 As System.Windows.Forms.CheckBox
    Friend WithEvents checkEquipamento6 As System.Windows.Forms.CheckBox
    Friend WithEvents checkEquipamento5 As System.Windows.Forms.CheckBox
    Friend WithEvents checkEquipamento4 As System.Windows.Forms.CheckBox
    Friend WithEvents checkEquipamento3 As System.Windows.Forms.CheckBox
    Friend WithEvents checkEquipamento2 As System.Windows.Forms.CheckBox
    Friend WithEvents checkEquipamento1 As System.Windows.Forms.CheckBox
    Private WithEvents cmbEscalaAcesso1 As System.Windows.Forms.ComboBox
    Friend WithEvents checkacesso1 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbQtdAcessos1 As System.Windows.Forms.ComboBox
    Friend WithEvents lblTipoAcesso As System.Windows.Forms.Label
    Friend WithEvents cmbAcesso1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbEscalaAcesso10 As System.Windows.Forms.ComboBox
    Friend WithEvents checkacesso10 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbQtdAcessos10 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAcesso10 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbEscalaAcesso9 As System.Windows.Forms.ComboBox
    Friend WithEvents checkacesso9 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbQtdAcessos9 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAcesso9 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbEscalaAcesso8 As System.Windows.Forms.ComboBox
    Friend WithEvents checkacesso8 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbQtdAcessos8 As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAcesso8 As System.Windows.Forms.ComboBox
End Class
