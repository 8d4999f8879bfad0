''' <summary>
''' Maintains the Marcas table through a form: the grid lists brands, clicking a row copies it into
''' the edit fields, and Novo or Alterar switch the form into edit mode until Salvar or Cancelar
''' switch it back. The mode string Funcao, set by Novo or Alterar, decides in btnSalvar_Click
''' whether an Insert or an Update runs. LinhaSelecionada carries the Id of the saved row across the
''' grid reload so RetornaLinha can reselect it. A border toggle and a drag handler on hdkMarcas let
''' the form be moved without its title bar.
''' </summary>
Public Class Cad_Marcas
    Dim LinhaSelecionada As String = String.Empty   'Variável para pegar o indice da linha do grid que foi escolhido
    ''' <summary>
    ''' Holds 1 while the border is shown and 0 while it is hidden; it starts at 0, so the first
    ''' click on btnBarra shows the FixedSingle border.
    ''' </summary>
    Dim Mover As Integer

    Private Sub Cad_Marcas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        HabilitarDesabilitar(True)  'Habilitando os comandos para alguma pesquisa ou inserção
        CarregarGrid() 'Carregando inicialmente o Grid de marcas com todas as marcas cadastradas

    End Sub

    Private Sub btnFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    Private Sub btnBarra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBarra.Click
        'Função para Mostrar ou Esconder a barra no topo da Janela
        If Mover = 1 Then
            Mover = 0
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Else
            Mover = 1
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        End If
    End Sub

    Private Sub btnNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNovo.Click
        Funcao = "Novo"
        HabilitarDesabilitar(False) 'Desabilitando os comandos para entar a escrever uma nova Marca.
        LimparCampos()  'Deixando o campo da tela "Cadastro de Marcas" preparado para receber uma nova Marca
        txtMarca.Focus()
    End Sub

    Private Sub btnAlterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlterar.Click

        If txtIdMarca.Text = "" Then
            MsgBox("Selecione alguma Marca para alterar.", MsgBoxStyle.Information, "Atenção")
        Else
            LinhaSelecionada = txtIdMarca.Text
            Funcao = "Alterar"
            HabilitarDesabilitar(False) 'Desabilitando os comandos para entrar a editar uma Marca
            txtMarca.SelectAll()
        End If

    End Sub

    Private Sub btnSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click
        AbrirBanco()

        If txtMarca.Text = "" Then
            MsgBox("O campo Marca não pode ficar em branco", MsgBoxStyle.Information, "Atenção")
            txtMarca.Focus()
            Exit Sub
        End If

        ' Tipo codes are 1 for rdbCarro, 2 for rdbMoto and 3 otherwise; dgvMarcas_CellClick maps
        ' the same codes back to the radio buttons, so both places must change together.
        Dim Tipo As Integer = 0
        If rdbCarro.Checked = True Then
            Tipo = 1
        ElseIf rdbMoto.Checked = True Then
            Tipo = 2
        Else
            Tipo = 3
        End If

        If Funcao = "Novo" Then 'Inserindo uma nova Marca no Banco de Dados
            ' Single quotes in the name are doubled so they stay inside the SQL string literal,
            ' e.g. D'Ar becomes D''Ar.
            Call ExecutarComando("Insert into Marcas (Marca, Tipo) values ('" & txtMarca.Text.Replace("'", "''") & "', " & Tipo & ")")
            ' The new row's Id is read back as the highest Id_Marca, so the grid can select the
            ' brand just inserted.
            LinhaSelecionada = retTabela("Select Max(Id_Marca) from Marcas").Rows(0)(0).ToString
        Else 'Alterando uma Marca existente no Banco de Dados 
            Call ExecutarComando("Update Marcas set Marca = '" & txtMarca.Text.Replace("'", "''") & "', Tipo = " & Tipo & " where Id_Marca = " & txtIdMarca.Text)
            LinhaSelecionada = txtIdMarca.Text
        End If

        HabilitarDesabilitar(True)   'Habilitando os comandos para alguma pesquisa ou inserção de uma Marca
        dgvMarcas.Enabled = False
        CarregarGrid()
        ' Runs after CarregarGrid so the search is made in the reloaded rows, e.g. the saved Id
        ' "7" selects the row whose Id_Marca is 7.
        RetornaLinha(dgvMarcas, LinhaSelecionada)
        dgvMarcas.Enabled = True
        ' Emptied so a later save starts without an old Id.
        LinhaSelecionada = String.Empty

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Only restores browse mode; the text and option typed in the fields are left as they are.
        HabilitarDesabilitar(True)
    End Sub

    Private Sub btnExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluir.Click
        AbrirBanco()

        If txtIdMarca.Text = "" Then
            MsgBox("Selecione alguma Marca para excluir.", MsgBoxStyle.Information, "Atenção")
        Else
            ' Answering No leaves before any query is run.
            If MsgBox("Deseja realmente excluir essa Marca?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Atenção") = MsgBoxResult.No Then Exit Sub
            ' A brand referenced by any row in Modelos is kept, so models never point to a deleted
            ' brand.
            Dim dtTeste As DataTable = retTabela("Select * from Modelos where Id_Marca = " & txtIdMarca.Text)
            If dtTeste.Rows.Count > 0 Then
                MsgBox("A Marca não pode ser excluída, porque está sendo utilizada por um ou mais Modelos.", MsgBoxStyle.Information, "Atenção")
            Else
                ExecutarComando("Delete from Marcas where Id_Marca = " & txtIdMarca.Text)
                LimparCampos()
                CarregarGrid()
            End If
        End If

    End Sub

    Private Sub btnPesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPesquisa.Click
        CarregarGrid()
    End Sub

    Private Sub txtPesquisa_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPesquisa.KeyPress
        ' Chr(13) is the Enter key, so pressing Enter searches like btnPesquisa.
        If e.KeyChar = Chr(13) Then CarregarGrid()
    End Sub

    Private Sub txtPesquisa_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPesquisa.GotFocus
        ' Clears the placeholder so the user types on an empty box.
        txtPesquisa.Text = ""
    End Sub

    Private Sub txtPesquisa_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPesquisa.LostFocus
        If txtPesquisa.Text = "" Then
            ' Restores the placeholder and reloads the full list, because CarregarGrid treats this
            ' exact text as no filter.
            txtPesquisa.Text = "BUSCA AVANÇADA"
            CarregarGrid()
        End If
    End Sub

    ''' <summary>
    ''' True gives browse mode (grid and Novo/Alterar/Excluir on), False gives edit mode (cadastro
    ''' group and Salvar/Cancelar on); the two sets are always opposite.
    ''' </summary>
    Private Sub HabilitarDesabilitar(ByVal valor As Boolean)
        'Habilitando e Desabilitando os botões para editar uma Marca
        btnNovo.Enabled = valor
        btnAlterar.Enabled = valor
        btnSalvar.Enabled = Not valor
        btnCancelar.Enabled = Not valor
        btnExcluir.Enabled = valor
        'Habilitando e Desabilitando os groupbox da tela "Cadastro de Marcas"
        gpbMarcasCadastradas.Enabled = valor
        gpbCadastro.Enabled = Not valor
    End Sub

    Private Sub LimparCampos()
        'Deixando todo os campos da tela "Cadastro de Marcas" em branco
        txtIdMarca.Text = String.Empty
        txtMarca.Text = String.Empty
        rdbCarro.Checked = True
    End Sub

    Private Sub CarregarGrid()

        Try
            Dim dt As DataTable
            ' Any text other than the placeholder filters by substring, e.g. "fi" becomes like
            ' '%fi%'.
            If txtPesquisa.Text <> "BUSCA AVANÇADA" Then
                dt = retTabela("Select Id_Marca, Tipo, Marca from Marcas where Marca like '%" & txtPesquisa.Text.Replace("'", "''") & "%' order by Marca")
            Else
                dt = retTabela("Select Id_Marca, Tipo, Marca from Marcas order by Marca")
            End If
            dgvMarcas.DataSource = dt
            ' Column indexes follow the SELECT order Id_Marca, Tipo, Marca; column 0 is hidden but
            ' still read by name in RetornaLinha and CellClick.
            dgvMarcas.Columns(1).HeaderText = "Tipo"
            dgvMarcas.Columns(1).Width = 45
            dgvMarcas.Columns(2).HeaderText = "Marca"
            dgvMarcas.Columns(2).Width = 270
            dgvMarcas.Columns(0).Visible = False
        Catch ex As Exception
            MsgBox("Erro ao carregar as Marcas cadastradas: " & ex.Message, MsgBoxStyle.Exclamation, "Erro")
        End Try

    End Sub

    ''' <summary>
    ''' Grid is late bound as Object, and the cell value is compared with the String Codigo; if no
    ''' row matches, nothing is selected.
    ''' </summary>
    Private Sub RetornaLinha(ByVal Grid As Object, ByVal Codigo As String)
        Dim Cont As Integer = 0
        Dim Qtas As Integer = Grid.Rows.Count - 1
        For Cont = 0 To Qtas
            If Grid.Rows(Cont).Cells("Id_Marca").value = Codigo Then
                Grid.Rows(Cont).Cells("Marca").Selected = True
                Exit For
            End If
        Next
    End Sub

    Private Sub dgvMarcas_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvMarcas.CellClick
        ' RowIndex is -1 for a header click, which must not load a row.
        If e.RowIndex > -1 Then
            LimparCampos()
            txtIdMarca.Text = dgvMarcas.Rows(e.RowIndex).Cells("Id_Marca").Value.ToString
            txtMarca.Text = dgvMarcas.Rows(e.RowIndex).Cells("Marca").Value.ToString
            If dgvMarcas.Rows(e.RowIndex).Cells("Tipo").Value.ToString = "1" Then
                rdbCarro.Checked = True
                rdbMoto.Checked = False
                rdbCaminhao.Checked = False
            ElseIf dgvMarcas.Rows(e.RowIndex).Cells("Tipo").Value.ToString = "2" Then
                rdbCarro.Checked = False
                rdbMoto.Checked = True
                rdbCaminhao.Checked = False
            Else
                rdbCarro.Checked = False
                rdbMoto.Checked = False
                rdbCaminhao.Checked = True
            End If
        End If
    End Sub

#Region " Mover Formulário sem Borda "

    ''' <summary>
    ''' Removes itself after the first MouseMove, so each MouseDown with the left button gives one
    ''' moverForm call.
    ''' </summary>
    Private Sub arrastaFormulario(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            moverForm(Me)
        End If
        RemoveHandler hdkMarcas.MouseMove, AddressOf arrastaFormulario
    End Sub

    Private Sub hdkCartoes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdkMarcas.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Removing before adding keeps at most one subscription even after repeated presses.
            RemoveHandler hdkMarcas.MouseMove, AddressOf arrastaFormulario
            AddHandler hdkMarcas.MouseMove, AddressOf arrastaFormulario
        End If

    End Sub

#End Region

End Class
