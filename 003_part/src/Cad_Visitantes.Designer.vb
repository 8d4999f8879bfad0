Partial Class Cad_Visitantes
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtTipodoc As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents txtrg As System.Windows.Forms.TextBox
    Friend WithEvents KryptonLabel7 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel6 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtdataexp As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents TxtOrgao As System.Windows.Forms.TextBox
    Friend WithEvents btnIniciar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btn_capturar As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btn_CancelarVisualizacao As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btncaminho As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents KryptonGroupBox1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents TabControl1 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents GroupBox3 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents DataGridView1 As ComponentFactory.Krypton.Toolkit.KryptonDataGridView
    Friend WithEvents KryptonGroupBox2 As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents txtescala As System.Windows.Forms.ComboBox
    Friend WithEvents txtdata As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents txtpesquisa As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents btn_pesquisa As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents KryptonButton4 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents btn_close As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents Button3 As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents empresas As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents txtTelefone As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents KryptonLabel8 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel9 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents txtTelefone2 As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents txtCpf As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents KryptonLabel10 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents sfdImage As System.Windows.Forms.SaveFileDialog
End Class
