''' <summary>
''' Edits routes in CAD_ROTA for the company whose code is the first four characters of
''' frm_inicial.txtempresa, along with each route's numbered stops in CAD_ROTA_ORDEM and the
''' equipment of each stop in CAD_ROTA_EQUIP. Clicking a grid row loads a route: its stops go into
''' txtOrdem and the equipment of the last stop into txtEquipamentos. Novo and Alterar unlock
''' editing through Libera and ArrumaBotoes2, and Salvar or Cancelar lock it again through Bloqueia
''' and ArrumaBotoes. Stops and equipment are written as soon as they are added or removed, but the
''' route row is written only by Salvar, which reads Funcao to choose between insert and update.
''' Every read goes through ExecultaPesquisa, which assigns a fresh reader to DR, so each read loop
''' must finish before the next query runs.
''' </summary>
Public Class frm_rota

    ''' <summary>
    ''' Set to "Novo" by btnnovo_Click and to "Alterar" by btn_alterar_Click; Salvar chooses INSERT
    ''' or UPDATE from it, and Cancelar deletes stops only when it is "Novo". Nothing resets it, so
    ''' it keeps the last mode after Salvar or Cancelar.
    ''' </summary>
    Dim Funcao As String

    Private Sub btn_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub btn_Add_ordem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddOrdem.Click
        If txtDescricaoOrdem.Text = "" Then
            MsgBox("O Campo Descrição não pode ficar em branco , Atenção", 64 + 0, "Atenção")
        Else
            ' The new stop number is the first four characters of the last txtOrdem item plus one,
            ' padded to four digits: after "0003 - ..." it is "0004". With an empty list, Val("")
            ' is 0, so the first stop is "0001". The last item is used rather than the highest, so
            ' the result depends on the order the list was filled.
            ExecutarComando("Insert into CAD_ROTA_ORDEM (CODEMPRESA,CODROTA,ORDEM,DESCRICAO) VALUES ('" & Empresa & "','" & Format(Val(txtCodigo.Text), "0000") & "','" & Format(Val(Strings.Left(If(txtOrdem.Items.Count = 0, "", txtOrdem.Items(txtOrdem.Items.Count - 1)), 4)) + 1, "0000") & "','" & Replace(txtDescricaoOrdem.Text, "'", "''") & "')")
            ' Reloads the stop list so it includes the row just inserted.
            ExecultaPesquisa("Select Ordem,Descricao from CAD_ROTA_ORDEM where Codrota = '" & Format(Val(txtCodigo.Text), "0000") & "' and CODEMPRESA = '" & TextoSql(Strings.Left(frm_inicial.txtempresa.Text, 4)) & "' ")
            txtOrdem.Items.Clear()
            While DR.Read
                txtOrdem.Items.Add(Format(Val(DR.Item("ORDEM")), "0000") & " - " & DR.Item("descricao"))
                ' Each pass overwrites the selection, so after the loop the last row read is the
                ' one shown and is used by the equipment query below.
                txtOrdem.Text = txtOrdem.Items(txtOrdem.Items.Count - 1)
                txtOrdem.SelectedValue = txtOrdem.Items(txtOrdem.Items.Count - 1)
            End While
            txtDescricaoOrdem.Text = ""

            ' Refreshes the equipment list for whichever stop the loop above left in
            ' txtOrdem.Text.
            ExecultaPesquisa("Select Ordem,EQUIP from CAD_ROTA_EQUIP where Codrota = '" & Format(Val(txtCodigo.Text), "0000") & "' and CODEMPRESA = '" & TextoSql(Strings.Left(frm_inicial.txtempresa.Text, 4)) & "' and ordem = '" & TextoSql(Strings.Left(txtOrdem.Text, 4)) & "'")
            txtEquipamentos.Items.Clear()
            While DR.Read
                txtEquipamentos.Items.Add(DR.Item("EQUIP"))
                txtEquipamentos.Text = txtEquipamentos.Items(txtEquipamentos.Items.Count - 1)
                txtEquipamentos.SelectedValue = txtEquipamentos.Items(txtEquipamentos.Items.Count - 1)
            End While
            txtDescricaoOrdem.Text = ""
        End If
    End Sub

    Private Sub btnnovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNovo.Click
        Limpa()
        Libera()
        Funcao = "Novo"
        ' The next code is one more than the highest CodRota across all companies, since the query
        ' has no CODEMPRESA filter. An empty table gives a null max; appending "" and taking Val
        ' gives 0, so the first code is "0001". Codes are four-digit text, so max follows numeric
        ' order only while every code is padded to four digits.
        ExecultaPesquisa("Select max(Codrota) as temp from CAD_ROTA")
        If DR.Read Then
            txtCodigo.Text = Format(Val(DR.Item("temp") & "") + 1, "0000")
        End If
        ' Disabling the grid and search stops another route from being picked while this one is
        ' being edited.
        ArrumaBotoes2()
        txtDescricao.Focus()
    End Sub
    ''' <summary>
    ''' Closes the connection before setting the connection string, then reopens it for every query.
    ''' The reader from ExecuteReader is left in DR for the caller to loop over.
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
    ''' Doubles single quotes so the value can sit inside a '...' SQL literal: O'Neil becomes
    ''' O''Neil.
    ''' </summary>
    Private Function TextoSql(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    Private Sub btn_rem_Ordem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemOrdem.Click
        ' Deletes the selected stop and every stop after it, comparing ORDEM as four-digit text.
        ' With stops 0001 to 0004 and "0002 - ..." selected, stops 0002, 0003 and 0004 go, so the
        ' next add continues from 0002.
        ExecutarComando("Delete from CAD_ROTA_ORDEM where Codrota = '" & Format(Val(txtCodigo.Text), "0000") & "' and ORDEM >= '" & TextoSql(Strings.Left(txtOrdem.Text, 4)) & "'")
        ' Applies the same range to the equipment rows of those stops, passing values as
        ' positional ? parameters.
        Consulta("Delete from CAD_ROTA_EQUIP where Codrota = ? and ORDEM >= ?", Format(Val(txtCodigo.Text), "0000"), Strings.Left(txtOrdem.Text, 4))
        ExecultaPesquisa("Select Ordem,Descricao from CAD_ROTA_ORDEM where Codrota = '" & Format(Val(txtCodigo.Text), "0000") & "' and CODEMPRESA = '" & TextoSql(Strings.Left(frm_inicial.txtempresa.Text, 4)) & "' ")
        txtOrdem.Items.Clear()
        While DR.Read
            txtOrdem.Items.Add(Format(Val(DR.Item("ORDEM")), "0000") & " - " & DR.Item("descricao"))
            txtOrdem.Text = txtOrdem.Items(txtOrdem.Items.Count - 1)
            txtOrdem.SelectedValue = txtOrdem.Items(txtOrdem.Items.Count - 1)
        End While
    End Sub

    ''' <summary>
    ''' The equipment combo is filled once per load, each item as the four-digit number and the
    ''' description. btn_add_equipamento stores that whole text as EQUIP.
    ''' </summary>
    Private Sub frm_rota_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ArrumaBotoes()
        ExecultaPesquisa("Select NUMEROEQUIPAMENTO,DESCRICAO From CAD_EQUIPAMENTO ")
        While DR.Read
            cmbEquipamentoOrdem.Items.Add(Format(Val(DR.Item("NUMEROEQUIPAMENTO")), "0000") & " - " & DR.Item("DESCRICAO"))
        End While
        ' Setting SelectedIndex to 0 on an empty list would throw, so it is set only when items
        ' were read.
        If cmbEquipamentoOrdem.Items.Count > 0 Then
            cmbEquipamentoOrdem.SelectedIndex = 0
        End If

        ' Bloqueia runs after the data loads, so the edit fields stay locked until Novo or
        ' Alterar.
        Carrega()
        Bloqueia()
    End Sub
    ''' <summary>
    ''' Rebinds the grid to this company's routes on every call, which is how saves and deletes show
    ''' up. Columns(0) and Columns(1) follow the order of the SELECT list.
    ''' </summary>
    Private Sub Carrega()
        sql = "Select CodRota,Descricao from CAD_ROTA where codempresa = '" & TextoSql(Strings.Left(frm_inicial.txtempresa.Text, 4)) & "'"
        dgvRotasCadastradas.DataSource = retTabela(sql)
        dgvRotasCadastradas.Columns(0).Width = 60
        dgvRotasCadastradas.Columns(1).Width = 260

        dgvRotasCadastradas.Columns(0).HeaderText = "Codigo"
        dgvRotasCadastradas.Columns(1).HeaderText = "Descrição"
    End Sub
    ''' <summary>
    ''' Browse state: record-level buttons, grid and search are on, and Salvar and Cancelar are off.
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
    ''' Edit state, the reverse of ArrumaBotoes. GroupCadastro is left as it is.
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

    ''' <summary>
    ''' The stop number comes from the first four characters of txtOrdem. EQUIP receives the full
    ''' combo text, number and description together.
    ''' </summary>
    Private Sub btn_add_equipamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddEquipamento.Click
        If txtOrdem.Text = "" Then
            MsgBox("Selecione Alguma ordem para incluir um Equipamento , Atenção", 64 + 0, "Atenção")
        Else
            ExecutarComando("Insert into CAD_ROTA_EQUIP (CODEMPRESA,CODROTA,ORDEM,EQUIP) VALUES ('" & Empresa & "','" & Format(Val(txtCodigo.Text), "0000") & "','" & Format(Val(Strings.Left(txtOrdem.Text, 4)), "0000") & "','" & Replace(cmbEquipamentoOrdem.Text, "'", "''") & "')")
            ExecultaPesquisa("Select Ordem,EQUIP from CAD_ROTA_EQUIP where Codrota = '" & Format(Val(txtCodigo.Text), "0000") & "' and CODEMPRESA = '" & TextoSql(Strings.Left(frm_inicial.txtempresa.Text, 4)) & "' and ordem = '" & TextoSql(Strings.Left(txtOrdem.Text, 4)) & "'")
            txtEquipamentos.Items.Clear()
            While DR.Read
                txtEquipamentos.Items.Add(DR.Item("EQUIP"))
                txtEquipamentos.Text = txtEquipamentos.Items(txtEquipamentos.Items.Count - 1)
                txtEquipamentos.SelectedValue = txtEquipamentos.Items(txtEquipamentos.Items.Count - 1)
            End While

        End If

    End Sub

    Private Sub txtordem_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOrdem.DoubleClick
    End Sub

    ''' <summary>
    ''' Matches on the whole EQUIP text within the selected stop, so every row of that stop with the
    ''' same text is deleted.
    ''' </summary>
    Private Sub btn_rem_Equipamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemEquipamento.Click
        ExecutarComando("Delete from CAD_ROTA_EQUIP where EQUIP = '" & Replace(txtEquipamentos.Text, "'", "''") & "' and Codrota = '" & Format(Val(txtCodigo.Text), "0000") & "' and ordem = '" & TextoSql(Strings.Left(txtOrdem.Text, 4)) & "'")
        ExecultaPesquisa("Select Ordem,EQUIP from CAD_ROTA_EQUIP where Codrota = '" & Format(Val(txtCodigo.Text), "0000") & "' and CODEMPRESA = '" & TextoSql(Strings.Left(frm_inicial.txtempresa.Text, 4)) & "' and ordem = '" & TextoSql(Strings.Left(txtOrdem.Text, 4)) & "'")
        txtEquipamentos.Items.Clear()
        While DR.Read
            txtEquipamentos.Items.Add(DR.Item("EQUIP"))
            txtEquipamentos.Text = txtEquipamentos.Items(txtEquipamentos.Items.Count - 1)
            txtEquipamentos.SelectedValue = txtEquipamentos.Items(txtEquipamentos.Items.Count - 1)
        End While
    End Sub

    ''' <summary>
    ''' Locks the route fields and the stop and equipment buttons, so nothing is written outside
    ''' Novo or Alterar.
    ''' </summary>
    Private Sub Bloqueia()
        txtCodigo.Enabled = False
        txtDescricao.Enabled = False
        txtDescricaoOrdem.Enabled = False
        btnAddOrdem.Enabled = False
        btnRemOrdem.Enabled = False
        cmbEquipamentoOrdem.Enabled = False
        btnAddEquipamento.Enabled = False
        btnRemEquipamento.Enabled = False

    End Sub
    ''' <summary>
    ''' txtCodigo stays disabled because its value comes only from btnnovo or a grid click.
    ''' </summary>
    Private Sub Libera()
        txtDescricao.Enabled = True
        txtDescricaoOrdem.Enabled = True
        btnAddOrdem.Enabled = True
        btnRemOrdem.Enabled = True
        cmbEquipamentoOrdem.Enabled = True
        btnAddEquipamento.Enabled = True
        btnRemEquipamento.Enabled = True
    End Sub
    ''' <summary>
    ''' txtCodigo is not cleared, so after Cancelar it still holds the last code, and Alterar or
    ''' Excluir will accept it.
    ''' </summary>
    Private Sub Limpa()
        txtDescricao.Text = ""
        txtDescricaoOrdem.Text = ""
        cmbEquipamentoOrdem.Text = ""
        txtEquipamentos.Items.Clear()
        txtOrdem.Items.Clear()
    End Sub

    Private Sub btn_cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Stops and devices are written as they are added, so those of a route never saved go.
        If Funcao = "Novo" Then ApagaParadas()
        ' ApagaParadas has already used txtCodigo above; Limpa leaves that field as it is.
        Bloqueia()
        Limpa()
        ArrumaBotoes()

    End Sub

    ''' <summary>
    ''' Only the CAD_ROTA row is written here, because the stops and equipment were stored as they
    ''' were added.
    ''' </summary>
    Private Sub btn_salvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvar.Click
        If Funcao = "Novo" Then
            ExecutarComando("Insert into CAD_ROTA (CODEMPRESA,CODROTA,DESCRICAO) VALUES ('" & Empresa & "','" & Format(Val(txtCodigo.Text), "0000") & "','" & Replace(txtDescricao.Text, "'", "''") & "')")
        Else
            ExecutarComando("Update CAD_ROTA Set Descricao = '" & Replace(txtDescricao.Text, "'", "''") & "' where CODROTA = '" & Format(Val(txtCodigo.Text), "0000") & "' ")
        End If
        Bloqueia()
        Carrega()
        ArrumaBotoes()
    End Sub

    ''' <summary>
    ''' txtCodigo is filled by a grid click or by Novo; an empty value means no route has been
    ''' chosen.
    ''' </summary>
    Private Sub btn_alterar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlterar.Click
        If txtCodigo.Text = "" Then
            MsgBox("Selecione Algum para Alterar , Atenção", 64 + 0, "Atenção")
        Else
            Funcao = "Alterar"
            Libera()
            ArrumaBotoes2()
            txtDescricao.Focus()
        End If
    End Sub

    Private Sub btn_excluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExcluir.Click
        If txtCodigo.Text = "" Then
            MsgBox("Selecione Algum para Alterar , Atenção", 64 + 0, "Atenção")
        Else
            ' The route row is deleted first and its stops and equipment next. Carrega runs
            ' whichever branch is taken.
            ExecutarComando("Delete from CAD_ROTA where CodEmpresa = '" & TextoSql(Strings.Left(frm_inicial.txtempresa.Text, 4)) & "' and CodRota = '" & Format(Val(txtCodigo.Text), "0000") & "'")
            ApagaParadas()
        End If
        Carrega()
    End Sub

    ''' <summary>
    ''' Deletes the stops and devices of the route in txtCodigo.
    ''' </summary>
    Private Sub ApagaParadas()
        ' The same parameterised delete runs against each table in turn, with the company code and
        ' the padded route code.
        For Each tabela As String In {"CAD_ROTA_ORDEM", "CAD_ROTA_EQUIP"}
            Consulta("Delete from " & tabela & " where CodEmpresa = ? and CodRota = ?", Strings.Left(frm_inicial.txtempresa.Text, 4), Format(Val(txtCodigo.Text), "0000"))
        Next
    End Sub

    ''' <summary>
    ''' Shows the equipment of the stop the user clicked, using the first four characters of its
    ''' text as ORDEM.
    ''' </summary>
    Private Sub txtordem_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtOrdem.MouseClick
        ExecultaPesquisa("Select Ordem,EQUIP from CAD_ROTA_EQUIP where Codrota = '" & Format(Val(txtCodigo.Text), "0000") & "' and CODEMPRESA = '" & TextoSql(Strings.Left(frm_inicial.txtempresa.Text, 4)) & "' and ordem = '" & TextoSql(Strings.Left(txtOrdem.Text, 4)) & "'")
        txtEquipamentos.Items.Clear()
        While DR.Read
            txtEquipamentos.Items.Add(DR.Item("EQUIP"))
            txtEquipamentos.Text = txtEquipamentos.Items(txtEquipamentos.Items.Count - 1)
            txtEquipamentos.SelectedValue = txtEquipamentos.Items(txtEquipamentos.Items.Count - 1)
        End While
    End Sub

    Private Sub GridPesquisa_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvRotasCadastradas.CellClick
        ' Stops CurrentRow from being used when the grid has no rows.
        If Me.dgvRotasCadastradas.RowCount = 0 Then
            Exit Sub
        End If
        ' The table row is taken from the clicked grid row's bound item, so the grid may be sorted.
        retDado = CType(dgvRotasCadastradas.CurrentRow.DataBoundItem, DataRowView).Row
        txtCodigo.Text = retDado.Item("Codrota").ToString
        txtDescricao.Text = retDado.Item("Descricao").ToString

        ' Fills the stop list; the loop leaves the last stop selected, and the next query loads
        ' the equipment for that stop.
        ExecultaPesquisa("Select Ordem,Descricao from CAD_ROTA_ORDEM where Codrota = '" & Format(Val(txtCodigo.Text), "0000") & "' and CODEMPRESA = '" & TextoSql(Strings.Left(frm_inicial.txtempresa.Text, 4)) & "' ")
        txtOrdem.Items.Clear()
        While DR.Read
            txtOrdem.Items.Add(Format(Val(DR.Item("ORDEM")), "0000") & " - " & DR.Item("descricao"))
            txtOrdem.Text = txtOrdem.Items(txtOrdem.Items.Count - 1)
            txtOrdem.SelectedValue = txtOrdem.Items(txtOrdem.Items.Count - 1)
        End While

        ExecultaPesquisa("Select Ordem,EQUIP from CAD_ROTA_EQUIP where Codrota = '" & Format(Val(txtCodigo.Text), "0000") & "' and CODEMPRESA = '" & TextoSql(Strings.Left(frm_inicial.txtempresa.Text, 4)) & "' and ordem = '" & TextoSql(Strings.Left(txtOrdem.Text, 4)) & "'")
        txtEquipamentos.Items.Clear()
        While DR.Read
            txtEquipamentos.Items.Add(DR.Item("EQUIP"))
            txtEquipamentos.Text = txtEquipamentos.Items(txtEquipamentos.Items.Count - 1)
            txtEquipamentos.SelectedValue = txtEquipamentos.Items(txtEquipamentos.Items.Count - 1)
        End While

    End Sub

#Region "OUTROS"
    ''' <summary>
    ''' Starts at 0 by Integer default, so the first click on btnBarra sets the FixedSingle border,
    ''' and the next click removes it again.
    ''' </summary>
    Dim Mover As Integer
    Private Sub btnKBarra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBarra.Click
        If Mover = 1 Then
            Mover = 0
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        Else
            Mover = 1
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        End If
    End Sub

    Private Sub btnKFechar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFechar.Click
        Me.Close()
    End Sub

    Private Sub arrastaFormulario(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        'Método Externo 
        If e.Button = Windows.Forms.MouseButtons.Left Then
            moverForm(Me)
        End If

        ' The handler removes itself after one MouseMove, so each left press triggers a single
        ' moverForm call until MouseDown attaches it again.
        RemoveHandler Me.hdkRotas.MouseMove, AddressOf arrastaFormulario
    End Sub

    Private Sub hdkRotas_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles hdkRotas.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            'Captura controle do mouse
            RemoveHandler Me.hdkRotas.MouseMove, AddressOf arrastaFormulario
            ' It is removed just before being added, so repeated MouseDown events never attach it
            ' twice.
            AddHandler Me.hdkRotas.MouseMove, AddressOf arrastaFormulario
        End If
    End Sub
#End Region


End Class
