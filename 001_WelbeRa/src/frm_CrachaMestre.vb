''' <summary>
''' Maintains master badge records: a grid lists CAD_CRACHAMESTRE rows, and the selected row is
''' shown in fields so it can be created, edited or deleted, each badge taking one unused card from
''' CAD_CRACHAS and a list of equipment stored in CAD_CRACHAMESTRE_EQUIP. Novo or Alterar must come
''' before Salvar, because they set Funcao and CodCrachaAlterar, which decide whether Salvar inserts
''' or updates and which card it releases. Every read goes through ExecultaPesquisa, which closes
''' the shared connection before each query, so each reader loop must finish before the next query
''' starts. ArrumaBotoes/ArrumaBotoes2 and Bloqueia/Libera switch the form between browsing and
''' editing.
''' </summary>
Public Class frm_CrachaMestre
    ''' <summary>
    ''' Set to "Novo" by btnNovo and "Alterar" by btnAlterar; Salvar inserts only for "Novo" and
    ''' updates for any other value.
    ''' </summary>
    Dim Funcao As String
    ''' <summary>
    ''' Card shown when Alterar was clicked, empty after Novo; Salvar compares it with the chosen
    ''' card to free the old one.
    ''' </summary>
    Dim CodCrachaAlterar As String
    ''' <summary>
    ''' Toggled between 0 and 1 by btnBarra; it starts at 0, so the first click gives the form a
    ''' FixedSingle border.
    ''' </summary>
    Dim Mover As Integer
    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub btnnovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNovo.Click

        ' Cleared first so that reloading the unused cards does not add them twice.
        cmbCartao.Items.Clear()

        ' Only cards with Usado = 'N' are offered, so a new badge cannot take a card another badge
        ' holds.
        ExecultaPesquisa("Select * from Cad_Crachas where Usado = 'N'")

        While DR.Read
            Me.cmbCartao.Items.Add(DR("CodigoCracha").ToString())
        End While
        Limpa()

        Libera()
        Funcao = "Novo"
        CodCrachaAlterar = ""
        ' The next code is the current maximum plus one, in four digits: a max of "0007" gives Val
        ' 7, then 8, then "0008"; on an empty table the NULL max concatenates to "", Val gives 0,
        ' and the code is "0001".
        ExecultaPesquisa("Select max(CODCRACHAMESTRE) as temp from CAD_CRACHAMESTRE")
        If DR.Read = True Then
            txtCodigo.Text = Format((Val(DR("temp") & "") + 1), "0000")
        End If
        ArrumaBotoes2()
        txtDescricao.Focus()
    End Sub
    ''' <summary>
    ''' Closing first ends any reader still open from the previous call; the new reader is left in
    ''' DR for the caller to loop over.
    ''' </summary>
    Private Sub ExecultaPesquisa(ByVal Pesquisa As String)
        Conexao.Close()
        Conexao.ConnectionString = RetornaStrConexao()
        Comando.Connection = Conexao
        Comando.CommandText = Pesquisa
        Conexao.Open()
        DR = Comando.ExecuteReader
    End Sub


    ''' <summary>
    ''' Order matters: buttons, equipment list, free cards, grid, then the current row is shown and
    ''' the fields are locked.
    ''' </summary>
    Private Sub frm_CrachaMestre_Load(sender As Object, e As EventArgs) Handles Me.Load

        ArrumaBotoes()
        Me.cmbEquipamento.Items.Clear()
        ExecultaPesquisa("Select NUMEROEQUIPAMENTO,DESCRICAO From CAD_EQUIPAMENTO ")
        While DR.Read()
            ' Items read "NNNN - description"; btn_salvar takes the first four characters back as
            ' the equipment number, so this format must stay.
            Me.cmbEquipamento.Items.Add(Format(Val(DR("NUMEROEQUIPAMENTO")), "0000") & " - " & DR("DESCRICAO"))
        End While
        ' With no equipment row the list stays unselected.
        If Me.cmbEquipamento.Items.Count > 0 Then Me.cmbEquipamento.SelectedIndex = 0

        cmbCartao.Items.Clear()

        ExecultaPesquisa("Select * from Cad_Crachas where Usado = 'N'")

        While DR.Read
            cmbCartao.Items.Add(DR("CodigoCracha").ToString())
        End While
        Carrega()
        ' With no rows the method returns before Bloqueia, so the fields keep their designer
        ' state.
        If dgvCrachaMestre.RowCount = 0 Then
            Exit Sub
        End If

        'Exibe os Dados no Form
        Dim Dt As New DataTable
        Dim pos As Integer
        pos = Me.dgvCrachaMestre.CurrentRow.Index 'linha selecionada
        Dt = Me.dgvCrachaMestre.DataSource 'pega a tabela
        retDado = Dt.Rows(pos)
        txtCodigo.Text = retDado("CODCRACHAMESTRE").ToString
        txtDescricao.Text = retDado("Descricao").ToString

        ' The badge's own card is added first because it is marked Usado = 'S' and so is missing
        ' from the unused list.
        cmbCartao.Items.Clear()
        cmbCartao.Items.Add(retDado("Cracha").ToString)
        ExecultaPesquisa("Select * from Cad_Crachas where Usado = 'N'")
        While DR.Read
            cmbCartao.Items.Add(DR("CodigoCracha").ToString())
        End While
        cmbCartao.Text = retDado("Cracha").ToString

        ' 1 selects rbLiberado and 2 selects rbLiberaProx; any other value falls to
        ' rbLerProxLeitura, matching the 1/2/3 that btn_salvar writes.
        If retDado("Tipo") = 1 Then
            rbLiberado.Checked = True
        ElseIf retDado("Tipo") = 2 Then
            rbLiberaProx.Checked = True
        Else
            rbLerProxLeitura.Checked = True
        End If


        cmbEquipamento.Text = Nothing

        Me.lbEquipamentos.Items.Clear()
        ' Loads only the equipment linked to this badge code through the join table.
        ExecultaPesquisa("Select CAD_EQUIPAMENTO.NUMEROEQUIPAMENTO, CAD_EQUIPAMENTO.DESCRICAO from CAD_EQUIPAMENTO inner join CAD_CRACHAMESTRE_EQUIP on CAD_EQUIPAMENTO.NUMEROEQUIPAMENTO = CAD_CRACHAMESTRE_EQUIP.CODEQUIPAMENTO where CAD_CRACHAMESTRE_EQUIP.CODCRACHAMESTRE = '" & txtCodigo.Text & "'")

        While DR.Read()
            Me.lbEquipamentos.Items.Add(Format(Val(DR("NUMEROEQUIPAMENTO")), "0000") & " - " & DR("DESCRICAO"))
        End While
        Bloqueia()

    End Sub
    Private Sub Carrega()
        ' The " Busca Avançada" placeholder counts as no filter, so CONTAINING '' matches every
        ' row; quotes in the search text are doubled.
        sql = "Select * from CAD_CRACHAMESTRE where Descricao CONTAINING '" & IIf(txtPesquisa.Text = " Busca Avançada", "", Replace(txtPesquisa.Text, "'", "''")) & "'"
        dgvCrachaMestre.DataSource = retTabela(sql)
        ' Column positions follow the table's column order from SELECT *; columns 2 and 3 stay
        ' loaded but hidden.
        dgvCrachaMestre.Columns(0).Width = 60
        dgvCrachaMestre.Columns(1).Width = 260
        dgvCrachaMestre.Columns(0).HeaderText = "Codigo"
        dgvCrachaMestre.Columns(1).HeaderText = "Descrição"
        dgvCrachaMestre.Columns(2).Width = 0
        dgvCrachaMestre.Columns(3).Width = 0
        dgvCrachaMestre.Columns(2).Visible = False
        dgvCrachaMestre.Columns(3).Visible = False

    End Sub
    ''' <summary>
    ''' Browsing state: the grid and search are usable and Salvar/Cancelar are off.
    ''' </summary>
    Private Sub ArrumaBotoes()
        btnNovo.Enabled = True
        btnAlterar.Enabled = True
        btnSalvar.Enabled = False
        btnCancelar.Enabled = False
        btnExcluir.Enabled = True
        GroupGrid.Enabled = True
        GroupCadastro.Enabled = True
        txtPesquisa.Enabled = True
    End Sub
    ''' <summary>
    ''' Editing state; GroupCadastro is left as it was, and the grid is disabled so the selected row
    ''' cannot change mid-edit.
    ''' </summary>
    Private Sub ArrumaBotoes2()
        btnNovo.Enabled = False
        btnAlterar.Enabled = False
        btnSalvar.Enabled = True
        btnCancelar.Enabled = True
        btnExcluir.Enabled = False
        GroupGrid.Enabled = False
        txtPesquisa.Enabled = False
    End Sub
    Private Sub Bloqueia()
        txtCodigo.Enabled = False
        txtDescricao.Enabled = False
        cmbCartao.Enabled = False
        btnPesquisaCrachas.Enabled = False
        btnCadCartao.Enabled = False
        rbLiberado.Enabled = False
        rbLiberaProx.Enabled = False
        rbLerProxLeitura.Enabled = False
        cmbEquipamento.Enabled = False
        btnAddOrdem.Enabled = False
        btnRemOrdem.Enabled = False
    End Sub
    ''' <summary>
    ''' txtCodigo is never re-enabled here, so the code can only come from Novo or from a grid row.
    ''' </summary>
    Private Sub Libera()
        txtDescricao.Enabled = True
        cmbCartao.Enabled = True
        btnPesquisaCrachas.Enabled = True
        btnCadCartao.Enabled = True
        rbLiberado.Enabled = True
        rbLiberaProx.Enabled = True
        rbLerProxLeitura.Enabled = True
        cmbEquipamento.Enabled = True
        btnAddOrdem.Enabled = True
        btnRemOrdem.Enabled = True


    End Sub
    ''' <summary>
    ''' lbEquipamentos and txtCodigo are not cleared, so after Novo the list still holds the
    ''' equipment of the badge shown before.
    ''' </summary>
    Private Sub Limpa()
        txtDescricao.Text = ""
        rbLiberado.Checked = True
        cmbCartao.Text = Nothing
        cmbEquipamento.Text = Nothing
    End Sub

    Private Sub btn_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Bloqueia()
        Limpa()
        ' A code that Novo gave is no saved badge, so Alterar must not act on it.
        txtCodigo.Text = ""
        ArrumaBotoes()
    End Sub

    Private Sub btn_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click

        ' Both checks stop the save before any statement runs, so a badge is never written without
        ' a card or equipment.
        If cmbCartao.Text = "" Then
            MsgBox("Selecione o Cartão", MsgBoxStyle.Information, "Atenção")
            Exit Sub
        End If

        If Me.lbEquipamentos.Items.Count < 1 Then
            MsgBox("Cadastre alguem equipamento", MsgBoxStyle.Information, "Atenção")
            Exit Sub
        End If
        Dim Tipo As Byte

        ' Radio buttons map to 1, 2 or 3, the values the display code reads back.
        If rbLiberado.Checked Then
            Tipo = 1
        ElseIf rbLiberaProx.Checked Then
            Tipo = 2
        Else
            Tipo = 3
        End If

        If Funcao = "Novo" Then
            ExecutarComando("Insert into CAD_CRACHAMESTRE (CODCRACHAMESTRE,DESCRICAO,CRACHA,TIPO) VALUES ('" & Format(Val(txtCodigo.Text), "0000") & "','" & Replace(txtDescricao.Text, "'", "''") & "','" & Replace(cmbCartao.Text, "'", "''") & "'," & Tipo & ")")
        Else
            ExecutarComando("Update CAD_CRACHAMESTRE Set Descricao = '" & Replace(txtDescricao.Text, "'", "''") & "', CRACHA = '" & Replace(cmbCartao.Text, "'", "''") & "', TIPO = " & Tipo & " where CODCRACHAMESTRE = '" & Format(Val(txtCodigo.Text), "0000") & "'")

            ' Frees the previous card only when the edit changed it; the chosen card is marked
            ' used below in both branches.
            If CodCrachaAlterar <> cmbCartao.Text Then
                ExecutarComando("Update CAD_CRACHAS set USADO = 'N' where CODIGOCRACHA = '" & Replace(CodCrachaAlterar, "'", "''") & "'")
            End If
        End If

        ' Runs for both insert and update, so the card now held is always flagged 'S'.
        ExecutarComando("Update CAD_CRACHAS set USADO = 'S' where CODIGOCRACHA = '" & Replace(cmbCartao.Text, "'", "''") & "'")
        ' Equipment links are rewritten by deleting all of them and inserting the list again, so
        ' removed items disappear too.
        ExecutarComando("Delete from CAD_CRACHAMESTRE_EQUIP WHERE CODCRACHAMESTRE = '" & Format(Val(txtCodigo.Text), "0000") & "'")

        If Me.lbEquipamentos.Items.Count > 0 Then
            For x As Integer = 0 To lbEquipamentos.Items.Count - 1
                ' The first four characters are the padded number: "0012 - Portão" gives "0012".
                ExecutarComando("Insert into CAD_CRACHAMESTRE_EQUIP (CODCRACHAMESTRE,CODEQUIPAMENTO) VALUES ('" & Format(Val(txtCodigo.Text), "0000") & "','" & Microsoft.VisualBasic.Left(lbEquipamentos.Items.Item(x).ToString, 4) & "')")

            Next
        End If
        ' Funcao is not reset here; the next Novo or Alterar sets it again.
        Bloqueia()
        Carrega()
        ArrumaBotoes()

    End Sub

    Private Sub btn_alterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlterar.Click
        If txtCodigo.Text = "" Then
            MsgBox("Selecione Algum para Alterar , Atenção", MsgBoxStyle.Information, "Atenção")
            Exit Sub
        End If
        Funcao = "Alterar"
        ' Captured before editing so Salvar can tell whether the card changed.
        CodCrachaAlterar = cmbCartao.Text
        Libera()
        ArrumaBotoes2()
        txtDescricao.Focus()

    End Sub

    Private Sub btn_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluir.Click
        If txtCodigo.Text = "" Then
            MsgBox("Selecione Algum para Alterar , Atenção", MsgBoxStyle.Information, "Atenção")
        Else
            ' Frees the badge's card and drops its equipment rows before the badge itself.
            For Each s As String In {"Update CAD_CRACHAS set USADO = 'N' where CODIGOCRACHA in (select CRACHA from CAD_CRACHAMESTRE where CODCRACHAMESTRE = ?)", "Delete from CAD_CRACHAMESTRE_EQUIP where CODCRACHAMESTRE = ?"}
                ' These two statements pass the code as a positional "?" parameter on oDB instead
                ' of building it into the text.
                Dim cmd As New OleDb.OleDbCommand(s, oDB)
                cmd.Parameters.AddWithValue("?", Format(Val(txtCodigo.Text), "0000"))
                cmd.ExecuteNonQuery()
            Next
            ExecutarComando("Delete from CAD_CRACHAMESTRE where CODCRACHAMESTRE = '" & Format(Val(txtCodigo.Text), "0000") & "'")
        End If
        ' The grid is reloaded, but the fields still show the deleted record's values.
        Carrega()
    End Sub

    ''' <summary>
    ''' Repeats the display steps of the Load handler, taking the row from the clicked row's
    ''' DataRowView.
    ''' </summary>
    Private Sub GridPesquisa_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvCrachaMestre.CellClick

        If dgvCrachaMestre.RowCount = 0 Then
            Exit Sub
        End If
        'Exibe os Dados no Form
        retDado = CType(Me.dgvCrachaMestre.CurrentRow.DataBoundItem, DataRowView).Row
        txtCodigo.Text = retDado("CODCRACHAMESTRE").ToString
        txtDescricao.Text = retDado("Descricao").ToString

        cmbCartao.Items.Clear()
        cmbCartao.Items.Add(retDado("Cracha").ToString)
        ExecultaPesquisa("Select * from Cad_Crachas where Usado = 'N'")
        While DR.Read
            cmbCartao.Items.Add(DR("CodigoCracha").ToString())
        End While
        cmbCartao.Text = retDado("Cracha").ToString

        If retDado("Tipo") = 1 Then
            rbLiberado.Checked = True
        ElseIf retDado("Tipo") = 2 Then
            rbLiberaProx.Checked = True
        Else
            rbLerProxLeitura.Checked = True
        End If


        cmbEquipamento.Text = Nothing

        Me.lbEquipamentos.Items.Clear()
        ExecultaPesquisa("Select CAD_EQUIPAMENTO.NUMEROEQUIPAMENTO, CAD_EQUIPAMENTO.DESCRICAO from CAD_EQUIPAMENTO inner join CAD_CRACHAMESTRE_EQUIP on CAD_EQUIPAMENTO.NUMEROEQUIPAMENTO = CAD_CRACHAMESTRE_EQUIP.CODEQUIPAMENTO where CAD_CRACHAMESTRE_EQUIP.CODCRACHAMESTRE = '" & txtCodigo.Text & "'")

        While DR.Read()
            Me.lbEquipamentos.Items.Add(Format(Val(DR("NUMEROEQUIPAMENTO")), "0000") & " - " & DR("DESCRICAO"))
        End While


    End Sub

    Private Sub btnKBarra_Click(sender As System.Object, e As System.EventArgs) Handles btnBarra.Click

        ' Alternates between no border and a fixed single border on each click.
        If Mover = 1 Then
            Mover = 0
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Else
            Mover = 1
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        End If
    End Sub

    Private Sub btnKFechar_Click(sender As System.Object, e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs for only one MouseMove: it calls moverForm and then removes itself, so each press
    ''' starts one move.
    ''' </summary>
    Private Sub arrastaFormulario(sender As System.Object, e As System.Windows.Forms.MouseEventArgs)
        moverForm(Me)
        RemoveHandler hdkRotas.MouseMove, AddressOf Me.arrastaFormulario
    End Sub

    ''' <summary>
    ''' Only a left-button press attaches the move handler.
    ''' </summary>
    Private Sub hdkRotas_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles hdkRotas.MouseDown
        If e.Button = MouseButtons.Left Then
            AddHandler hdkRotas.MouseMove, AddressOf Me.arrastaFormulario
        End If
    End Sub


    Private Sub btnAddOrdem_Click(sender As System.Object, e As System.EventArgs) Handles btnAddOrdem.Click

        If Me.cmbEquipamento.Text = "" Then
            MsgBox("Selecione algum equipamento para ser inserido", MsgBoxStyle.Information, "Atenção")
            Exit Sub
        End If

        ' Duplicates are found by exact text, which holds because both lists use the same "NNNN -
        ' description" format.
        If Me.lbEquipamentos.Items.Count > 0 Then
            For x As Integer = 0 To lbEquipamentos.Items.Count - 1
                If Me.lbEquipamentos.Items.Item(x).ToString = cmbEquipamento.Text Then
                    MsgBox("Equipamento já está cadastrado", MsgBoxStyle.Information, "Atenção")
                    Exit Sub
                End If
            Next
        End If

        Me.lbEquipamentos.Items.Add(cmbEquipamento.Text)
    End Sub

    Private Sub btnRemOrdem_Click(sender As System.Object, e As System.EventArgs) Handles btnRemOrdem.Click
        If lbEquipamentos.SelectedIndex >= 0 Then
            ' Removes the first item equal to the selected text; since btnAddOrdem blocks
            ' duplicates, that is the selected item.
            Me.lbEquipamentos.Items.Remove(Me.lbEquipamentos.Items.Item(lbEquipamentos.SelectedIndex).ToString)
        End If
    End Sub

    Private Sub btnCadCartao_Click(sender As System.Object, e As System.EventArgs) Handles btnCadCartao.Click
        ' Opened modally, so this form waits until the card form closes.
        Cad_Cartoes.ShowDialog()
    End Sub

    Private Sub btnPesquisaCrachas_Click(sender As System.Object, e As System.EventArgs) Handles btnPesquisaCrachas.Click
        PesquisaCrachaMestre.ShowDialog()
    End Sub

    Private Sub dgvCrachaMestre_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvCrachaMestre.CellContentClick

    End Sub

    Private Sub txtPesquisa_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPesquisa.GotFocus
        ' Clears the placeholder so that typing does not append to it.
        If txtPesquisa.Text = " Busca Avançada" Then
            txtPesquisa.Text = ""
        End If
    End Sub

    Private Sub txtPesquisa_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPesquisa.KeyPress

        ' KeyPress fires before the key changes the text, so the empty test sees the text as it
        ' was before this key.
        If e.KeyChar = Chr(13) Or txtPesquisa.Text = "" Then
            Carrega()
        End If

    End Sub

    Private Sub txtPesquisa_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPesquisa.LostFocus

        ' Puts the placeholder back, which Carrega treats as an empty filter.
        If txtPesquisa.Text = "" Then
            txtPesquisa.Text = " Busca Avançada"
        End If

    End Sub

    Private Sub txtPesquisa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPesquisa.TextChanged

    End Sub


End Class
