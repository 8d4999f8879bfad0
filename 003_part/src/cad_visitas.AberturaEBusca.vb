' Runs the visitor form's startup, clock and quick visitor search. On load, the date fields are
' set to today and the photos are reset. The condominium flag then shows or hides the floor, room
' and extension fields, the vehicle combos are filled and the clock timer starts. Pressing Enter
' in the search box copies the first row of the visitor grid's table into the entry fields and
' puts the form into "Novo" mode, unlocking the editing controls and locking the search controls.
' Two routines read configuration tables and set module-level flags, and the search box shows a
' "Busca Visitante" placeholder whenever it is empty.
Imports DirectShowLib
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices.Marshal

Partial Public Class cad_visitas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Activated fires each time the form regains focus, so Carrega runs again on every return to
    ''' this form, not just at load.
    ''' </summary>
    Private Sub cad_visitas_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        txtbusca.Focus()
        Carrega()
    End Sub
    Private Sub frm_inicial_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed

    End Sub


    Private Sub frm_inicial_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed


    End Sub

    Private Sub frm_inicial_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    Private Sub frm_principal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtdataini.Text = Today.ToShortDateString
        txtdatafim.Text = Today.ToShortDateString

        Caminhodafoto()
        Carrega()
        ' Both photos start with the fixed code "000000" before any visitor is chosen.
        PictureBox1.Image = MostrarFotoFuncVis("000000")
        PictureVisita.Image = MostrarFotoVisitas("000000")
        txtdata.Text = Today.ToShortDateString
        DataHoje = Today.ToShortDateString
        VerComdominio()
        ' Only the exact value "N" hides the condominium fields; any other value, including an
        ' empty one, shows them.
        If Condominio = "N" Then
            txtandar.Visible = False
            txtsala.Visible = False
            txtramal.Visible = False
            KryptonLabel13.Visible = False
            KryptonLabel14.Visible = False
            KryptonLabel16.Visible = False
        Else
            txtandar.Visible = True
            txtsala.Visible = True
            txtramal.Visible = True
            KryptonLabel13.Visible = True
            KryptonLabel14.Visible = True
            KryptonLabel16.Visible = True
        End If
        CarregarComboVeiculo()
        CarregaComboMarcas()
        CarregaComboModelos()
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Clears the entry and vehicle fields, sets Funcao to "Novo" and enables saving. It then opens
    ''' Cad_Visitantes as an MDI child of this form.
    ''' </summary>
    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LimpaCampos()

        PictureBox1.Image = MostrarFotoFuncVis("000000")
        PictureVisita.Image = MostrarFotoFuncVis("000000")
        txtbusca.Focus()
        txtbusca.SelectAll()
        cmbModelo.Enabled = True
        cmbMarca.Enabled = True
        btnPesquisaMarca.Enabled = True
        btnPesquisaModelo.Enabled = True

        Funcao = "Novo"
        txttipoveiculo.Enabled = True
        txttipoveiculo.Text = ""
        txtplaca.Text = ""
        cmbModelo.SelectedIndex = -1
        cmbMarca.SelectedIndex = -1

        btn_gravar.Enabled = True
        btn_AtulizarFoto.Enabled = True
        btn_novo.Enabled = False
        Cad_Visitantes.MdiParent = Me
        Cad_Visitantes.Show()
    End Sub


    Private Sub ToolStripButton5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cad_Visitantes.MdiParent = Me
        Cad_Visitantes.Show()

    End Sub
    ''' <summary>
    ''' Reads the turnstile configuration for equipment 1. A row with USASAPEWIN "S" sets
    ''' BaseFirebird to "0", stores CAMINHOBASE and reopens the Access database. Any other value
    ''' sets BaseFirebird to "1". If there are several rows, the last one decides; with no rows,
    ''' BaseFirebird keeps its old value.
    ''' </summary>
    Private Sub UsaSapewin()
        Dim Str As String = RetornaStrConexao()
        Dim Conexao As New OleDb.OleDbConnection(Str)
        Conexao.Open()

        Dim Ds As New DataSet
        Dim adaptador As New OleDb.OleDbDataAdapter
        Dim Cmd As OleDbCommand
        With adaptador
            .TableMappings.Add("Table", "CAD_CONFIG_CATRACA")
            Dim Query As String = "Select * from CAD_CONFIG_CATRACA where EQUIPAMENTO = '" & 1 & "'"
            Cmd = New OleDbCommand(Query, Conexao)
            Cmd.CommandType = CommandType.Text
            .SelectCommand = Cmd
            .Fill(Ds)
        End With
        Ds.AcceptChanges()
        ' The DataTable reference is kept and read in the loop below, after the DataSet is
        ' disposed and the connection closed.
        Dim tabConfigCatraca As DataTable = Ds.Tables(0)

        Ds.Dispose()
        Conexao.Close()

        For Each row As DataRow In tabConfigCatraca.Rows
            If row.Item("USASAPEWIN").ToString = "S" Then
                BaseFirebird = "0"
                CaminhoBase = row.Item("CAMINHOBASE").ToString
                FecharBanco()
                AbrirBancoAcess()

            Else
                BaseFirebird = "1"

            End If

        Next

    End Sub
    ''' <summary>
    ''' Sets NenhumValorEncontrado to 1 when CAD_SENHAS has no row with Codigo &gt;= 1, and to 0
    ''' when it has any. For example, three rows give 0 and none gives 1.
    ''' </summary>
    Private Sub SenhaCadastrada()
        Dim Str As String = RetornaStrConexao()
        Dim Conexao As New OleDb.OleDbConnection(Str)
        Conexao.Open()

        Dim Ds As New DataSet
        Dim adaptador As New OleDb.OleDbDataAdapter
        Dim Cmd As OleDbCommand
        With adaptador
            .TableMappings.Add("Table", "CAD_SENHAS")
            Dim Query As String = "Select * from CAD_SENHAS where Codigo >= 1"
            Cmd = New OleDbCommand(Query, Conexao)
            Cmd.CommandType = CommandType.Text
            .SelectCommand = Cmd
            .Fill(Ds)
        End With
        Ds.AcceptChanges()
        Dim tabSenha As DataTable = Ds.Tables(0)

        Ds.Dispose()
        Conexao.Close()
        NenhumValorEncontrado = 1
        For Each row As DataRow In tabSenha.Rows

            NenhumValorEncontrado = 0

        Next


    End Sub
    ''' <summary>
    ''' The database is closed before CriaTabela runs and is reopened afterwards.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FecharBanco()
        CriaTabela()


        AbrirBanco()
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cad_Empresasvisitantes.ShowDialog()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        txthora.Text = Date.Now.ToLongTimeString
        txtdata.Text = Today.ToShortDateString
        ' DataHoje is compared as a short-date string, so the first tick after midnight moves the
        ' end-date filter to the new day. It then updates DataHoje so this happens only once per
        ' day.
        If DataHoje <> Today.ToShortDateString Then
            txtdatafim.Value = Today.ToShortDateString

            DataHoje = Today.ToShortDateString
        End If

    End Sub

    Private Sub txtbusca_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbusca.GotFocus
        ' Clears the placeholder on focus so the user types into an empty box.
        If txtbusca.Text = "Busca Visitante" Then
            txtbusca.Text = ""

        End If
    End Sub

    Private Sub txtbusca_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbusca.KeyPress

        If e.KeyChar = Chr(Keys.Enter) Then
            ' An empty grid means no search result, so Enter does nothing.
            If DataGridVisitante.RowCount = 0 Then Exit Sub
            Dim dataTable As New DataTable()

            Dim posicao As Integer = 0

            ' The grid's DataSource must be a DataTable for this assignment to work.
            dataTable = DataGridVisitante.DataSource
            ' Always uses the first row of the bound table, because posicao stays 0. The top
            ' search result is loaded, not the grid's selected row.
            retDado = dataTable.Rows(posicao)
            txtcodigo.Text = retDado.Item("Codigo").ToString
            txtnome.Text = retDado.Item("Nome").ToString
            txtdocumento.Text = retDado.Item("Rg").ToString

            ' Val and Format pad the code to eight digits for the photo lookup, so "42" becomes
            ' "00000042".
            FotoFuncionario.Image = MostrarFotoFuncVis(Format(Val(txtcodigo.Text), "00000000"))

            PictureBox1.Image = MostrarFotoFuncVis(Format(Val(txtcodigo.Text), "00000000"))

            ' The placeholder text is restored and the visit-specific fields are cleared for the
            ' new entry.
            txtbusca.Text = "Busca Visitante"
            txtcracha.Text = ""
            txtvisitado.Text = ""
            GroupBusca.Visible = False
            Funcao = "Novo"
            btn_cancelar.Enabled = True
            DataGridView1.Enabled = False

            btn_gravar.Enabled = True
            btn_AtulizarFoto.Enabled = True
            btn_cancelar.Enabled = True
            btn_novo.Enabled = False
            txtempresa.Text = ""

            txtempresaservico.Text = ""
            txtbusca.Enabled = False
            txtpesquisa.Enabled = False
            KryptonGroupBox6.Enabled = False
            DataGridView1.Enabled = False
            KryptonButton7.Enabled = True
            KryptonButton3.Enabled = True
            KryptonButton5.Enabled = True
            KryptonButton2.Enabled = True
            txtobservacao.Enabled = True
            txtAssunto.Enabled = True
            txtTelefone.Enabled = False
            txtTelefone2.Enabled = False

            ' A Nothing or "N" condominium flag loads the visitor's company automatically;
            ' otherwise the company field is left empty.
            If Condominio = Nothing Or Condominio = "N" Then
                CarregaEmpAuto()
            Else
                txtempresa.Text = ""
            End If

            CarregarComboVeiculo()

            KryptonButton2.Focus()
        End If

    End Sub
    Private Sub txtbusca_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbusca.LostFocus
        ' Puts the placeholder back when the box is left empty.
        If txtbusca.Text = "Busca Visitante" Or txtbusca.Text = "" Then
            txtbusca.Text = "Busca Visitante"
        End If
    End Sub

End Class
