' A Windows Forms screen that lists, filters, adds, edits and deletes rows of the Modelos table,
' each linked to a Marcas row through Id_Marca. On load it fills the brand combo and the grid.
' Clicking a grid row copies that row into the edit fields. Novo and Alterar set the shared Funcao
' value and switch to edit mode, and Salvar reads Funcao to choose between INSERT and UPDATE.
' After saving, the grid is reloaded and the saved row is reselected through LinhaSelecionada.
' Each combo item starts with the brand id padded to three digits, and Salvar and the grid click
' both rely on that prefix.
Imports System.Windows.Forms.Form

Public Class Cad_Modelos

    ''' <summary>
    ''' Id_Modelo of the row to reselect after a save; it is emptied once the reselection is done.
    ''' </summary>
    Private LinhaSelecionada As String = String.Empty
    ''' <summary>
    ''' Starts at 0, so the first click on btnBarra gives the form a FixedSingle border and the next
    ''' click removes it.
    ''' </summary>
    Private Mover As Integer

#Region "Eventos dos Formulários"

    Private Sub Cad_Modelos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Start in browse mode, with the grid usable and the edit panel locked.
        HabilitarDesabilitar(True)
        ' The combo is filled before the grid because a grid click looks up its brand among the
        ' combo items.
        CarregaComboMarcas()
        CarregarGrid()
    End Sub

    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    Private Sub btnBarra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBarra.Click
        If Mover = 1 Then
            Mover = 0
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Else
            Mover = 1
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        End If
    End Sub

    Private Sub btnNovo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNovo.Click
        ' Salvar reads Funcao to decide between INSERT and UPDATE.
        Funcao = "Novo"
        HabilitarDesabilitar(False)
        LimparCampos()
        Me.txtModelo.Focus()
    End Sub

    Private Sub btnAlterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlterar.Click
        If Me.txtIdModelo.Text = "" Then
            MsgBox("Selecione algum Modelo para alterar.", MsgBoxStyle.Information, "Atenção")
        Else
            LinhaSelecionada = Me.txtIdModelo.Text
            Funcao = "Alterar"
            HabilitarDesabilitar(False)
            Me.txtModelo.SelectAll()
        End If
    End Sub

    Private Sub btnSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click
        AbrirBanco()
        If Me.cmbMarca.SelectedIndex = -1 Then
            MsgBox("O campo Marca não pode ficar em branco.", MsgBoxStyle.Information, "Atenção")
            Me.cmbMarca.Focus()
        ElseIf Me.txtModelo.Text = "" Then
            MsgBox("O campo Modelo não pode ficar em branco.", MsgBoxStyle.Information, "Atenção")
            Me.txtModelo.Focus()
        Else
            If Funcao = "Novo" Then
                ' The brand id comes from the first three characters of the combo text, e.g. "007
                ' - Name - MOTO" gives 7. Single quotes in the model name are doubled so they stay
                ' inside the SQL literal.
                ExecutarComando("Insert into Modelos (Modelo, Id_Marca) values ('" & Replace(Me.txtModelo.Text, "'", "''") & "', " & CInt(cmbMarca.Text.Substring(0, 3)) & ")")
                ' The highest Id_Modelo after the insert is taken as the new row's id, so it can
                ' be reselected in the grid.
                LinhaSelecionada = retTabela("Select Max(Id_Modelo) from Modelos").Rows(0)(0).ToString
            Else
                ExecutarComando("Update Modelos set Modelo = '" & Replace(Me.txtModelo.Text, "'", "''") & "', Id_Marca = " & CInt(cmbMarca.Text.Substring(0, 3)) & "  where Id_Modelo = " & Me.txtIdModelo.Text)
                LinhaSelecionada = Me.txtIdModelo.Text
            End If
            HabilitarDesabilitar(True)
            ' The grid stays disabled while it is refilled and the saved row is reselected.
            Me.dgvModelos.Enabled = False
            CarregarGrid()
            RetornaLinha(Me.dgvModelos, LinhaSelecionada)
            Me.dgvModelos.Enabled = True
            LinhaSelecionada = String.Empty
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        HabilitarDesabilitar(True)
    End Sub

    Private Sub btnExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluir.Click
        AbrirBanco()
        If Me.txtIdModelo.Text = "" Then
            MsgBox("Selecione algum Modelo para excluir.", MsgBoxStyle.Information, "Atenção")
        ElseIf MsgBox("Deseja realmente excluir esse Modelo?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Atenção") = MsgBoxResult.No Then
            Exit Sub
        Else
            ' The id in txtIdModelo comes from the last grid row that was clicked.
            ExecutarComando("Delete from Modelos where Id_Modelo = " & Me.txtIdModelo.Text)
            LimparCampos()
            CarregarGrid()
        End If
    End Sub

#End Region

#Region "Eventos da Busca Avançada"

    Private Sub btnPesquisa_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnPesquisa.Click
        CarregarGrid()
    End Sub

    Private Sub txtPesquisa_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPesquisa.KeyPress
        ' Pressing Enter in the search box applies the filter right away.
        If e.KeyChar = Chr(Keys.Enter) Then
            CarregarGrid()
        End If
    End Sub

    Private Sub txtPesquisa_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPesquisa.GotFocus
        ' Clears the "BUSCA AVANÇADA" placeholder so the user types into an empty box.
        txtPesquisa.Text = ""
    End Sub

    Private Sub txtPesquisa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPesquisa.LostFocus
        If txtPesquisa.Text = "" Then
            ' An empty search box gets its placeholder back and the grid shows the full list
            ' again.
            txtPesquisa.Text = "BUSCA AVANÇADA"
            CarregarGrid()
        End If
    End Sub

#End Region

#Region "Funções diversas"

    ''' <summary>
    ''' True gives browse mode, with New, Alter, Delete and the grid group enabled and Save, Cancel
    ''' and the edit group disabled. False gives the exact opposite.
    ''' </summary>
    Private Sub HabilitarDesabilitar(ByVal valor As Boolean)
        Me.btnNovo.Enabled = valor
        Me.btnAlterar.Enabled = valor
        Me.btnSalvar.Enabled = Not valor
        Me.btnCancelar.Enabled = Not valor
        Me.btnExcluir.Enabled = valor
        Me.gpbModelosCadastrados.Enabled = valor
        Me.gpbCadastro.Enabled = Not valor
    End Sub

    Private Sub LimparCampos()
        Me.txtIdModelo.Text = String.Empty
        Me.txtModelo.Text = String.Empty
        Me.cmbMarca.SelectedIndex = -1
    End Sub

    Private Sub CarregarGrid()
        Try
            Dim dtbModelos As DataTable
            ' The placeholder text means no filter. Any other text is matched anywhere in Modelo
            ' through LIKE '%text%'.
            If txtPesquisa.Text <> "BUSCA AVANÇADA" Then
                dtbModelos = retTabela("Select Id_Modelo, Id_Marca, Modelo from Modelos where Modelo like '%" & Replace(txtPesquisa.Text, "'", "''") & "%' order by Modelo")
            Else
                dtbModelos = retTabela("Select Id_Modelo, Id_Marca, Modelo from Modelos order by Modelo")
            End If
            Me.dgvModelos.DataSource = dtbModelos
            ' Column positions follow the SELECT order: 0 is Id_Modelo, 1 is Id_Marca and 2 is
            ' Modelo, so only the name is shown.
            dgvModelos.Columns.Item(2).HeaderText = "Modelo"
            dgvModelos.Columns.Item(2).Width = 310
            dgvModelos.Columns.Item(0).Visible = False
            dgvModelos.Columns.Item(1).Visible = False
        Catch ex As Exception
            MsgBox("Erro ao carregar os Modelos cadastrados: " & ex.Message, MsgBoxStyle.Exclamation, "Erro")
        End Try
    End Sub

    ''' <summary>
    ''' Grid is typed Object, so Rows and Cells are resolved at run time. The rows are scanned in
    ''' order and the Modelo cell of the first row whose Id_Modelo equals Codigo is selected. If no
    ''' row matches, the selection is left as it was.
    ''' </summary>
    Private Sub RetornaLinha(ByVal Grid As Object, ByVal Codigo As String)
        Dim j As Integer = 0
        Dim i As Integer = Grid.Rows.Count - 1
        For j = j To i
            If Grid.Rows(j).Cells("Id_Modelo").value = Codigo Then
                Grid.Rows(j).Cells("Modelo").Selected = True
                Exit For
            End If
        Next
    End Sub

    Private Sub dgvModelos_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvModelos.CellClick
        ' A RowIndex of -1 is a header click and is ignored.
        If e.RowIndex > -1 Then
            LimparCampos()
            Me.txtIdModelo.Text = Me.dgvModelos.Rows.Item(e.RowIndex).Cells("Id_Modelo").Value.ToString
            Me.txtModelo.Text = Me.dgvModelos.Rows.Item(e.RowIndex).Cells("Modelo").Value.ToString
            Dim Marcas As DataTable = retTabela("Select Marca from Marcas where Id_Marca = " & CInt(dgvModelos.Rows.Item(e.RowIndex).Cells("Id_Marca").Value.ToString))
            If Marcas.Rows.Count > 0 Then
                ' Rebuilds the item prefix, e.g. id 7 gives "007 - Name - ". FindString returns
                ' the first item that starts with this prefix, whatever type label follows it. If
                ' no brand row is found, the combo stays cleared by LimparCampos.
                Me.cmbMarca.SelectedIndex = Me.cmbMarca.FindString(Format(Val(Me.dgvModelos.Rows.Item(e.RowIndex).Cells("Id_Marca").Value.ToString), "000") + " - " + Marcas.Rows(0)("Marca").ToString + " - ")
            End If
        End If
    End Sub

    Private Sub CarregaComboMarcas()
        cmbMarca.Items.Clear()
        Dim Marcas As DataTable = retTabela("Select Id_Marca, Marca, Tipo from Marcas order by Marca")
        Dim tipo As String = String.Empty
        If Marcas.Rows.Count > 0 Then
            For i As Integer = 0 To Marcas.Rows.Count - 1
                ' Tipo codes 1, 2 and 3 map to text labels. Any other code leaves the label empty,
                ' giving an item such as "012 - Name - ".
                If Marcas.Rows(i).Item("Tipo").ToString = "1" Then
                    tipo = "CARRO"
                ElseIf Marcas.Rows(i).Item("Tipo").ToString = "2" Then
                    tipo = "MOTO"
                ElseIf Marcas.Rows(i).Item("Tipo").ToString = "3" Then
                    tipo = "CAMINHÃO"
                End If
                cmbMarca.Items.Add(Format(Val(Marcas.Rows(i).Item("Id_Marca").ToString), "000") + " - " + Marcas.Rows(i).Item("Marca").ToString + " - " + tipo)
                ' The label is reset so that a row with an unknown Tipo does not carry over the
                ' previous row's label.
                tipo = String.Empty
            Next
        End If
        ' The combo starts with no brand chosen, so Salvar asks for one unless the user picks it.
        cmbMarca.SelectedIndex = -1
    End Sub

    ''' <summary>
    ''' Attached while the left button is down. It calls moverForm once and then detaches itself, so
    ''' each mouse press leads to one moverForm call.
    ''' </summary>
    Private Sub arrastaFormulario(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            moverForm(Me)
        End If
        RemoveHandler Me.hdkModelos.MouseMove, AddressOf arrastaFormulario
    End Sub

    Private Sub hdkCartoes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdkModelos.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' The handler is removed before it is added so that it is never attached twice.
            RemoveHandler hdkModelos.MouseMove, AddressOf arrastaFormulario
            AddHandler hdkModelos.MouseMove, AddressOf arrastaFormulario
        End If
    End Sub

#End Region

End Class
